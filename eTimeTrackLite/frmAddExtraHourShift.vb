' A Windows form that adds or edits one extra-hour shift record: an employee, an on-behalf
' employee, a date and remarks. On load, both dropdowns are bound to employee lists fetched for
' the logged-in user. If the caller set a nonzero id on the public objExtraHourshift before
' showing the form, it switches to update mode, loads that record and shows the compensation
' checkbox. The add button copies the control values into that same object, then adds or updates
' it depending on whether the id is zero. On success it sets IsDirty, and it always sets
' Main.LastAddedId, so the caller can react.
Imports eTimeTrackLiteLibrary

Public Class frmAddExtraHourShift
    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    Dim objEmployee As New eTimeTrackLiteLibrary.Data.Master.Employee
    Public objExtraHourshift As New eTimeTrackLiteLibrary.Data.Master.ExtraHourshift
    Public IsDirty As Boolean = False
    Private Sub frmAddExtraHourShift_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadEmployeeCode()
        LoadEmployeeCodeonBehalf()
        ' Binding selected the first employee in each list; clearing the text leaves a new-record
        ' form with no visible choice, and in update mode LoadDetails sets the selections
        ' afterward.
        drp_OnBehalfEmployeeList.Text = ""
        drp_EmployeeList.Text = ""
        ' The numeric id is converted to Boolean, so any nonzero id means update mode; the caller
        ' must set it before the form loads.
        If objExtraHourshift.ExtraHourshiftId Then
            chk_IsCompensated.Visible = True
            LoadDetails()
            Me.Text = "Update MultiShift"
            btn_add.Text = "Update"
        End If

    End Sub
#Region "Function "

    Private Sub btn_add_Click(sender As Object, e As EventArgs) Handles btn_add.Click
        ' A new error object is used here, separate from the field that LoadDetails fills.
        Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        objExtraHourshift.EmployeeId = drp_EmployeeList.SelectedValue
        objExtraHourshift.EmployeeName = drp_EmployeeList.Text
        objExtraHourshift.OnBehalfEmployeeId = drp_OnBehalfEmployeeList.SelectedValue
        objExtraHourshift.OnBehalfEmployeeName = drp_OnBehalfEmployeeList.Text
        ' The date is stored as a zero-padded year-month-day string.
        objExtraHourshift.MultiShiftdate = dtp_date.Value.ToString("yyyy-MM-dd")
        objExtraHourshift.Remarks = txt_remarks.Text
        If objExtraHourshift.ExtraHourshiftId = 0 Then
            Manage.ExtraHourShiftManagement.AddExtraHourshiftManagement(objExtraHourshift, Main.ObjMasterSettings, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else

                MessageBox.Show("Extra Hour shift Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Me.Close()
            End If
        Else
            ' Compensation is only written on update; when unchecked, CompensatedDate keeps
            ' whatever LoadDetails read.
            objExtraHourshift.IsCompensated = chk_IsCompensated.Checked
            If objExtraHourshift.IsCompensated Then
                objExtraHourshift.CompensatedDate = DateTimePicker1.Value.ToString("yyyy-MM-dd")
            End If
            Manage.ExtraHourShiftManagement.UpdateExtraHourShift(objExtraHourshift, Main.ObjMasterSettings, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else

                MessageBox.Show("Extra Hour shift updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Me.Close()
            End If
        End If
        ' This runs whether or not the save failed, so the caller gets the id as it stands in the
        ' object after the call.
        Main.LastAddedId = objExtraHourshift.ExtraHourshiftId
    End Sub
    Private Sub btn_Close_Click(sender As Object, e As EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
    Private Sub LoadEmployeeCode()
        Dim objEmployeeCodelist As ArrayList
        Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        objEmployeeCodelist = New ArrayList
        ' The list is limited to the login user's company ids and invisible-access setting; on
        ' error the dropdown stays unbound.
        Manage.EmployeeManagement.GetEmployeeCodeList(objEmployeeCodelist, Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If objEmployeeCodelist.Count > 0 Then
            drp_EmployeeList.DataSource = objEmployeeCodelist
            drp_EmployeeList.DisplayMember = "Name"
            drp_EmployeeList.ValueMember = "Id"
            drp_EmployeeList.SelectedValue = CType(objEmployeeCodelist(0), eTimeTrackLiteLibrary.Data.Common.RecordList).Id
        End If
    End Sub
    Private Sub LoadEmployeeCodeonBehalf()
        ' This builds a separate list instance, so the two dropdowns do not share one binding
        ' position and selecting in one does not move the other.
        Dim objEmployeeCodelist As New ArrayList
        Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Manage.EmployeeManagement.GetEmployeeCodeList(objEmployeeCodelist, Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If objEmployeeCodelist.Count > 0 Then
            drp_OnBehalfEmployeeList.DataSource = objEmployeeCodelist
            drp_OnBehalfEmployeeList.ValueMember = "Id"
            drp_OnBehalfEmployeeList.DisplayMember = "Name"
            drp_OnBehalfEmployeeList.SelectedValue = CType(objEmployeeCodelist(0), eTimeTrackLiteLibrary.Data.Common.RecordList).Id
        End If
    End Sub
    Private Sub LoadDetails()
        ' Fills the shared object in place from its id; on error the controls keep their defaults.
        Manage.ExtraHourShiftManagement.GetExtraHouShiftDetailsById(objExtraHourshift, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            dtp_date.Value = objExtraHourshift.MultiShiftdate
            ' SelectedValue is cast to Integer so that it matches the bound Id values.
            drp_OnBehalfEmployeeList.SelectedValue = CInt(objExtraHourshift.OnBehalfEmployeeId)
            drp_EmployeeList.SelectedValue = CInt(objExtraHourshift.EmployeeId)
            txt_remarks.Text = objExtraHourshift.Remarks
            chk_IsCompensated.Checked = objExtraHourshift.IsCompensated
            If objExtraHourshift.IsCompensated Then
                DateTimePicker1.Value = objExtraHourshift.CompensatedDate
            End If
        End If
    End Sub

#End Region

    Private Sub chk_IsCompensated_CheckedChanged(sender As Object, e As EventArgs) Handles chk_IsCompensated.CheckedChanged
        ' The compensation date picker and its label appear only while the box is checked.
        If chk_IsCompensated.Checked Then
            DateTimePicker1.Visible = True
            Label1.Visible = True
        Else
            DateTimePicker1.Visible = False
            Label1.Visible = False
        End If
    End Sub
End Class
