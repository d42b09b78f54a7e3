' A Windows form for adding a new holiday or editing an existing one, working on the objHoliday
' object the caller supplies. On load it fills the company list first, and if HolidayId is nonzero
' it fetches that holiday's details and copies them into the controls. Saving copies the controls
' back into objHoliday, encodes the selected restricted groups as comma-separated list positions,
' and calls the add or update routine. IsDirty becomes True only after a save reports no error.
Imports eTimeTrackLiteLibrary.Data
Public Class frmHolidayDetails

    ''' <summary>
    ''' Must be assigned before the form loads, because Load reads its HolidayId at once.
    ''' </summary>
    Public objHoliday As eTimeTrackLiteLibrary.Data.Master.Holiday
    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    Public IsDirty As Boolean = False

#Region "Form Events"

    Private Sub frmHolidayDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The company list is bound before LoadDetails runs, so setting SelectedValue to the
        ' stored CompanyId has items to match against.
        LoadCompany()
        If objHoliday.HolidayId <> 0 Then
            btn_save.Text = "Update"
            LoadDetails()
        End If
    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        objHoliday.HolidayName = Trim(txt_HolidayName.Text)
        objHoliday.HolidayDate = dtp_Holidaydate.Value.ToString("yyyy-MM-dd")
        objHoliday.Description = txt_Description.Text
        objHoliday.CompanyId = CInt(drp_company.SelectedValue)
        Dim i As Integer = 0
        ' This is cleared on every save, so an unchecked Restricted box saves no groups at all.
        ' The stored values are list positions, not item text: selecting the first and third items
        ' gives "0,2".
        objHoliday.HolidayGroups = ""
        If chk_Restricted.Checked Then
            While (lst_HolidayGroups.SelectedItems.Count > i)
                objHoliday.HolidayGroups &= lst_HolidayGroups.SelectedIndices(i) & ","
                i += 1
            End While
        End If
        ' Removes the comma the loop leaves after the last index.
        objHoliday.HolidayGroups = objHoliday.HolidayGroups.TrimEnd(","c)
        If objHoliday.HolidayId = 0 Then
            eTimeTrackLiteLibrary.Manage.HolidayManagement.AddHoliday(objHoliday, objError)
            ' Failure is signalled by a non-empty error message rather than by an exception.
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Holiday Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Me.Close()
            End If
        Else
            eTimeTrackLiteLibrary.Manage.HolidayManagement.UpdateHoliday(objHoliday, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Holiday Updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Me.Close()
            End If
        End If
        ' Runs after both branches whatever the result; after an add it takes whatever HolidayId
        ' holds once AddHoliday returns.
        Main.LastAddedId = objHoliday.HolidayId
    End Sub
#End Region

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

#Region "Function load details"

    Private Sub LoadDetails()

        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        ' objHoliday is read back afterwards, so this call fills the object in place. If it
        ' reports an error, Save is disabled so the form's empty fields cannot be written over the
        ' record.
        eTimeTrackLiteLibrary.Manage.HolidayManagement.GetHolidayDetailsById(objHoliday, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            btn_save.Enabled = False
            Exit Sub
        End If


        objHoliday.HolidayGroups = objHoliday.HolidayGroups.TrimEnd(","c)
        Dim strHolidayGroups As String = objHoliday.HolidayGroups
        ' This reverses the save encoding: each non-blank entry is parsed as a list position and
        ' selected, so "1,3" selects the second and fourth items.
        Dim myarr As String() = strHolidayGroups.Split(","c)
        Dim I As Integer
        For I = 0 To (myarr.Length) - 1
            If (myarr(I).Trim = "") Then
            Else
                lst_HolidayGroups.SetSelected(CInt(myarr(I)), True)
            End If
        Next


        ' Restricted is derived from whether any group was restored, and its handler then enables
        ' or disables the list to match.
        If lst_HolidayGroups.SelectedItems.Count > 0 Then
            chk_Restricted.Checked = True
        Else
            chk_Restricted.Checked = False
        End If

        txt_HolidayName.Text = objHoliday.HolidayName
        txt_Description.Text = objHoliday.Description
        drp_company.SelectedValue = objHoliday.CompanyId
        dtp_Holidaydate.Value = CDate(objHoliday.HolidayDate)
    End Sub
#End Region

#Region "Function LoadCompany "
    Private Sub LoadCompany()
        Dim arrHolidays As ArrayList
        Dim objRecord As Common.RecordList
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        arrHolidays = New ArrayList
        objRecord = New Common.RecordList
        ' An "All" entry with Id 0 is added first, so a CompanyId of 0 shows as All.
        objRecord.Id = 0
        objRecord.Name = "All"

        arrHolidays.Add(objRecord)

        ' The library appends the companies allowed by the logged-in user's access settings after
        ' the "All" entry.
        eTimeTrackLiteLibrary.Manage.CompanyManagement.GetCompanyNamesList(arrHolidays, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If arrHolidays.Count > 0 Then
                drp_company.DataSource = arrHolidays
                drp_company.ValueMember = "Id"
                drp_company.DisplayMember = "Name"
            End If
        End If
    End Sub
#End Region

    Private Sub chk_Restricted_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_Restricted.CheckedChanged
        ' Keeps the group list editable only while Restricted is checked; saving ignores
        ' selections made while it is unchecked.
        If chk_Restricted.Checked = True Then
            lst_HolidayGroups.Enabled = True
        Else
            lst_HolidayGroups.Enabled = False
        End If
    End Sub
End Class
