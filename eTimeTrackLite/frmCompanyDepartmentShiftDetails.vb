' Windows form that adds or edits one company-department-shift assignment, with dropdowns for
' company, department and shift filled by the management classes. Callers set
' ObjCompanyDepartmentShift before showing the form, and a nonzero CompanyDepartmentShiftId
' switches it to update mode. The two radio buttons pick which shift type is listed and saved, and
' each change reloads the shift dropdown. On a successful save IsDirty is set and the form closes.
' Each loader replaces ObjError before its call and treats a non-empty Message as failure.
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Manage

Public Class frmCompanyDepartmentShiftDetails
    ''' <summary>
    ''' Public so a caller can preset the id before Load; LoadDetails fills this object in place,
    ''' and btn_Add_Click overwrites its fields from the controls.
    ''' </summary>
    Public ObjCompanyDepartmentShift As New CompanyDepartmentShift
    Private ObjError As New ErrorObj
    ''' <summary>
    ''' Stays False unless an add or update reports no error, so the caller can tell whether
    ''' anything was saved.
    ''' </summary>
    Public IsDirty As Boolean = False
#Region "Form Load"
    Private Sub frmDepartmentShiftDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadDepartment()
        LoadShift()
        LoadCompany()
        ' The lists are bound first so the SelectedValue assignments in LoadDetails can find
        ' matching items.
        If ObjCompanyDepartmentShift.CompanyDepartmentShiftId <> 0 Then
            btn_Add.Text = "Update"
            LoadDetails()
            ' In update mode company and department are locked, so only shift, shift type and
            ' dates can change.
            drp_Department.Enabled = False
            drp_company.Enabled = False
        End If
    End Sub
#End Region
#Region "Buttons add department shift"
    Private Sub btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        ' A fresh ErrorObj keeps a message left by an earlier load from being read as a failure of
        ' this save.
        ObjError = New ErrorObj
        ' CInt of Nothing gives 0, so a dropdown with no bound list yields id 0.
        ObjCompanyDepartmentShift.ShiftId = CInt(drp_Shift.SelectedValue)
        ObjCompanyDepartmentShift.DepartmentId = CInt(drp_Department.SelectedValue)
        ObjCompanyDepartmentShift.CompanyId = CInt(drp_company.SelectedValue)
        ' Formatting to a date-only string and converting back drops the time of day, so a picker
        ' value at 14:30 becomes midnight of the same day.
        ObjCompanyDepartmentShift.FromDate = CDate(dtp_FromDate.Value.ToString("yyyy-MM-dd"))
        ObjCompanyDepartmentShift.ToDate = CDate(dtp_ToDate.Value.ToString("yyyy-MM-dd"))
        If rbt_Shift.Checked Then
            ObjCompanyDepartmentShift.ShiftType = "Shift"
        Else
            ObjCompanyDepartmentShift.ShiftType = "ShiftCalendar"
        End If
        ' Id 0 means the record is new, so it is added rather than updated.
        If ObjCompanyDepartmentShift.CompanyDepartmentShiftId = 0 Then
            CompanyDepartmentShiftManagement.AddCompanyDepartmentShift(ObjCompanyDepartmentShift, ObjError)
            If ObjError.Message <> "" Then
                MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Department Shift Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Me.Close()
            End If
        Else
            CompanyDepartmentShiftManagement.UpdateCompanyDepartmentShift(ObjCompanyDepartmentShift, ObjError)
            If ObjError.Message <> "" Then
                MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Department Shift Updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Me.Close()
            End If
        End If
        ' Runs whether or not the save succeeded; after an add it copies whatever id
        ' AddCompanyDepartmentShift left in the object.
        Main.LastAddedId = ObjCompanyDepartmentShift.CompanyDepartmentShiftId

    End Sub
#End Region
#Region "Button close"
    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub
#End Region
#Region "radiobuttons shift and shiftcalendar on checkchanged"
    ''' <summary>
    ''' Each handler sets the other radio button to the opposite state, so the two stay exclusive.
    ''' Each ends in LoadShift, so checking a button from code, as LoadDetails does, also rebinds
    ''' the shift list.
    ''' </summary>
    Private Sub rbtShift_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbt_Shift.CheckedChanged
        If rbt_Shift.Checked Then
            rbtn_ShiftCalendar.Checked = False
            Label4.Text = "Shift"
        Else
            rbtn_ShiftCalendar.Checked = True
            Label4.Text = "Shift Calendar"
        End If
        LoadShift()
    End Sub
    Private Sub rbtnShiftCalendar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_ShiftCalendar.CheckedChanged
        If rbtn_ShiftCalendar.Checked Then
            rbt_Shift.Checked = False
            Label4.Text = "Shift Calendar"
        Else
            rbt_Shift.Checked = True
            Label4.Text = "Shift"
        End If
        LoadShift()
    End Sub
#End Region
#Region "Functions"
    Private Sub LoadCompany()
        ObjError = New ErrorObj
        Dim CompanyList As New ArrayList
        ' The company list is filtered by the logged-in user's AccessInvisible flag and
        ' CompanyIdList.
        CompanyManagement.GetCompanyNamesList(CompanyList, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' On an empty list the dropdown keeps whatever source it had before.
            If CompanyList.Count > 0 Then
                drp_company.DataSource = CompanyList
                drp_company.ValueMember = "Id"
                drp_company.DisplayMember = "Name"
            End If
        End If
    End Sub
#Region "Load Department Dropdowns"
    Private Sub LoadDepartment()
        Dim DepartmentList As New ArrayList
        ObjError = New ErrorObj
        DepartmentManagement.GetDepartmentNamesList(DepartmentList, ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If DepartmentList.Count > 0 Then
                drp_Department.DataSource = DepartmentList
                drp_Department.ValueMember = "Id"
                drp_Department.DisplayMember = "Name"
            End If
        End If
    End Sub
#End Region
#Region "Load Shift Dropdowns"
    Private Sub LoadShift()
        Dim ShiftList As New ArrayList
        Dim ShiftType As String
        ObjError = New ErrorObj
        If rbt_Shift.Checked Then
            ShiftType = "Shift"

            ShiftManagement.GetShiftNamesListByShiftType(ShiftType, ShiftList, ObjError)
        Else
            ShiftType = "ShiftCalendar"
            ShiftManagement.GetShiftNamesListByShiftType(ShiftType, ShiftList, ObjError)
        End If
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If ShiftList.Count > 0 Then
                drp_Shift.DataSource = ShiftList
                drp_Shift.ValueMember = "Id"
                drp_Shift.DisplayMember = "Name"
            Else
                drp_Shift.DataSource = Nothing
            End If
        End If
    End Sub
#End Region
#Region "Load Details for Edit"
    Private Sub LoadDetails()
        ObjError = New ErrorObj
        CompanyDepartmentShiftManagement.GetCompanyDepartmentShiftDetailsById(ObjCompanyDepartmentShift, ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Disabling Add stops a record that failed to load from being saved.
            btn_Add.Enabled = False
            Return
        End If
        drp_Department.SelectedValue = ObjCompanyDepartmentShift.DepartmentId
        dtp_FromDate.Value = (ObjCompanyDepartmentShift.FromDate)
        dtp_ToDate.Value = (ObjCompanyDepartmentShift.ToDate)
        drp_company.SelectedValue = ObjCompanyDepartmentShift.CompanyId
        ' The radio buttons are set before SelectedValue because their handlers rebind drp_Shift
        ' to the matching type. A ShiftType that matches neither value leaves the radios and the
        ' shift dropdown as loaded.
        If ObjCompanyDepartmentShift.ShiftType = "ShiftCalendar" Then
            rbtn_ShiftCalendar.Checked = True
            rbt_Shift.Checked = False
            drp_Shift.SelectedValue = ObjCompanyDepartmentShift.ShiftId
        ElseIf ObjCompanyDepartmentShift.ShiftType = "Shift" Then
            rbt_Shift.Checked = True
            rbtn_ShiftCalendar.Checked = False
            drp_Shift.SelectedValue = ObjCompanyDepartmentShift.ShiftId
        End If
    End Sub
#End Region
#End Region

End Class
