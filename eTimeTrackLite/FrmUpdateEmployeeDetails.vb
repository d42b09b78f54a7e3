''' <summary>
''' Lets the user set one employee field to a single value for every employee in EmployeeList at
''' once. The caller sets UpdateName to the field's display name before the form loads. Load fills
''' ComboBox1 from a fixed array or a library lookup, and may rewrite UpdateName to the name the
''' update call expects, keeping the original in MessageName for messages. btn_update then reads the
''' choice from the combo in a way that depends on UpdateName and passes it, with the login name, to
''' UpdateMultipleEmployee. Each library call first resets the shared ObjError and treats a
''' non-empty Message as failure.
''' </summary>
Public Class FrmUpdateEmployeeDetails
    ''' <summary>
    ''' Set by the caller before Load, which may replace it with the update field name, for example
    ''' "Department" becomes "DepartmentId".
    ''' </summary>
    Public UpdateName As String
    ''' <summary>
    ''' Employees to update, filled by the caller and passed as is to UpdateMultipleEmployee.
    ''' </summary>
    Public EmployeeList As New ArrayList
    Dim ObjError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    ''' <summary>
    ''' Becomes True only after a successful update, so the caller can tell whether its data needs
    ''' reloading.
    ''' </summary>
    Public IsDirty As Boolean = False
    Dim MessageName As String
    Private Sub FrmUpdateEmployeeDetails_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Copied before the checks below overwrite UpdateName, so the success message still uses
        ' the name the user picked.
        MessageName = UpdateName
        Me.Text = "Update Employee " + UpdateName
        Label1.Text = UpdateName + " Name"
        ' These checks run in sequence on the changing UpdateName; a rewritten value such as
        ' "DepartmentId" matches no later check, so only one loader runs.
        If UpdateName = "Department" Then
            LoadDepartment()
            ' Lookup fields use DropDownList so only a listed item, and therefore a real Id, can
            ' be chosen.
            ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
            UpdateName = "DepartmentId"
        End If
        If UpdateName = "Company" Then
            LoadCompany()
            ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
            UpdateName = "CompanyId"
        End If
        If UpdateName = "HolidayGroup" Then
            LoadHolidayGroup()
            ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
            ' Left unchanged so btn_update still recognises "HolidayGroup" and converts the
            ' selected index.
            UpdateName = "HolidayGroup"
        End If
        If UpdateName = "ShiftGroup" Then
            LoadShiftGroup()
            ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
            UpdateName = "ShiftGroupId"
        End If
        If UpdateName = "Category" Then
            LoadCategory()
            ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
            UpdateName = "CategoryId"
        End If
        If UpdateName = "Status" Then
            ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
            LoadStatus()
        End If
        If UpdateName = "Designation" Then
            ' Free-text fields use DropDown so a value not yet in the list can be typed;
            ' btn_update reads Text for these.
            ComboBox1.DropDownStyle = ComboBoxStyle.DropDown
            LoadDesignation()
        End If
        If UpdateName = "Location" Then
            ComboBox1.DropDownStyle = ComboBoxStyle.DropDown
            LoadLocation()
        End If
        If UpdateName = "Grade" Then
            ComboBox1.DropDownStyle = ComboBoxStyle.DropDown
            LoadGrade()
        End If
        If UpdateName = "Team" Then
            ComboBox1.DropDownStyle = ComboBoxStyle.DropDown
            LoadTeam()
        End If
        If UpdateName = "EmployementType" Then
            ComboBox1.DropDownStyle = ComboBoxStyle.DropDown
            LoadEmploymentType()
        End If
    End Sub

    Private Sub LoadCompany()
        ObjError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim CompanyNameList As New ArrayList
        ' Passes the login user's AccessInvisible and CompanyIdList along with the list, so the
        ' names offered depend on the user.
        eTimeTrackLiteLibrary.Manage.CompanyManagement.GetCompanyNamesList(CompanyNameList, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            ' With an empty list the combo stays unbound, SelectedValue is Nothing, and CStr makes
            ' the submitted value "".
            If CompanyNameList.Count > 0 Then
                ComboBox1.DataSource = CompanyNameList
                ComboBox1.ValueMember = "Id"
                ComboBox1.DisplayMember = "Name"
            End If
        End If
    End Sub

    ''' <summary>
    ''' No ValueMember is set, so the shown text is itself the value later read from ComboBox1.Text.
    ''' </summary>
    Private Sub LoadGrade()
        Dim GradeList As New ArrayList
        ObjError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetGradeFromEmployee(GradeList, ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            ComboBox1.DataSource = GradeList
        End If
    End Sub

    Private Sub LoadTeam()
        Dim TeamList As New ArrayList
        ObjError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetTeamFromEmployee(TeamList, ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            ComboBox1.DataSource = TeamList
        End If
    End Sub

    Private Sub LoadStatus()
        ' The selected string itself is what btn_update submits for Status.
        Dim Status() As String = New String(1) {"Working", "Resigned"}
        ComboBox1.DataSource = Status
    End Sub

    Private Sub LoadHolidayGroup()
        ' Order matters: btn_update sends SelectedIndex minus one, so "No Group" at index 0 gives
        ' "-1" and "Holiday Group3" at index 3 gives "2".
        Dim HolidayGroup() As String = New String(6) {"No Group", "Holiday Group1", "Holiday Group2", "Holiday Group3", "Holiday Group4", "Holiday Group5", "Holiday Group6"}
        ComboBox1.DataSource = HolidayGroup
    End Sub

    Private Sub LoadCategory()
        ObjError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim CategoryList As New ArrayList
        Dim obj As New eTimeTrackLiteLibrary.Data.Common.RecordList
        eTimeTrackLiteLibrary.Manage.CategoryManagement.GetCategoryNamesList(CategoryList, ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If CategoryList.Count > 0 Then
                ComboBox1.DataSource = CategoryList
                ComboBox1.ValueMember = "Id"
                ComboBox1.DisplayMember = "Name"
            End If
        End If
    End Sub

    Private Sub LoadDepartment()
        ObjError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim DepartmentNameList As New ArrayList()
        eTimeTrackLiteLibrary.Manage.DepartmentManagement.GetDepartmentNamesList(DepartmentNameList, ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If DepartmentNameList.Count > 0 Then
                ComboBox1.DataSource = DepartmentNameList
                ComboBox1.ValueMember = "Id"
                ComboBox1.DisplayMember = "Name"
            End If
        End If
    End Sub

    Private Sub LoadShiftGroup()
        ObjError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim ShiftGroupList As New ArrayList()
        Dim obj As New eTimeTrackLiteLibrary.Data.Common.RecordList

        ' "None" with Id 0 is added before the library call fills the list, so choosing it submits
        ' "0".
        obj.Id = 0
        obj.Name = "None"
        ShiftGroupList.Add(obj)
        eTimeTrackLiteLibrary.Manage.ShiftGroupManagement.GetShiftGroupNamesList(ShiftGroupList, ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If ShiftGroupList.Count > 0 Then
                ComboBox1.DataSource = ShiftGroupList
                ComboBox1.ValueMember = "Id"
                ComboBox1.DisplayMember = "Name"
            End If
        End If
    End Sub

    Private Sub LoadDesignation()
        ObjError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim DesignationList As New ArrayList()
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetDesignationFromEmployee(DesignationList, ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            ComboBox1.DataSource = DesignationList
        End If
    End Sub

    Private Sub LoadLocation()
        ObjError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim LocationList As New ArrayList
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetLocationFromEmployee(LocationList, ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            ComboBox1.DataSource = LocationList
        End If
    End Sub

    Private Sub LoadEmploymentType()
        ObjError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim EmployementTypeList As New ArrayList
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeementTypeFromEmployee(EmployementTypeList, ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            ComboBox1.DataSource = EmployementTypeList
        End If
    End Sub

    Private Sub btn_update_Click(sender As System.Object, e As System.EventArgs) Handles btn_update.Click
        ' Reset so an error left over from a loader is not read as an update failure.
        ObjError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim UserName As String
        Dim Value As String
        ' Branch on UpdateName as rewritten in Load, so it picks where the value comes from for
        ' each field kind.
        If UpdateName = "Status" Then
            Value = CStr(ComboBox1.SelectedItem)
        ElseIf UpdateName = "Designation" Or UpdateName = "EmployementType" Or UpdateName = "Location" Or UpdateName = "Grade" Or UpdateName = "Team" Then
            Value = ComboBox1.Text
        ElseIf UpdateName = "HolidayGroup" Then
            ' Converts the position back to the group number; see the worked example at
            ' LoadHolidayGroup.
            Value = CStr(Me.ComboBox1.SelectedIndex - 1)
        Else
            ' Id-backed fields (DepartmentId, CompanyId, ShiftGroupId, CategoryId) submit the
            ' bound Id, not the shown name.
            Value = CStr(ComboBox1.SelectedValue)
        End If
        UserName = Main.objLoginUser.Login
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.UpdateMultipleEmployee(EmployeeList, UpdateName, Value, UserName, ObjError)
        ' In Visual Basic an empty Message also equals Nothing, so both count as success; on
        ' failure the message is shown and the form stays open.
        If ObjError.Message = Nothing Then
            MessageBox.Show("Employee  " + MessageName + "  Updated Sucessfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Set before Close so the caller can read it once the form is gone.
            IsDirty = True
            Me.Close()
        Else
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub btn_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub
End Class
