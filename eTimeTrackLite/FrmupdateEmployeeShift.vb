' Edits one employee's shift assignment in a dialog. On load, the shift combo is filled for the
' checked radio type, then the record in objEmployeeShift is fetched and its type, shift and date
' range are shown. Toggling either radio button unchecks the other and reloads the combo list for
' that type. Update copies the form back into the same object and saves it. On success it sets
' IsDirty and Main.LastAddedId, then closes.
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Manage

Public Class FrmupdateEmployeeShift
    ''' <summary>
    ''' The caller must set this before the form loads, because LoadDetails fills this instance and
    ''' the update writes back into it.
    ''' </summary>
    Public objEmployeeShift As EmployeeShift
    Dim objerror As New ErrorObj
    ''' <summary>
    ''' Tells the caller that a save succeeded. It stays False on cancel or on a failed update.
    ''' </summary>
    Public IsDirty As Boolean = False
    
    Private Sub frmUpadeLeaveEntry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadShift()
        ' LoadShift runs first so the combo has items before LoadDetails selects the stored
        ' ShiftId.
        LoadDetails()
    End Sub

    Sub LoadDetails()
        Dim objerror As ErrorObj
        objerror = New ErrorObj()

        eTimeTrackLiteLibrary.Manage.EmployeeShiftManagement.GetEmployeeShiftDetailsById(objEmployeeShift, objerror)
        If objerror.Message <> "" Then
            MessageBox.Show(objerror.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Disabling update stops a record that did not load from being saved.
            btn_update.Enabled = False
            Exit Sub
        End If

        If objEmployeeShift.ShiftType = "ShiftCalendar" Then
            ' Checking this radio raises CheckedChanged, which reloads the combo for this type
            ' before SelectedValue is applied.
            rbtnShiftCalendar.Checked = True
            rbtShift.Checked = False
            drp_ShiftName.SelectedValue = objEmployeeShift.ShiftId
        ElseIf objEmployeeShift.ShiftType = "Shift" Then
            rbtShift.Checked = True
            rbtnShiftCalendar.Checked = False
            drp_ShiftName.SelectedValue = objEmployeeShift.ShiftId

        End If
     
        txt_EmployeeName.Text = objEmployeeShift.EmployeeName
        ' This is set again after the branches, so a ShiftType that matches neither value still
        ' gets a selection attempt.
        drp_ShiftName.SelectedValue = objEmployeeShift.ShiftId

        dtpFromDate.Value = objEmployeeShift.FromDate
        dtpToDate.Value = objEmployeeShift.ToDate
    End Sub
    Private Sub LoadShift()

        Dim ShiftType As String
        Dim Shift As New ArrayList
        objerror = New ErrorObj()
        ' Any state other than rbtShift being checked requests ShiftCalendar names.
        If rbtShift.Checked = True Then
            ShiftType = "Shift"
            ShiftManagement.GetShiftNamesListByShiftType(ShiftType, Shift, objerror)
        Else
            ShiftType = "ShiftCalendar"
            ShiftManagement.GetShiftNamesListByShiftType(ShiftType, Shift, objerror)
        End If
        ' If the lookup fails, the combo keeps the list from the previous shift type.
        If objerror.Message <> "" Then
            MessageBox.Show(objerror.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf Shift.Count > 0 Then
            drp_ShiftName.DataSource = Shift
            drp_ShiftName.ValueMember = "Id"
            drp_ShiftName.DisplayMember = "Name"
        Else
            ' Clearing the source leaves no stale entries from the other type.
            drp_ShiftName.DataSource = Nothing
        End If

    End Sub
  
    Private Sub btn_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_update.Click

        objerror = New ErrorObj()

        ' Formatting to yyyy-MM-dd and converting back drops the time-of-day, so only the date
        ' part is saved.
        objEmployeeShift.FromDate = CDate(dtpFromDate.Value.ToString("yyyy-MM-dd"))
        objEmployeeShift.ToDate = CDate(dtpToDate.Value.ToString("yyyy-MM-dd"))
        If rbtnShiftCalendar.Checked = True Then
            objEmployeeShift.ShiftType = "ShiftCalendar"
        Else
            objEmployeeShift.ShiftType = "Shift"
        End If
        objEmployeeShift.ShiftId = drp_ShiftName.SelectedValue
        objEmployeeShift.LastModifiedBy = Main.objLoginUser.Login



        eTimeTrackLiteLibrary.Manage.EmployeeShiftManagement.UpdateEmployeeShiftById(objEmployeeShift, objerror)
        If objerror.Message <> "" Then
            MessageBox.Show(objerror.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("EmployeeShift Updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            IsDirty = True
            ' Exposes the edited record's id to the caller after the dialog closes.
            Main.LastAddedId = objEmployeeShift.EmployeeShiftId
            Me.Close()
        End If
    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub

  
    Private Sub rbtShift_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtShift.CheckedChanged
        If rbtShift.Checked = True Then

            ' The two radio handlers set each other, so unchecking one checks the other. One
            ' toggle can therefore run LoadShift more than once.
            rbtnShiftCalendar.Checked = False

        Else

            rbtnShiftCalendar.Checked = True

        End If
        LoadShift()
    End Sub

    Private Sub rbtnShiftCalendar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnShiftCalendar.CheckedChanged
        ' This mirrors rbtShift_CheckedChanged for the calendar radio button.
        If rbtnShiftCalendar.Checked = True Then

            rbtShift.Checked = False
        Else

            rbtShift.Checked = True

        End If
        LoadShift()

    End Sub
End Class
