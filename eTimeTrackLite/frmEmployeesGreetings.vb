' Shows employee greeting records in a grid and lets the user narrow, sort and delete them. Load
' fills every filter control from the management library, selects all departments, and only then
' sets InitialgridCallFlag and loads the grid once. After that, each filter change, button or sort
' click calls PopulateDatagrid. PopulateDatagrid rebuilds a filter expression from the controls
' and passes it with the sort direction and the login user's company access to the library, which
' returns a DataView. objError is replaced before each library call, and an empty Message means
' the call succeeded.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common

Public Class frmEmployeesGreetings
    ''' <summary>
    ''' Replaced with a new ErrorObj before each library call, so a message from an earlier call is
    ''' never shown again.
    ''' </summary>
    Dim objError As New ErrorObj
    Dim FilterExpression As String = ""
    ''' <summary>
    ''' Stays False while Load binds the filter controls, so SelectedIndexChanged events raised
    ''' during binding do not query the grid before every filter has its data.
    ''' </summary>
    Dim InitialgridCallFlag As Boolean = False
    Dim FilterFlag As Boolean = False
    ''' <summary>
    ''' Sort direction passed to the library. The header click compares it with ToUpper, so this
    ''' initial " Asc" counts as ascending and the first click switches to " DESC".
    ''' </summary>
    Dim AscDssc As String = " Asc"

    ''' <summary>
    ''' Order matters: the filter sources must be bound and all departments selected before the flag
    ''' is set, so the single grid load sees complete filters.
    ''' </summary>
    Private Sub frmEmployeeShifts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the columns defined on the grid are shown; columns in the DataView are not added
        ' automatically.
        Dg_EmployeeDeviceGreeting.AutoGenerateColumns = False


        Call LoadCompany()
        Call LoadCategory()
        Call LoadDepartment()
        Call LoadStatus()
        Call LoadEmployementType()
        Call LoadDesignation()
        Call LoadLocation()
        Call loadDefaults()
        InitialgridCallFlag = True
        Call PopulateDatagrid()
    End Sub
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        ' Nothing happens when no row is selected.
        If Dg_EmployeeDeviceGreeting.SelectedRows.Count > 0 Then
            objError = New ErrorObj
            If MessageBox.Show("Are You Sure You want to perform delete?", "Delete Employee Greeting", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim objGreetingId As New ArrayList
                For CntRows As Integer = 0 To Dg_EmployeeDeviceGreeting.SelectedRows.Count - 1
                    ' Reads the Id cell of every selected row as an Integer, so all chosen
                    ' greetings are removed by one delete call.
                    objGreetingId.Add(CInt(Dg_EmployeeDeviceGreeting.Rows(Dg_EmployeeDeviceGreeting.SelectedRows(CntRows).Index).Cells("Id").Value))
                Next
                manage.DeviceGreetingManagement.DeleteEmployeeGreetingById(objGreetingId, objError)

                If objError.Message <> "" Then
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Employee Greeting Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' The grid is reloaded only after a successful delete, using the current
                    ' filters and sort.
                    Call PopulateDatagrid()
                End If
            End If
        End If
    End Sub

    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click
        Call PopulateDatagrid()

    End Sub

    Private Sub btn_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_reset.Click
        ' Reset only clears the name and code boxes and reselects every department; the dropdowns
        ' keep their current choices.
        Call loadDefaults()
        Call PopulateDatagrid()
    End Sub

    Private Sub drp_FilterShiftAssigned_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call PopulateDatagrid()

    End Sub

    Private Sub drp_category_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_category.SelectedIndexChanged
        Call PopulateDatagrid()

    End Sub

    Private Sub drp_Company_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Company.SelectedIndexChanged
        Call PopulateDatagrid()
    End Sub

    Private Sub drp_designation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_designation.SelectedIndexChanged
        Call PopulateDatagrid()
    End Sub

    Private Sub drp_status_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_status.SelectedIndexChanged
        Call PopulateDatagrid()
    End Sub

    Private Sub drp_EmploymentType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_EmploymentType.SelectedIndexChanged
        Call PopulateDatagrid()
    End Sub
    ''' <summary>
    ''' Does nothing until Load sets InitialgridCallFlag. On error the grid and record count keep
    ''' their previous contents.
    ''' </summary>
    Private Sub PopulateDatagrid()
        objError = New ErrorObj
        If InitialgridCallFlag = True Then
            FilterExpression = GenerateFilterExpression()
            Dim Dv As New DataView
            ' The user's company list and AccessInvisible setting are passed along with the
            ' filter, so the library can limit rows beyond what the form's filters ask for.
            manage.DeviceGreetingManagement.GetEmployeeDeviceGreetingDetailsWithFilterExperession(Dv, Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, FilterExpression, objError, AscDssc)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Dg_EmployeeDeviceGreeting.DataSource = Dv
                ' The total is taken from the filtered DataView, so it counts only matching rows.
                lbl_TotalRecords.Text = "Total Records :  " & Dv.Count
            End If
        End If
       
    End Sub

    ''' <summary>
    ''' Builds a row filter in which each clause ends with "and" and a final EmployeesGreetingId
    ''' &gt;0 clause closes the chain, so with no filters set the expression is just that clause.
    ''' For example, a non-exact code A'1 gives " EmployeeCode Like '%A''1%' and
    ''' EmployeesGreetingId &gt;0 ". Single quotes are doubled so the text stays inside its literal.
    ''' </summary>
    Public Function GenerateFilterExpression() As String
        FilterExpression = ""

        ' The empty check trims the code in both modes, but only exact mode trims the text it
        ' compares; Like mode keeps surrounding spaces inside the pattern.
        If chk_IsEmpExact.Checked = False Then
            If Trim(txt_EmployeeCode.Text) <> "" Then FilterExpression = FilterExpression & " EmployeeCode Like '%" & Replace(txt_EmployeeCode.Text, "'", "''") & "%' and "
        Else
            If Trim(txt_EmployeeCode.Text) <> "" Then FilterExpression = FilterExpression & " EmployeeCode = '" & Replace(Trim(txt_EmployeeCode.Text), "'", "''") & "' and "
        End If

        If Trim(txt_EmployeeName.Text) <> "" Then FilterExpression = FilterExpression & " EmployeeName Like '%" & Replace(txt_EmployeeName.Text, "'", "''") & "%' and "

        Dim i As Integer
        ' Joins the selected department Ids with commas. For example, Ids 3 and 7 give "3,7," and
        ' then, after the trailing comma is cut, DepartmentId In(3,7). The count check guarantees
        ' there is a comma to remove.
        If lst_Department.SelectedItems.Count <> 0 Then
            Dim str As String = ""
            Do While lst_Department.SelectedItems.Count > i
                str = str & "" & DirectCast(lst_Department.SelectedItems.Item(i), RecordList).Id & ","
                i = i + 1
            Loop
            str = str.Substring(0, str.Length - 1)
            FilterExpression = FilterExpression & " DepartmentId In(" & str & ") and "
        End If
        ' Id 0 is the "All" entry that LoadCompany puts first, so it adds no clause.
        If (drp_Company.SelectedValue <> 0) Then
            FilterExpression = FilterExpression + " CompanyId=" & drp_Company.SelectedValue & " and "
        End If
        ' The category is matched by its displayed name rather than its Id, even though Id 0
        ' decides whether a clause is added.
        If (drp_category.SelectedValue <> 0) Then
            FilterExpression = FilterExpression + "  CategorySName= '" & Replace(drp_category.Text.ToString(), "'", "''") & "' and "
        End If
        ' LoadStatus supplies only Working and Resigned, so this comparison with "All" always adds
        ' a status clause.
        If drp_status.SelectedItem <> "All" Then
            FilterExpression = FilterExpression + " Status = '" + Replace(CStr(drp_status.SelectedItem), "'", "''") + "' And "
        End If
        If drp_EmploymentType.SelectedItem <> "All" Then
            FilterExpression = FilterExpression + " EmployementType = '" + Replace(CStr(drp_EmploymentType.SelectedItem), "'", "''") + "' And "
        End If
        ' Designation and location are compared by displayed text against the "All" entry that
        ' their loaders put first.
        If drp_designation.Text <> "All" Then
            FilterExpression = FilterExpression + " Designation = '" & Replace(drp_designation.Text, "'", "''") & "' And "
        End If
        If drp_Location.Text <> "All" Then
            FilterExpression = FilterExpression + " Location = '" & Replace(drp_Location.Text, "'", "''") & "' And "
        End If
        FilterExpression = FilterExpression & " EmployeesGreetingId >0 "
        Return FilterExpression

    End Function
    ''' <summary>
    ''' "All" is added before the library appends its values, so it is the first entry and the
    ''' default choice.
    ''' </summary>
    Private Sub LoadEmployementType()

        objError = New ErrorObj
        Dim EmployeementType As New ArrayList
        EmployeementType.Add("All")
        manage.EmployeeManagement.GetEmployeementTypeFromEmployee(EmployeementType, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_EmploymentType.DataSource = EmployeementType
        End If
    End Sub
    Private Sub LoadDesignation()
        objError = New ErrorObj
        Dim Designation As New ArrayList
        Designation.Add("All")
        manage.EmployeeManagement.GetDesignationFromEmployee(Designation, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_designation.DataSource = Designation
        End If
    End Sub
    Private Sub LoadLocation()
        objError = New ErrorObj
        Dim LocationList As New ArrayList
        LocationList.Add("All")
        manage.EmployeeManagement.GetLocationFromEmployee(LocationList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_Location.DataSource = LocationList
        End If
    End Sub


    ''' <summary>
    ''' Selecting every department makes the default department filter list all department Ids.
    ''' </summary>
    Private Sub loadDefaults()
        For i As Integer = 0 To lst_Department.Items.Count - 1
            lst_Department.SetSelected(i, True)
        Next
        txt_EmployeeName.Text = ""
        txt_EmployeeCode.Text = ""
    End Sub
    ''' <summary>
    ''' The "All" record with Id 0 comes first, and ValueMember Id makes SelectedValue the number
    ''' used in the company filter.
    ''' </summary>
    Private Sub LoadCompany()
        objError = New ErrorObj
        Dim CompanyList As New ArrayList
        Dim RecordListObj = New RecordList()
        RecordListObj.Id = 0
        RecordListObj.Name = "All"
        CompanyList.Add(RecordListObj)
        manage.CompanyManagement.GetCompanyNamesList(CompanyList, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' The list always holds at least the "All" entry here, so the dropdown is bound
            ' whenever the call succeeds.
            If CompanyList.Count > 0 Then
                drp_Company.DataSource = CompanyList
                drp_Company.ValueMember = "Id"
                drp_Company.DisplayMember = "Name"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as LoadCompany: an "All" record with Id 0 is first, followed by the library's
    ''' categories.
    ''' </summary>
    Private Sub LoadCategory()

        objError = New ErrorObj
        Dim CategoryList As New ArrayList
        Dim RecordListCategoryObj = New RecordList()
        RecordListCategoryObj.Id = 0
        RecordListCategoryObj.Name = "All"
        CategoryList.Add(RecordListCategoryObj)
        manage.CategoryManagement.GetCategoryNamesList(CategoryList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If CategoryList.Count > 0 Then
                drp_category.DataSource = CategoryList
                drp_category.ValueMember = "Id"
                drp_category.DisplayMember = "Name"
            End If
        End If
    End Sub

    ''' <summary>
    ''' No "All" entry is added; which departments are selected decides the DepartmentId In clause,
    ''' and loadDefaults selects them all.
    ''' </summary>
    Private Sub LoadDepartment()

        objError = New ErrorObj
        Dim DepartmentList As New ArrayList
        manage.DepartmentManagement.GetDepartmentNamesList(DepartmentList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If DepartmentList.Count > 0 Then
                lst_Department.DataSource = DepartmentList
                lst_Department.ValueMember = "Id"
                lst_Department.DisplayMember = "Name"
            End If
        End If
    End Sub
    ''' <summary>
    ''' A fixed list with no "All" entry, so Working is chosen by default.
    ''' </summary>
    Private Sub LoadStatus()
        Dim StatusList() As String = {"Working", "Resigned"}
        drp_status.DataSource = StatusList
    End Sub
    Private Sub Dg_EmployeeDeviceGreeting_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Dg_EmployeeDeviceGreeting.ColumnHeaderMouseClick
        ' Only the EmployeeCode header changes the order; clicks on other headers do nothing here.
        If Dg_EmployeeDeviceGreeting.Columns(e.ColumnIndex).Name = "EmployeeCode" Then
            ' The order is flipped first, so the grid is refreshed in the order chosen by this click.
            If AscDssc.ToUpper() = " ASC" Then
                AscDssc = " DESC"
            Else : AscDssc = " ASC"
            End If
            Call PopulateDatagrid()
        End If
    End Sub

    ''' <summary>
    ''' Like the other dropdowns, a location change reloads the grid, but only once
    ''' InitialgridCallFlag is set.
    ''' </summary>
    Private Sub drp_Location_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Location.SelectedIndexChanged
        Call PopulateDatagrid()
    End Sub
End Class
