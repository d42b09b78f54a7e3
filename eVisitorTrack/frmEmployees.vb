' Lists employees in a grid and narrows the list by company, category, department, status,
' employment type, designation, location, name and code. Load fills each filter control from the
' library, with an "All" entry first (departments instead start fully selected). It then enables
' and fills the grid. Drop-down changes, the filter and reset buttons, and clicks on the code
' column header all go through PopulateDatagrid. PopulateDatagrid builds a filter string from the
' controls and has EmployeeManagement fill the shared objdataview in the current sort order. The
' update menu items record the selected ids and row positions and open FrmUpdateEmployeeDetails
' modally. If the dialog made changes, they refill the grid and reselect the same positions.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Data.Common


Public Class frmEmployees
    ''' <summary>
    ''' Filled in place by the library on every refresh and bound to the grid, so the grid always
    ''' shows the latest query result.
    ''' </summary>
    Dim objdataview As New DataView
    ''' <summary>
    ''' Id cell values of the selected rows, rebuilt by GetSelectedEmployee and handed to the update
    ''' dialog.
    ''' </summary>
    Private EmployeeList As New ArrayList
    ''' <summary>
    ''' Grid row indexes of the same selected rows, in the same order as EmployeeList;
    ''' SetSelectedEmployee uses them to reselect rows after a refresh.
    ''' </summary>
    Private RowSelect As New ArrayList
    ''' <summary>
    ''' Replaced with a fresh instance before each library call, so a message left from an earlier
    ''' call is not mistaken for a new error.
    ''' </summary>
    Dim objError As New ErrorObj
    Dim FilterExpression As String = ""
    ''' <summary>
    ''' Stays False while Load binds the controls, so the SelectedIndexChanged events raised by
    ''' setting DataSource do not query with half-loaded filters.
    ''' </summary>
    Dim InitialgridCallFlag As Boolean = False
    Dim FilterExpressionForFilter As String
    Dim FilterFlag As Boolean = False
    ''' <summary>
    ''' Sort suffix passed to the library on every fill; the header click toggles it between
    ''' ascending and descending.
    ''' </summary>
    Dim AscDssc As String = " Asc"
    ''' <summary>
    ''' Lists load before loadDefaults so there are departments to select. Status is set to
    ''' "Working" while the flag is still False, so its change event does nothing, and the single
    ''' first fill shows working employees only.
    ''' </summary>
    Private Sub frmEmployee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dg_Employee.AutoGenerateColumns = False
        LoadCompany()
        LoadCategory()
        LoadDepartment()
        LoadDesignation()
        LoadStatus()
        LoadEmployementType()
        LoadLocation()
        loadDefaults()
        drp_status.SelectedItem = "Working"
        InitialgridCallFlag = True
        PopulateDatagrid()
    End Sub

    Private Sub btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btn_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Works on exactly one fully selected row; zero or several selected rows only show an info
    ''' message.
    ''' </summary>
    Private Sub btn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        objError = New ErrorObj()
        GetSelectedEmployee()
        If (EmployeeList.Count = 1) Then
            Dim ans = MessageBox.Show("Are You Sure You want to perform delete?", "Delete Employee", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If ans = Windows.Forms.DialogResult.Yes Then
                ' The id comes from the row of the first selected cell, which for a single
                ' selected row is that row.
                Dim EmpId As Integer = Dg_Employee.Rows(Dg_Employee.SelectedCells.Item(0).RowIndex).Cells("Id").Value
                ' The current user's login is sent with the id to the delete call.
                Dim EmpName As String = objLoginUser.Login
                eTimeTrackLiteLibrary.Manage.EmployeeManagement.DeleteEmployeeById(EmpId, EmpName, objError)
                If objError.Message <> "" Then
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Employee Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Refreshed only on success, so after an error the grid still shows the
                    ' deleted-candidate row.
                    PopulateDatagrid()
                End If
            End If
        Else
            MessageBox.Show("Please select single Employee.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub drp_Company_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Company.SelectedIndexChanged
        PopulateDatagrid()
    End Sub
    Private Sub drp_status_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_status.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    Private Sub drp_designation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_designation.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    Private Sub drp_category_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_category.SelectedIndexChanged
        PopulateDatagrid()

    End Sub

    Private Sub drp_EmploymentType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_EmploymentType.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click
        PopulateDatagrid()
    End Sub
    Private Sub btn_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_reset.Click
        loadDefaults()
        PopulateDatagrid()
    End Sub
    ''' <summary>
    ''' Does nothing until Load has set the flag. After that, every refresh rebuilds the filter from
    ''' the current control values rather than reusing an earlier one.
    ''' </summary>
    Private Sub PopulateDatagrid()
        objError = New ErrorObj()
        If (InitialgridCallFlag) Then
            FilterExpression = GenerateFilterExpression()
            ' The user's company list and visibility access are passed along with the filter and
            ' sort, so results stay within what the user may see.
            eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeeDetailsWithFilterExperession(objdataview, objLoginUser.CompanyIdList, objLoginUser.AccessInvisible, FilterExpression, objError, AscDssc)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Dg_Employee.DataSource = objdataview
                ' The count reflects the filtered view, not the whole table.
                lbl_TotalRecords.Text = "Total Records :  " & objdataview.Count
            End If
        End If
    End Sub
    ''' <summary>
    ''' Load Filter For Grid
    ''' </summary>
    Public Function GenerateFilterExpression() As String
        FilterExpression = ""
        ' Unchecked means a substring match on the untrimmed text; checked means an equality match
        ' on the trimmed text. In both cases, blank or whitespace input adds no clause.
        If Not chk_IsEmpExact.Checked Then
            If Trim(txt_EmployeeCode.Text) <> "" Then
                FilterExpression = FilterExpression & " EmployeeCode Like '%" & txt_EmployeeCode.Text.Replace("'", "''") & "%' and "
            End If
        Else
            If Trim(txt_EmployeeCode.Text) <> "" Then
                FilterExpression = FilterExpression & " EmployeeCode = '" & Trim(txt_EmployeeCode.Text).Replace("'", "''") & "' and "
            End If
        End If
        If Trim(txt_EmployeeName.Text) <> "" Then
            FilterExpression = FilterExpression & " EmployeeName Like '%" & txt_EmployeeName.Text.Replace("'", "''") & "%' and "
        End If
        Dim Counter As Integer
        If lst_Department.SelectedItems.Count <> 0 Then
            Dim DeptId As String = ""
            Counter = 0
            ' Joins the ids of the selected departments with commas. For selected ids 2 and 5 this
            ' builds "2,5," and then trims it to "2,5", giving "DepartmentId In(2,5)".
            While lst_Department.SelectedItems.Count > Counter
                DeptId = DeptId & "" & DirectCast(lst_Department.SelectedItems(Counter), RecordList).Id & ","
                Counter = Counter + 1
            End While
            DeptId = DeptId.Substring(0, DeptId.Length - 1)
            FilterExpression = FilterExpression & " DepartmentId In(" & DeptId & ") and "
        End If

        ' The "All" entry added in LoadCompany has Id 0, so 0 means no company clause.
        If drp_Company.SelectedValue <> 0 Then
            FilterExpression = FilterExpression & " CompanyId=" & drp_Company.SelectedValue & " and "
        End If
        If drp_category.SelectedValue <> 0 Then
            ' The category is matched by its displayed name against CategorySName, not by its id.
            FilterExpression = FilterExpression & "  CategorySName= '" & drp_category.Text.ToString().Replace("'", "''") & "' and "
        End If
        ' Status and employment type compare the selected item text with the literal "All" entry
        ' added by their loaders.
        If drp_status.SelectedItem <> "All" Then
            FilterExpression = FilterExpression & " EmployeesStatus = '" + Replace(CStr(drp_status.SelectedItem), "'", "''") + "' And "
        End If
        If drp_EmploymentType.SelectedItem <> "All" Then
            FilterExpression = FilterExpression & " EmployementType = '" + Replace(CStr(drp_EmploymentType.SelectedItem), "'", "''") + "' And "
        End If
        ' Designation and location are plain strings, so their displayed Text is the value
        ' compared.
        If drp_designation.Text <> "All" Then
            FilterExpression = FilterExpression & " Designation = '" & drp_designation.Text.Replace("'", "''") & "' And "
        End If
        If drp_Location.Text <> "All" Then
            FilterExpression = FilterExpression & " Location = '" & drp_Location.Text.Replace("'", "''") & "' And "
        End If

        FilterExpression = FilterExpression & "  EmployeeId >0 "
        Return FilterExpression
    End Function
    ''' <summary>
    ''' Puts an "All" row with Id 0 first; the library then appends the companies this user may
    ''' access.
    ''' </summary>
    Private Sub LoadCompany()
        objError = New ErrorObj()
        Dim oList As New ArrayList
        Dim oRecordList As New RecordList
        oRecordList.Id = 0
        oRecordList.Name = "All"
        oList.Add(oRecordList)
        eTimeTrackLiteLibrary.Manage.CompanyManagement.GetCompanyNamesList(oList, objLoginUser.AccessInvisible, objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If oList.Count > 0 Then
                ' DataSource is set before ValueMember and DisplayMember, and each assignment can
                ' raise SelectedIndexChanged. That is harmless during Load because the grid flag
                ' is still False.
                drp_Company.DataSource = oList
                drp_Company.ValueMember = "Id"
                drp_Company.DisplayMember = "Name"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Uses the same "All"-first pattern as LoadCompany, but the library call is not limited by
    ''' user access.
    ''' </summary>
    Private Sub LoadCategory()
        objError = New ErrorObj()
        Dim oList As New ArrayList
        Dim oRecordList As New RecordList
        oRecordList.Id = 0
        oRecordList.Name = "All"
        oList.Add(oRecordList)

        eTimeTrackLiteLibrary.Manage.CategoryManagement.GetCategoryNamesList(oList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If oList.Count > 0 Then
                drp_category.DataSource = oList
                drp_category.ValueMember = "Id"
                drp_category.DisplayMember = "Name"
            End If
        End If
    End Sub

    ''' <summary>
    ''' The list holds strings, so no Value or Display members are set and the "All" string itself
    ''' is the first choice.
    ''' </summary>
    Private Sub LoadDesignation()
        objError = New ErrorObj()
        Dim oList As New ArrayList
        oList.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetDesignationFromEmployee(oList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_designation.DataSource = oList
        End If
    End Sub

    Private Sub LoadLocation()
        objError = New ErrorObj()
        Dim oList As New ArrayList
        oList.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetLocationFromEmployee(oList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_Location.DataSource = oList
        End If
    End Sub

    Private Sub LoadEmployementType()
        objError = New ErrorObj()
        Dim oList As New ArrayList
        oList.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeementTypeFromEmployee(oList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_EmploymentType.DataSource = oList
        End If
    End Sub
    ''' <summary>
    ''' Has no "All" entry. Leaving every item unselected drops the department clause, while
    ''' loadDefaults selects every item.
    ''' </summary>
    Private Sub LoadDepartment()
        objError = New ErrorObj()
        Dim oList As New ArrayList
        eTimeTrackLiteLibrary.Manage.DepartmentManagement.GetDepartmentNamesList(oList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If oList.Count > 0 Then
                lst_Department.DataSource = oList
                lst_Department.ValueMember = "Id"
                lst_Department.DisplayMember = "Name"
            End If
        End If
    End Sub
    ''' <summary>
    ''' A fixed list with "All" first; GenerateFilterExpression compares against these exact
    ''' strings.
    ''' </summary>
    Private Sub LoadStatus()
        Dim objStatus() As String = {"All", "Working", "Resigned"}
        drp_status.DataSource = objStatus
    End Sub

    ''' <summary>
    ''' Resets only the department selection and the two text boxes; the drop-downs keep their
    ''' current choices. With all departments selected, the filter lists every department id instead
    ''' of omitting the clause.
    ''' </summary>
    Public Sub loadDefaults()
        Dim counter As Integer
        While lst_Department.Items.Count > counter
            lst_Department.SetSelected(counter, True)
            counter = counter + 1
        End While
        txt_EmployeeName.Text = ""
        txt_EmployeeCode.Text = ""
    End Sub
    Private Sub Dg_Employee_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Dg_Employee.ColumnHeaderMouseClick
        ' Only the EmployeeCode header changes the order here; clicks on other headers leave the
        ' query unchanged.
        If (Dg_Employee.Columns(e.ColumnIndex).Name = "EmployeeCode") Then
            ' The order is flipped before the grid is filled, so each click queries with the new
            ' order.
            If String.Equals(AscDssc, " ASC", StringComparison.OrdinalIgnoreCase) Then
                AscDssc = " DESC"
            Else
                AscDssc = " ASC"
            End If
            PopulateDatagrid()
        End If
    End Sub

    Private Sub drp_Location_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Location.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    ''' <summary>
    ''' The three update menu handlers differ only in the UpdateName passed to the dialog
    ''' ("ContactNo", "ExtensionNo", "WorkPlace").
    ''' </summary>
    Private Sub UpdatePhoneNoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdatePhoneNoToolStripMenuItem.Click
        GetSelectedEmployee()
        Dim objfrmUpdateEmployee As New FrmUpdateEmployeeDetails()
        objfrmUpdateEmployee.Owner = Me
        objfrmUpdateEmployee.UpdateName = "ContactNo"
        objfrmUpdateEmployee.EmployeeList = EmployeeList
        objfrmUpdateEmployee.ShowDialog()
        ' IsDirty is read after the modal dialog closes; the grid is refilled only when the dialog
        ' reports a change.
        If objfrmUpdateEmployee.IsDirty Then
            PopulateDatagrid()
            ' Runs after the refill because rebinding the grid drops the earlier selection.
            SetSelectedEmployee()
        End If
    End Sub

    Private Sub UpdateExtentionNoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateExtentionNoToolStripMenuItem.Click
        GetSelectedEmployee()
        Dim objfrmUpdateEmployee As New FrmUpdateEmployeeDetails()
        objfrmUpdateEmployee.Owner = Me
        objfrmUpdateEmployee.UpdateName = "ExtensionNo"
        objfrmUpdateEmployee.EmployeeList = EmployeeList
        objfrmUpdateEmployee.ShowDialog()
        If objfrmUpdateEmployee.IsDirty Then
            PopulateDatagrid()
            SetSelectedEmployee()
        End If
    End Sub

    Private Sub UpdateWorkplaceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateWorkplaceToolStripMenuItem.Click
        GetSelectedEmployee()
        Dim objfrmUpdateEmployee As New FrmUpdateEmployeeDetails()
        objfrmUpdateEmployee.Owner = Me
        objfrmUpdateEmployee.UpdateName = "WorkPlace"
        objfrmUpdateEmployee.EmployeeList = EmployeeList
        objfrmUpdateEmployee.ShowDialog()
        If objfrmUpdateEmployee.IsDirty Then
            PopulateDatagrid()
            SetSelectedEmployee()
        End If
    End Sub

    ''' <summary>
    ''' Both lists are rebuilt in SelectedRows order, so an entry in EmployeeList and the entry at
    ''' the same position in RowSelect belong to the same row.
    ''' </summary>
    Private Sub GetSelectedEmployee()
        EmployeeList = New ArrayList
        RowSelect = New ArrayList
        Dim icounter As Integer
        While Dg_Employee.SelectedRows.Count <> icounter
            EmployeeList.Add(Dg_Employee.SelectedRows(icounter).Cells("Id").Value)
            RowSelect.Add(Dg_Employee.SelectedRows(icounter).Index)
            icounter = icounter + 1
        End While
    End Sub
    ''' <summary>
    ''' Restores the selection by position, not by id. If a refresh reorders or removes rows, the
    ''' rows selected afterwards can hold different employees.
    ''' </summary>
    Private Sub SetSelectedEmployee()
        Try

            ' Clears the selection by deselecting the first selected row until none are left.
            While Dg_Employee.SelectedRows.Count <> 0
                Dg_Employee.Rows(Dg_Employee.SelectedRows.Item(0).Index).Selected = False
            End While
            Dim Rowindex As Integer = 0
            ' Reselects only when the grid has at least as many rows as there were selected
            ' positions.
            While Not (RowSelect.Count = Rowindex) And (Dg_Employee.RowCount >= RowSelect.Count)
                Dg_Employee.Rows(RowSelect.Item(Rowindex)).Selected = True
                Rowindex = Rowindex + 1
            End While
            If Dg_Employee.SelectedRows.Count > 0 Then
                ' Scrolls so that the first reselected row is the top visible row. Any exception
                ' in this method is caught and ignored, which leaves the selection as far as it
                ' got.
                Dg_Employee.FirstDisplayedScrollingRowIndex = Dg_Employee.SelectedRows(0).Index
            End If

        Catch ex As Exception

        End Try
    End Sub

End Class
