' Lets the user either add a leave entry or edit an existing one, with the mode set by the caption
' on btn_update: "Assign" means add, and any other caption means edit. On load it fills the leave
' type list. In edit mode it then copies the stored entry into the controls. The update click
' copies the controls back into objLeaveEntry and calls the library's add or update routine.
' Failures are reported through objError, which is reset before each call. The caller must assign
' objLeaveEntry before showing the form, and can read IsDirty and Main.LastAddedId after it
' closes.
Imports eTimeTrackLiteLibrary
Public Class frmUpadeLeaveEntry
    ''' <summary>
    ''' Supplied by the caller. In edit mode LoadDetails fills it, and the update click overwrites
    ''' its fields from the controls.
    ''' </summary>
    Public objLeaveEntry As eTimeTrackLiteLibrary.Data.Master.LeaveEntry

    Private objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj

    ''' <summary>
    ''' Set to True only after a successful add or update, just before the form closes.
    ''' </summary>
    Public IsDirty As Boolean = False

    Private Sub frmUpadeLeaveEntry_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadLeaveType()

        ' The mode depends only on this caption text, so changing the caption changes whether the
        ' form adds or edits.
        If btn_update.Text = "Assign" Then

            txt_EmployeeName.Enabled = False
            dtpFromDate.Enabled = True
            dtpToDate.Enabled = True
            rbtn_FullDay.Enabled = True
            rbtn_HalfDay.Enabled = True
            rbtn_QuaterDay.Enabled = True
            rbtn_threeFourhDay.Enabled = True
            drp_LeaveType.Enabled = True
        Else
            LoadDetails()
        End If
    End Sub

    Private Sub LoadLeaveType()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim arr As New ArrayList

        eTimeTrackLiteLibrary.Manage.LeaveTypeManagement.GetLeaveTypeNamesList(arr, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            ' If the list is empty the combo stays unbound, so a later SelectedValue assignment in
            ' LoadDetails has nothing to match.
            If arr.Count > 0 Then
                drp_LeaveType.DataSource = arr
                ' Each list item must expose Id and Name members, because the combo binds to them.
                drp_LeaveType.ValueMember = "Id"
                drp_LeaveType.DisplayMember = "Name"
            End If
        End If

    End Sub

    Public Sub LoadDetails()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj

        eTimeTrackLiteLibrary.Manage.LeaveEntryManagement.GetLeaveEntryDetailsById(objLeaveEntry, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Disabling the button stops the user from saving an entry whose details failed to
            ' load.
            btn_update.Enabled = False
            Exit Sub
        End If

        txt_EmployeeName.Text = objLeaveEntry.EmployeeName
        ' This matches against the Id values bound in LoadLeaveType, which is why the load handler
        ' fills the list first.
        drp_LeaveType.SelectedValue = objLeaveEntry.LeaveTypeId
        dtpFromDate.Value = objLeaveEntry.FromDate
        dtpToDate.Value = objLeaveEntry.ToDate
        chk_IsApproved.Checked = objLeaveEntry.IsApproved
        If chk_IsApproved.Checked = True Then
            txt_ApprovedBy.Text = objLeaveEntry.ApprovedBy
        Else
            txt_ApprovedBy.Text = ""

        End If
        ' These status strings must match exactly the ones written in btn_update_Click.
        ' Partial-day statuses lock the to-date picker because they cover a single day.
        If objLeaveEntry.LeaveStatus = "FullDay" Then
            rbtn_FullDay.Checked = True

        ElseIf objLeaveEntry.LeaveStatus = "HalfDay" Then
            rbtn_HalfDay.Checked = True
            dtpToDate.Enabled = False

        ElseIf objLeaveEntry.LeaveStatus = "QuarterDay" Then
            rbtn_QuaterDay.Checked = True
            dtpToDate.Enabled = False

        ElseIf objLeaveEntry.LeaveStatus = "3/4Day" Then
            rbtn_threeFourhDay.Checked = True
            dtpToDate.Enabled = False

        End If

        Txt_Remarks.Text = objLeaveEntry.Remarks
        ' A date whose text contains "1900" is treated as unset and its box is left blank.
        If Not objLeaveEntry.CreatedDate.ToString.Contains("1900") Then
            txt_CreatedDate.Text = objLeaveEntry.CreatedDate.ToString("yyyy-MM-dd HH:mm:ss")
        End If
        If Not objLeaveEntry.LastModifiedDate.ToString.Contains("1900") Then
            txt_ModifiedDate.Text = objLeaveEntry.LastModifiedDate.ToString("yyyy-MM-dd HH:mm:ss")
        End If

    End Sub

    Private Sub btn_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_update.Click
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj

        objLeaveEntry.LeaveTypeId = drp_LeaveType.SelectedValue
        ' Both dates are stored as yyyy-MM-dd text, so any time of day is dropped.
        objLeaveEntry.FromDate = dtpFromDate.Value.ToString("yyyy-MM-dd")
        objLeaveEntry.ToDate = dtpToDate.Value.ToString("yyyy-MM-dd")
        objLeaveEntry.Remarks = Txt_Remarks.Text
        ' CInt(True) is -1 in Visual Basic, so approval is saved as -1 or 0.
        objLeaveEntry.IsApproved = CInt(chk_IsApproved.Checked)
        objLeaveEntry.LastModifiedBy = Main.objLoginUser.Login
        If chk_IsApproved.Checked Then
            objLeaveEntry.ApprovedBy = txt_ApprovedBy.Text
        Else
            objLeaveEntry.ApprovedBy = ""
        End If
        ' Any partial-day option overwrites ToDate with FromDate. For example, a half day picked
        ' with the 5th as from-date and the 8th as to-date is saved with the 5th for both.
        If rbtn_FullDay.Checked Then
            objLeaveEntry.LeaveStatus = "FullDay"
            objLeaveEntry.ToDate = dtpToDate.Value.ToString("yyyy-MM-dd")
        ElseIf rbtn_HalfDay.Checked Then
            objLeaveEntry.LeaveStatus = "HalfDay"
            objLeaveEntry.ToDate = dtpFromDate.Value.ToString("yyyy-MM-dd")
        ElseIf rbtn_QuaterDay.Checked Then
            objLeaveEntry.LeaveStatus = "QuarterDay"
            objLeaveEntry.ToDate = dtpFromDate.Value.ToString("yyyy-MM-dd")
        ElseIf rbtn_threeFourhDay.Checked Then
            objLeaveEntry.LeaveStatus = "3/4Day"
            objLeaveEntry.ToDate = dtpFromDate.Value.ToString("yyyy-MM-dd")
        End If

        If btn_update.Text = "Assign" Then
            Dim arr As New ArrayList
            ' arr comes back holding the ids of employees whose leave balance would go negative.
            eTimeTrackLiteLibrary.Manage.LeaveEntryManagement.AddLeaveEntry(objLeaveEntry, arr, objError, False)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                If arr.Count > 0 Then
                    Dim msg As String
                    msg = "Leave Entry Having Negative Balance for Employee:"
                    Dim i As Integer
                    For i = 0 To arr.Count - 1
                        ' Each id is looked up so the message can show one "code : name" line per
                        ' employee.
                        Dim emp As New eTimeTrackLiteLibrary.Data.Master.Employee
                        emp.EmployeeId = arr(i)
                        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeeDetailsById(emp, objError)
                        msg = msg + vbNewLine + emp.EmployeeCode + " : " + emp.EmployeeName
                    Next
                    ' A negative balance is still treated as success: the form records the id,
                    ' sets IsDirty and closes.
                    MessageBox.Show(msg, "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("LeaveEntry Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If
                ' This takes whatever LeaveEntryId the add call leaves on the entry.
                Main.LastAddedId = objLeaveEntry.LeaveEntryId
                IsDirty = True
                Me.Close()
            End If
        Else
            eTimeTrackLiteLibrary.Manage.LeaveEntryManagement.UpdateLeaveEntryById(objLeaveEntry, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("LeaveEntry Updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Me.Close()
            End If
            ' This runs whether or not the update succeeded.
            Main.LastAddedId = objLeaveEntry.LeaveEntryId
        End If
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The partial-day handlers disable the to-date picker. Full Day has no handler, but choosing
    ''' it unchecks the previous option, whose handler re-enables the picker.
    ''' </summary>
    Private Sub rbtn_HalfDay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_HalfDay.CheckedChanged
        If rbtn_HalfDay.Checked Then
            dtpToDate.Enabled = False
        Else
            dtpToDate.Enabled = True
        End If

    End Sub

    Private Sub rbtn_QuaterDay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_QuaterDay.CheckedChanged
        If rbtn_QuaterDay.Checked Then
            dtpToDate.Enabled = False
        Else
            dtpToDate.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' ApprovedBy can be edited only while the entry is approved, in line with the save rule that
    ''' clears it otherwise.
    ''' </summary>
    Private Sub chk_IsApproved_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_IsApproved.CheckedChanged
        If chk_IsApproved.Checked Then
            txt_ApprovedBy.Enabled = True
        Else
            txt_ApprovedBy.Enabled = False
        End If

    End Sub

    Private Sub rbtn_threeFourhDay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_threeFourhDay.CheckedChanged
        If rbtn_threeFourhDay.Checked Then
            dtpToDate.Enabled = False
        Else
            dtpToDate.Enabled = True
        End If
    End Sub

End Class
