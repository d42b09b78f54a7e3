' Lets the user narrow an employee grid with text boxes and dropdowns, tick employees, and attach
' the greeting held in objEmployeesGreetings to the ticked employees' device codes. Load binds
' every dropdown first and only then sets InitialgridCallFlag and fills the grid. From then on,
' every filter change, reset or EmployeeCode header click rebuilds the filter string and reloads
' the grid, which also clears any ticks. TotalSelectedEmployee only feeds the count label, while
' the assign button re-reads the Check cells itself. IsDirty tells the caller whether a greeting
' was stored.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Public Class frmAssignEmployeeGreetings

    ''' <summary>
    ''' The caller must set this before the assign button is used, because its EmployeeList and
    ''' EmployeeGreetingId are read without creating it here.
    ''' </summary>
    Public objEmployeesGreetings As eTimeTrackLiteLibrary.Data.Master.EmployeeGreeting

    Private objError As New ErrorObj
    ''' <summary>
    ''' Rebuilt from scratch by GenerateFilterExpression on every grid load, so no old clause
    ''' carries over.
    ''' </summary>
    Dim FilterExpression As String = ""
    ''' <summary>
    ''' Stays False while the dropdowns are being bound, so the SelectedIndexChanged handlers that
    ''' binding can trigger do nothing. GenerateFilterExpression then first runs when every dropdown
    ''' has a selection.
    ''' </summary>
    Dim InitialgridCallFlag As Boolean = False
    ''' <summary>
    ''' Only feeds the label; it is zeroed on every reload because the new grid rows start unticked.
    ''' </summary>
    Dim TotalSelectedEmployee As Integer = 0
    ''' <summary>
    ''' Set to True only after a greeting is added without error, just before the form closes.
    ''' </summary>
    Public IsDirty As Boolean = False
    ''' <summary>
    ''' Sort suffix passed to the employee query; toggled between " ASC" and " DESC" by clicks on
    ''' the EmployeeCode header.
    ''' </summary>
    Dim AscDssc As String = " ASC"

    Private Sub frmEmployeeShiftDetails_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dg_EmployeeList.AutoGenerateColumns = False
        lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee
        LoadCompany()
        LoadCategory()
        LoadDepartment()
        LoadEmployementType()
        LoadDesignation()
        LoadStatus()
        ' Raising the flag after all loaders run lets this call be the first one that actually
        ' queries employees.
        InitialgridCallFlag = True
        LoadEmployee()
    End Sub

    Private Sub btn_AssignGreeting_Click(sender As Object, e As EventArgs) Handles btn_AssignGreetings.Click
        Dim i As Integer = 0
        Dim EmployeeList As New ArrayList
        Dim AddError = New ErrorObj
        ' Walks every grid row and keeps the EmployeeCodeInDevice value of rows whose Check cell
        ' holds 1, whatever the counter says.
        While dg_EmployeeList.Rows.Count <> i
            If dg_EmployeeList.Rows.Item(i).Cells("Check").Value = 1 Then
                EmployeeList.Add(dg_EmployeeList.Rows.Item(i).Cells("EmployeeCodeInDevice").Value)
            End If
            i = i + 1
        End While
        If EmployeeList.Count = 0 Then
            MessageBox.Show("Please Select Atleast One Employee", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        objEmployeesGreetings.EmployeeList = EmployeeList
        ' A zero EmployeeGreetingId marks a greeting not yet stored, so it is added together with
        ' the collected employee list.
        If objEmployeesGreetings.EmployeeGreetingId = 0 Then
            eTimeTrackLiteLibrary.Manage.DeviceGreetingManagement.AddEmployeeGreeting(objEmployeesGreetings, AddError)
            ' The library reports failure through the error object's message, so an empty message
            ' means the add succeeded.
            If AddError.Message <> "" Then
                MessageBox.Show(AddError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Employee Greeting Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Me.Close()
            End If
        End If
    End Sub

    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub btn_filter_Click(sender As Object, e As EventArgs) Handles btn_filter.Click
        LoadEmployee()
    End Sub

    Private Sub btn_reset_Click(sender As Object, e As EventArgs) Handles btn_reset.Click
        ' Only the two text boxes are cleared; the dropdowns keep their current selections for the
        ' reload.
        loadDefaults()
        LoadEmployee()
    End Sub

    Private Sub dg_EmployeeList_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg_EmployeeList.CellClick
        Try
            ' Clicks on any other column are ignored; a Check cell toggles between 0 and 1, and
            ' the counter moves by one to match.
            If e.ColumnIndex = dg_EmployeeList.Columns.Item("Check").Index Then
                ' The column clicked is the Check column, so the Checkbox was clicked.
                If dg_EmployeeList.Rows.Item(e.RowIndex).Cells("Check").Value = 0 Then
                    dg_EmployeeList.Rows.Item(e.RowIndex).Cells("Check").Value = 1
                    TotalSelectedEmployee = TotalSelectedEmployee + 1
                    lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee
                Else
                    dg_EmployeeList.Rows.Item(e.RowIndex).Cells("Check").Value = 0
                    TotalSelectedEmployee = TotalSelectedEmployee - 1
                    lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each dropdown change reloads at once, so filters apply without pressing the filter button.
    ''' </summary>
    Private Sub drp_Company_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drp_Company.SelectedIndexChanged
        LoadEmployee()
    End Sub

    Private Sub drp_category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drp_category.SelectedIndexChanged
        LoadEmployee()
    End Sub

    Private Sub drp_status_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drp_status.SelectedIndexChanged
        LoadEmployee()
    End Sub

    Private Sub drp_EmployementType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drp_EmployementType.SelectedIndexChanged
        LoadEmployee()
    End Sub

    Private Sub drp_Department_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drp_Department.SelectedIndexChanged
        LoadEmployee()
    End Sub

    Private Sub drp_designation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drp_designation.SelectedIndexChanged
        LoadEmployee()
    End Sub

    Private Sub chk_CheckAll_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk_CheckAll.CheckedChanged
        ' Ticking sets every row currently in the grid to 1, and the counter becomes the row count
        ' (40 rows gives 40). Unticking sets all rows to 0 and the counter to zero.
        If chk_CheckAll.Checked Then
            Dim i As Integer = 0
            While dg_EmployeeList.Rows.Count <> i
                dg_EmployeeList.Rows.Item(i).Cells("Check").Value = 1
                i = i + 1
            End While
            TotalSelectedEmployee = dg_EmployeeList.Rows.Count
            lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee
        Else
            Dim i As Integer = 0
            While dg_EmployeeList.Rows.Count <> i
                dg_EmployeeList.Rows.Item(i).Cells("Check").Value = 0
                i = i + 1
            End While
            TotalSelectedEmployee = 0
            lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee
        End If
    End Sub

    ''' <summary>
    ''' Joins one "condition and" clause per active filter and always ends with "EmployeeId &gt;0",
    ''' so the last "and" has an operand. Example: code A'1 with company 3 gives " EmployeeCode Like
    ''' '%A''1%' and  CompanyId=3 and  EmployeeId &gt;0 ". Single quotes are doubled so typed text
    ''' stays inside the string literal.
    ''' </summary>
    Private Function GenerateFilterExpression() As String
        FilterExpression = ""

        If Trim(txt_EmployeeCode.Text) <> "" Then
            FilterExpression &= " EmployeeCode Like '%" & Replace(txt_EmployeeCode.Text, "'", "''") & "%' and "
        End If

        If Trim(txt_EmployeeName.Text) <> "" Then
            FilterExpression &= " EmployeeName Like '%" & Replace(txt_EmployeeName.Text, "'", "''") & "%' and "
        End If

        ' Id 0 is the "All" entry the loaders put first, so zero means no company filter.
        If drp_Company.SelectedValue <> 0 Then
            FilterExpression &= " CompanyId=" & drp_Company.SelectedValue & " and "
        End If

        If drp_category.SelectedValue <> 0 Then
            ' Category is matched by its displayed name, not by its Id.
            FilterExpression &= "  CategorySName= '" & Replace(drp_category.Text.ToString, "'", "''") & "' and "
        End If

        If drp_Department.SelectedValue <> 0 Then
            FilterExpression &= "  DepartmentId= " & drp_Department.SelectedValue.ToString & " and "
        End If

        ' Status, designation and employment type lists hold plain strings, so "All" is compared
        ' as text rather than as an Id.
        If drp_status.SelectedItem <> "All" Then
            FilterExpression &= " EmployeesStatus = '" + drp_status.SelectedItem + "'And "
        End If

        If drp_designation.Text <> "All" Then
            FilterExpression &= " Designation = '" & Replace(drp_designation.Text, "'", "''") & "'And "
        End If

        If drp_EmployementType.SelectedItem <> "All" Then
            FilterExpression &= " EmployementType = '" + Replace(CStr(drp_EmployementType.SelectedItem), "'", "''") + "'And "
        End If

        FilterExpression = FilterExpression & " EmployeeId >0 "
        Return FilterExpression
    End Function

    ''' <summary>
    ''' Puts an "All" entry with Id 0 first, and the library appends the companies allowed by the
    ''' logged-in user's company list and AccessInvisible setting. On error the dropdown is left
    ''' unbound.
    ''' </summary>
    Private Sub LoadCompany()
        objError = New ErrorObj
        Dim CompaniesList As New ArrayList
        Dim AllitemOnList As New RecordList
        AllitemOnList.Id = 0
        AllitemOnList.Name = "All"
        CompaniesList.Add(AllitemOnList)

        eTimeTrackLiteLibrary.Manage.CompanyManagement.GetCompanyNamesList(CompaniesList, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            ' The list always holds at least the "All" entry, so this test holds even when the
            ' library adds nothing.
            If CompaniesList.Count > 0 Then
                drp_Company.DataSource = CompaniesList
                drp_Company.ValueMember = "Id"
                drp_Company.DisplayMember = "Name"
            End If
        End If
    End Sub

    Private Sub LoadCategory()
        objError = New ErrorObj
        Dim CategoriesList As New ArrayList
        Dim AllitemOnList As New RecordList
        AllitemOnList.Id = 0
        AllitemOnList.Name = "All"
        CategoriesList.Add(AllitemOnList)


        eTimeTrackLiteLibrary.Manage.CategoryManagement.GetCategoryNamesList(CategoriesList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If CategoriesList.Count > 0 Then
                drp_category.DataSource = CategoriesList
                drp_category.ValueMember = "Id"
                drp_category.DisplayMember = "Name"
            End If
        End If
    End Sub

    Private Sub LoadDepartment()
        objError = New ErrorObj
        Dim DepartmentsList As New ArrayList
        Dim AllitemOnList As New RecordList
        AllitemOnList.Id = 0
        AllitemOnList.Name = "All"
        DepartmentsList.Add(AllitemOnList)
        eTimeTrackLiteLibrary.Manage.DepartmentManagement.GetDepartmentNamesList(DepartmentsList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If DepartmentsList.Count > 0 Then

                drp_Department.DataSource = DepartmentsList
                drp_Department.ValueMember = "Id"
                drp_Department.DisplayMember = "Name"
            End If

        End If

    End Sub

    Private Sub LoadStatus()
        ' A fixed list whose first item, "All", is the default selection and means no status
        ' filter.
        Dim StatusList As String() = New String(2) {"All", "Working", "Resigned"}
        drp_status.DataSource = StatusList
    End Sub

    ''' <summary>
    ''' Does nothing until InitialgridCallFlag is set. Otherwise it unticks the check-all box and
    ''' zeroes the counter, since the reloaded rows arrive unticked. It then queries with the
    ''' current filter and sort and rebinds the grid.
    ''' </summary>
    Private Sub LoadEmployee()
        objError = New ErrorObj

        If InitialgridCallFlag = True Then
            Dim dataview As New DataView()
            ' If the box was ticked, this raises CheckedChanged, which zeroes the Check cells of
            ' the rows about to be replaced.
            chk_CheckAll.Checked = False
            TotalSelectedEmployee = 0
            lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee
            FilterExpression = GenerateFilterExpression()
            eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeeDetailsWithFilterExperession(dataview, Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, FilterExpression, objError, AscDssc)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                ' Rebinding replaces every row, so earlier ticks are lost and the total shows the
                ' filtered count.
                dg_EmployeeList.DataSource = dataview
                lbl_TotalRecords.Text = "Total Employee: " & dataview.Count
            End If
        End If
    End Sub

    ''' <summary>
    ''' The list starts with "All", and the library appends the employment types found on employees;
    ''' the chosen string is matched as text in the filter.
    ''' </summary>
    Private Sub LoadEmployementType()
        objError = New ErrorObj
        Dim EmploymentList As New ArrayList
        EmploymentList.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeementTypeFromEmployee(EmploymentList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            drp_EmployementType.DataSource = EmploymentList
        End If
    End Sub

    ''' <summary>
    ''' Like the employment types, "All" comes first and the designations taken from employees
    ''' follow, compared by text in the filter.
    ''' </summary>
    Private Sub LoadDesignation()
        objError = New ErrorObj
        Dim DesignationList As New ArrayList
        DesignationList.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetDesignationFromEmployee(DesignationList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            drp_designation.DataSource = DesignationList

        End If
    End Sub

    Private Sub dg_EmployeeList_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles dg_EmployeeList.ColumnHeaderMouseClick
        ' Only the EmployeeCode header changes the sort; clicks on other headers do nothing here.
        If dg_EmployeeList.Columns(e.ColumnIndex).Name = "EmployeeCode" Then
            ' The direction flips first, so each click sorts by the new direction.
            If AscDssc = " ASC" Then
                AscDssc = " DESC"
            Else
                AscDssc = " ASC"
            End If
            ' The reload also clears all ticks and the selection count.
            LoadEmployee()
        End If
    End Sub

    ''' <summary>
    ''' Resets just the free-text filters; the caller reloads the grid afterwards.
    ''' </summary>
    Private Sub loadDefaults()
        txt_EmployeeName.Text = ""
        txt_EmployeeCode.Text = ""

    End Sub
End Class
