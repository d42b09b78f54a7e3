Imports System.ComponentModel
Public Class frmEmployees

    Private objdataview As New DataView
    Private EmployeeList As New ArrayList
    Private EmployeeCodeList As New ArrayList
    Private RowSelect As New ArrayList
    Private objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    Private FilterExpression As String = ""
    ''' <summary>
    ''' Stays False until every filter list is loaded. Binding each drop-down fires its
    ''' SelectedIndexChanged handler, which calls PopulateDatagrid, and this flag keeps those early
    ''' calls from querying with half-built filters.
    ''' </summary>
    Private InitialgridCallFlag As Boolean = False
    Private FilterExpressionForFilter As String
    Private FilterFlag As Boolean = False
    ''' <summary>
    ''' The header-click toggle compares against " ASC" ignoring case, so the first click turns
    ''' this initial " Asc" into " DESC".
    ''' </summary>
    Private AscDssc As String = " Asc"
    Private Sub frmEmployee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dg_Employee.AutoGenerateColumns = False
        LoadCompany()
        LoadCategory()
        ' Departments must be loaded before loadDefaults, because loadDefaults selects every item
        ' that is already in the list.
        LoadDepartment()
        LoadDesignation()
        LoadStatus()
        LoadEmployementType()
        LoadLocation()
        loadDefaults()
        ' Set before the flag is raised, so this change does not trigger a query; the grid first
        ' opens showing only "Working" employees.
        drp_status.SelectedItem = "Working"
        InitialgridCallFlag = True
        Me.PopulateDatagrid()
        '---If the User have Permission to Add,Edit or Delete only then enabled or disabled that menu Item
        If Not (Main.objLoginUser.PermissionNameList.Contains("AddEmployees")) Then
            Me.btn_Add.Enabled = False
        End If
        If Not (Main.objLoginUser.PermissionNameList.Contains("EditEmployees")) Then
            Me.btn_Edit.Enabled = False
            Me.ContextMenuStrip1.Enabled = False
        End If
        If Not (Main.objLoginUser.PermissionNameList.Contains("DeleteEmployees")) Then
            Me.btn_Delete.Enabled = False
        End If
    End Sub
    Private Sub btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        Dim objfrmEmployeeDetails As New frmEmployeeDetails
        Dim objEmployee As New eTimeTrackLiteLibrary.Data.Master.Employee()
        ' The detail form receives id 0 here. Listed rows always have ids above 0 because of the
        ' closing filter term.
        objEmployee.EmployeeId = 0
        objfrmEmployeeDetails.objEmployee = objEmployee
        '----Show as Modal Dialog
        objfrmEmployeeDetails.ShowDialog()

        '---If Record Added successfully then Refresh the Grid and select the Added Record
        If objfrmEmployeeDetails.IsDirty Then
            Me.PopulateDatagrid()
            ' Selects the row whose id matches Main.LastAddedId and scrolls it to the top.
            eTimeTrackLiteLibrary.Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_Employee, Main.LastAddedId)
            If (Dg_Employee.SelectedRows.Count > 0) Then Dg_Employee.FirstDisplayedScrollingRowIndex = Dg_Employee.SelectedRows(0).Index
        End If

    End Sub
    Private Sub btn_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Edit.Click
        GetSelectedEmployee()
        ' Edit needs exactly one row. With full-row selection, SelectedCells(0) then lies in that
        ' row.
        If EmployeeList.Count <> 1 Then
            MessageBox.Show("Please select single Employee.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim objfrmEmployeeDetails As New frmEmployeeDetails
            Dim objEmployee As New eTimeTrackLiteLibrary.Data.Master.Employee()
            objEmployee.EmployeeId = Dg_Employee.Rows(Dg_Employee.SelectedCells(0).RowIndex).Cells("Id").Value
            objfrmEmployeeDetails.objEmployee = objEmployee
            '----Show as Modal Dialog
            objfrmEmployeeDetails.ShowDialog()

            '---If Record Edited successfully then Refresh the Grid and select the Edited Record
            If objfrmEmployeeDetails.IsDirty Then
                Me.PopulateDatagrid()
                eTimeTrackLiteLibrary.Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_Employee, Main.LastAddedId)
                If (Dg_Employee.SelectedRows.Count > 0) Then Dg_Employee.FirstDisplayedScrollingRowIndex = Dg_Employee.SelectedRows(0).Index
            End If
        End If
    End Sub
    Private Sub btn_Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        Dim objAuditLog As New eTimeTrackLiteLibrary.Data.Master.AuditLogs              '----Audit Log Object
        objAuditLog.AuditLogType = "AdminAuditLogs"                                     '----Define the Audit Log Type
        GetSelectedEmployee()                                                           '----Get Selected Employee
        If EmployeeList.Count <= 0 Then                                                 '----Check if Employee Selected or not
            MessageBox.Show("Please select at least one Employee.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Else
            '----Confirmation of Record Delete
            If (MessageBox.Show("Are You Sure You want to perform delete?", "Delete Employee", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
                '----Loop to Delete Selected Employee one By one
                Dim i As Int32 = 0
                Dim Errormsg As String = ""
                Dim DepartmentNames As String = ""
                Dim DelEmployeeList As ArrayList = EmployeeList
                Dim DelEmployeeCodeList As ArrayList = EmployeeCodeList
                For i = 0 To DelEmployeeList.Count - 1
                    ' A fresh error object for each employee, so one failure is not carried into
                    ' the next check.
                    objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
                    ' EmployeeList and EmployeeCodeList were filled in step, so index i pairs each
                    ' id with its code for the audit text.
                    Dim EmpId As Integer = DelEmployeeList.Item(i)
                    Dim EmpCode As String = DelEmployeeCodeList.Item(i)
                    Dim LastModifiedBy As String = Main.objLoginUser.Login                          '----Get the Last Modified By
                    eTimeTrackLiteLibrary.Manage.EmployeeManagement.DeleteEmployeeById(EmpId, LastModifiedBy, objError)             '----Method to delete Employee of given Employee Id
                    If objError.Message <> "" Then                      '----Check Error Object is empty or not
                        objAuditLog.UserName = Main.objLoginUser.Login
                        objAuditLog.OperationType = "Delete" & " " & "Employee " & EmpCode
                        objAuditLog.Description = "Failure."
                        ' Every employee gets exactly one audit entry, marked Success or Failure.
                        ' The audit object is reused, and GenerateAuditLog restamps the time and
                        ' IP before each write.
                        GenerateAuditLog(objAuditLog)
                        eTimeTrackLiteLibrary.Manage.AuditLogManagement.AddAuditLogDetails(objAuditLog)
                        ' Only the last failure message is kept and shown.
                        Errormsg = objError.Message
                    Else
                        objAuditLog.UserName = Main.objLoginUser.Login
                        objAuditLog.OperationType = "Delete" & " " & "Employee " & EmpCode
                        objAuditLog.Description = "Success."
                        GenerateAuditLog(objAuditLog)
                        eTimeTrackLiteLibrary.Manage.AuditLogManagement.AddAuditLogDetails(objAuditLog)
                    End If
                    ' Lets the window repaint between deletions of a long selection.
                    Application.DoEvents()
                Next
                ' The grid is refreshed only when no deletion failed. After a failure it still
                ' shows the rows that were already deleted.
                If Errormsg <> "" Then  '----Check the Error Occured during the Delete record
                    MessageBox.Show(Errormsg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Employees Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.PopulateDatagrid()       '----Refresh the Grid after Deleting of Record 
                End If
            End If
        End If
    End Sub

    Private Sub UpdateDepartmentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateDepartmentToolStripMenuItem.Click
        GetSelectedEmployee()
        Dim objfrmEmpDetailsUpdate As New FrmUpdateEmployeeDetails     '----Make Object of Update Forum
        ' Owner makes this form the parent of the update dialog.
        objfrmEmpDetailsUpdate.Owner = Me                           '----Disable the Parent Form when Update Form is Open
        objfrmEmpDetailsUpdate.UpdateName = "Department"     '----Set the Name of the Field which is to be Update
        ' The update dialog works on the ids captured just above, so a selection made while it is
        ' open has no effect.
        objfrmEmpDetailsUpdate.EmployeeList = EmployeeList           '----Data are set to update
        objfrmEmpDetailsUpdate.ShowDialog()               '----Show the Form as Dialog
        If objfrmEmpDetailsUpdate.IsDirty Then            '----Check the Update Operation was performed or not
            ' Only a dialog that reports IsDirty causes a refresh and reselection. Cancelling
            ' leaves the grid as it was.
            Me.PopulateDatagrid()                           '----Refresh the Grid after Updating Value of any one Record 
            SetSelectedEmployee()
        End If
    End Sub
    Private Sub UpdateCategoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateCategoryToolStripMenuItem.Click
        GetSelectedEmployee()
        Dim objfrmEmpDetailsUpdate As New FrmUpdateEmployeeDetails     '----Make Object of Update Forum
        objfrmEmpDetailsUpdate.Owner = Me                           '----Disable the Parent Form when Update Form is Open
        objfrmEmpDetailsUpdate.UpdateName = "Category"     '----Set the Name of the Field which is to be Update
        objfrmEmpDetailsUpdate.EmployeeList = EmployeeList           '----Data are set to update
        objfrmEmpDetailsUpdate.ShowDialog()               '----Show the Form as Dialog
        If objfrmEmpDetailsUpdate.IsDirty Then            '----Check the Update Operation was performed or not
            Me.PopulateDatagrid()                           '----Refresh the Grid after Updating Value of any one Record 
            SetSelectedEmployee()
        End If
    End Sub
    Private Sub UpdateCompanyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateCompanyToolStripMenuItem.Click
        GetSelectedEmployee()
        Dim objfrmEmpDetailsUpdate As New FrmUpdateEmployeeDetails     '----Make Object of Update Forum
        objfrmEmpDetailsUpdate.Owner = Me                           '----Disable the Parent Form when Update Form is Open
        objfrmEmpDetailsUpdate.UpdateName = "Company"     '----Set the Name of the Field which is to be Update
        objfrmEmpDetailsUpdate.EmployeeList = EmployeeList           '----Data are set to update
        objfrmEmpDetailsUpdate.ShowDialog()               '----Show the Form as Dialog
        If objfrmEmpDetailsUpdate.IsDirty Then            '----Check the Update Operation was performed or not
            Me.PopulateDatagrid()                           '----Refresh the Grid after Updating Value of any one Record 
            SetSelectedEmployee()
        End If
    End Sub
    Private Sub UpdateStatusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateStatusToolStripMenuItem.Click
        GetSelectedEmployee()
        Dim objfrmEmpDetailsUpdate As New FrmUpdateEmployeeDetails     '----Make Object of Update Forum
        objfrmEmpDetailsUpdate.Owner = Me                           '----Disable the Parent Form when Update Form is Open
        objfrmEmpDetailsUpdate.UpdateName = "Status"     '----Set the Name of the Field which is to be Update
        objfrmEmpDetailsUpdate.EmployeeList = EmployeeList           '----Data are set to update
        objfrmEmpDetailsUpdate.ShowDialog()               '----Show the Form as Dialog
        If objfrmEmpDetailsUpdate.IsDirty Then            '----Check the Update Operation was performed or not
            Me.PopulateDatagrid()                           '----Refresh the Grid after Updating Value of any one Record 
            SetSelectedEmployee()
        End If
    End Sub
    Private Sub UpdateDesignationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateDesignationToolStripMenuItem.Click
        GetSelectedEmployee()
        Dim objfrmEmpDetailsUpdate As New FrmUpdateEmployeeDetails     '----Make Object of Update Forum
        objfrmEmpDetailsUpdate.Owner = Me                           '----Disable the Parent Form when Update Form is Open
        objfrmEmpDetailsUpdate.UpdateName = "Designation"     '----Set the Name of the Field which is to be Update
        objfrmEmpDetailsUpdate.EmployeeList = EmployeeList           '----Data are set to update
        objfrmEmpDetailsUpdate.ShowDialog()               '----Show the Form as Dialog
        If objfrmEmpDetailsUpdate.IsDirty Then            '----Check the Update Operation was performed or not
            Me.PopulateDatagrid()                           '----Refresh the Grid after Updating Value of any one Record 
            SetSelectedEmployee()
        End If
    End Sub
    Private Sub UpdateEmploymentTypeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateEmploymentTypeToolStripMenuItem.Click
        GetSelectedEmployee()
        Dim objfrmEmpDetailsUpdate As New FrmUpdateEmployeeDetails     '----Make Object of Update Forum
        objfrmEmpDetailsUpdate.Owner = Me                           '----Disable the Parent Form when Update Form is Open
        objfrmEmpDetailsUpdate.UpdateName = "EmployementType"     '----Set the Name of the Field which is to be Update
        objfrmEmpDetailsUpdate.EmployeeList = EmployeeList           '----Data are set to update
        objfrmEmpDetailsUpdate.ShowDialog()               '----Show the Form as Dialog
        If objfrmEmpDetailsUpdate.IsDirty Then            '----Check the Update Operation was performed or not
            Me.PopulateDatagrid()                           '----Refresh the Grid after Updating Value of any one Record 
            SetSelectedEmployee()
        End If
    End Sub

    ''' <summary>
    ''' Drop-down filters apply as soon as the selection changes. The text and department filters
    ''' need the Filter button.
    ''' </summary>
    Private Sub drp_Company_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Company.SelectedIndexChanged
        Me.PopulateDatagrid()
    End Sub
    Private Sub drp_status_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_status.SelectedIndexChanged
        Me.PopulateDatagrid()
    End Sub
    Private Sub drp_designation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_designation.SelectedIndexChanged
        Me.PopulateDatagrid()
    End Sub
    Private Sub drp_category_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_category.SelectedIndexChanged
        Me.PopulateDatagrid()
    End Sub
    Private Sub drp_EmploymentType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_EmploymentType.SelectedIndexChanged
        Me.PopulateDatagrid()
    End Sub
    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click
        PopulateDatagrid()
    End Sub
    Private Sub btn_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_reset.Click
        loadDefaults()
        PopulateDatagrid()
    End Sub
    Private Sub PopulateDatagrid()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        If InitialgridCallFlag = True Then
            FilterExpression = GenerateFilterExpression()
            eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeeDetailsWithFilterExperession(objdataview, Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, FilterExpression, objError, AscDssc)
            ' On error the grid keeps its previous data source and record count.
            If (objError.Message <> "") Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Dg_Employee.DataSource = objdataview
                lbl_TotalRecords.Text = "Total Records :  " & objdataview.Count
                ' An empty result disables Edit, Delete and the bulk-update menu. Otherwise they
                ' are re-enabled only for the permissions checked at load, so an empty list never
                ' re-enables something the user lacks. Add is not affected here.
                If objdataview.Count = 0 Then
                    btn_Edit.Enabled = False
                    btn_Delete.Enabled = False
                    ContextMenuStrip1.Enabled = False
                Else
                    If (Main.objLoginUser.PermissionNameList.Contains("EditEmployees")) Then
                        btn_Edit.Enabled = True
                        ContextMenuStrip1.Enabled = True
                    End If
                    If (Main.objLoginUser.PermissionNameList.Contains("DeleteEmployees")) Then
                        btn_Delete.Enabled = True
                    End If
                End If
            End If
        End If
    End Sub
    Public Function GenerateFilterExpression() As String

        FilterExpression = ""
        If chk_IsEmpExact.Checked = False Then
            If (Trim(txt_EmployeeCode.Text) <> "") Then
                ' Single quotes are doubled so a quote typed by the user stays inside the string
                ' literal. The partial match uses the untrimmed text, while the exact match below
                ' uses the trimmed text.
                FilterExpression = FilterExpression + " EmployeeCode Like '%" + txt_EmployeeCode.Text.Replace("'", "''") + "%' and "
            End If
        Else
            If (Trim(txt_EmployeeCode.Text) <> "") Then
                FilterExpression = FilterExpression + " EmployeeCode = '" + Trim(txt_EmployeeCode.Text).Replace("'", "''") + "' and "
            End If
        End If
        If (Trim(txt_EmployeeName.Text) <> "") Then
            FilterExpression = FilterExpression + " EmployeeName Like '%" + txt_EmployeeName.Text.Replace("'", "''") + "%' and "
        End If
        Dim i As Integer
        ' With no department selected, no department clause is added. loadDefaults selects every
        ' department, so by default all of them are listed.
        If lst_Department.SelectedItems.Count <> 0 Then
            Dim str As String = ""
            While lst_Department.SelectedItems.Count > i
                str = str & "" & DirectCast(lst_Department.SelectedItems(i), eTimeTrackLiteLibrary.Data.Common.RecordList).Id & ","
                i = i + 1
            End While
            ' Drops the trailing comma. The list is only reached with at least one selection, so
            ' str is never empty here. Example: Ids 3 and 5 give "3,5," and then " DepartmentId
            ' In(3,5) and ".
            str = str.Substring(0, str.Length - 1)
            FilterExpression = FilterExpression + " DepartmentId In(" + str + ") and "
        End If

        ' Id 0 is the "All" entry inserted by LoadCompany, so it adds no company clause.
        If (drp_Company.SelectedValue <> 0) Then
            FilterExpression = FilterExpression + " CompanyId=" & drp_Company.SelectedValue & " and "
        End If
        If (drp_category.SelectedValue <> 0) Then
            ' Category is matched by its displayed name against CategorySName, not by Id. Id 0 is
            ' the "All" entry from LoadCategory.
            FilterExpression = FilterExpression + "  CategorySName= '" + drp_category.Text.ToString.Replace("'", "''") + "' and "
        End If
        If (drp_status.SelectedItem <> "All") Then
            FilterExpression = FilterExpression + " EmployeesStatus = '" + drp_status.SelectedItem + "' And "
        End If

        If (drp_EmploymentType.SelectedItem <> "All") Then
            FilterExpression = FilterExpression + " EmployementType = '" + Replace(CStr(drp_EmploymentType.SelectedItem), "'", "''") + "' And "
        End If
        ' "All" is the first entry added by LoadDesignation and LoadLocation, and it means no
        ' clause.
        If (drp_designation.Text <> "All") Then
            FilterExpression = FilterExpression + " Designation = '" + drp_designation.Text.Replace("'", "''") + "' And "
        End If
        If (drp_Location.Text <> "All") Then
            FilterExpression = FilterExpression + " Location = '" + drp_Location.Text.Replace("'", "''") + "' And "
        End If
        ' Every clause above ends in "and", and this closing term always supplies the right-hand
        ' operand, so the expression is never empty or dangling. Example: code "A1" (not exact)
        ' with status Working gives " EmployeeCode Like '%A1%' and  EmployeesStatus = 'Working'
        ' And   EmployeeId >0 ".
        FilterExpression = FilterExpression + "  EmployeeId >0 "

        Return FilterExpression
    End Function

    Private Sub LoadCompany()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim CompanyNames As New ArrayList
        Dim obRecordList As New eTimeTrackLiteLibrary.Data.Common.RecordList
        obRecordList.Id = 0
        obRecordList.Name = "All"
        ' "All" is inserted before the library appends the companies, so it is item 0 and the
        ' default selection. The count is therefore at least 1 below.
        CompanyNames.Add(obRecordList)
        eTimeTrackLiteLibrary.Manage.CompanyManagement.GetCompanyNamesList(CompanyNames, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)
        If (objError.Message <> "") Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf CompanyNames.Count > 0 Then
            drp_Company.DataSource = CompanyNames
            drp_Company.ValueMember = "Id"
            drp_Company.DisplayMember = "Name"

        End If

    End Sub
    Private Sub LoadCategory()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim CategoryNames As New ArrayList
        Dim obRecordList As New eTimeTrackLiteLibrary.Data.Common.RecordList
        obRecordList.Id = 0
        obRecordList.Name = "All"
        CategoryNames.Add(obRecordList)
        eTimeTrackLiteLibrary.Manage.CategoryManagement.GetCategoryNamesList(CategoryNames, objError)
        If (objError.Message <> "") Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf CategoryNames.Count > 0 Then
            drp_category.DataSource = CategoryNames
            drp_category.ValueMember = "Id"
            drp_category.DisplayMember = "Name"

        End If
    End Sub
    Private Sub LoadDesignation()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim DesignationNames As New ArrayList
        DesignationNames.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetDesignationFromEmployee(DesignationNames, objError)
        If (objError.Message <> "") Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            drp_designation.DataSource = DesignationNames
        End If
    End Sub
    Private Sub LoadLocation()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim LocationNames As New ArrayList
        LocationNames.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetLocationFromEmployee(LocationNames, objError)
        If (objError.Message <> "") Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            drp_Location.DataSource = LocationNames
        End If
    End Sub

    Private Sub LoadEmployementType()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim EmployeeTypeNames As New ArrayList
        EmployeeTypeNames.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeementTypeFromEmployee(EmployeeTypeNames, objError)
        If (objError.Message <> "") Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            drp_EmploymentType.DataSource = EmployeeTypeNames
        End If
    End Sub
    Private Sub LoadDepartment()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim DepartmentNames As New ArrayList
        ' No "All" entry here. With a multi-select list, selecting nothing already means every
        ' department.
        eTimeTrackLiteLibrary.Manage.DepartmentManagement.GetDepartmentNamesList(DepartmentNames, objError)
        If (objError.Message <> "") Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf DepartmentNames.Count > 0 Then
            lst_Department.DataSource = DepartmentNames
            lst_Department.ValueMember = "Id"
            lst_Department.DisplayMember = "Name"
        End If
    End Sub
    Private Sub LoadStatus()
        Dim StatusArray As String()
        ' "All" skips the status clause. The other two values are used verbatim as the
        ' EmployeesStatus literal.
        StatusArray = New String() {"All", "Working", "Resigned"}
        drp_status.DataSource = StatusArray
    End Sub
    ''' <summary>
    ''' Resets only the department selection and the two text boxes. The drop-downs and the
    ''' exact-match check box keep their values.
    ''' </summary>
    Public Sub loadDefaults()
        Dim i As Integer
        While lst_Department.Items.Count > i
            lst_Department.SetSelected(i, True)
            i = i + 1
        End While
        txt_EmployeeName.Text = ""
        txt_EmployeeCode.Text = ""
    End Sub
    ''' <summary>
    ''' The lists are recreated so that nothing from an earlier selection remains. All three are
    ''' filled in the same order, so index i refers to the same row in each.
    ''' </summary>
    Private Sub GetSelectedEmployee()
        EmployeeList = New ArrayList
        EmployeeCodeList = New ArrayList
        RowSelect = New ArrayList
        Dim i As Integer = 0
        While Dg_Employee.SelectedRows.Count <> i
            EmployeeList.Add(Dg_Employee.SelectedRows(i).Cells("Id").Value)
            EmployeeCodeList.Add(Dg_Employee.SelectedRows(i).Cells("EmployeeCode").Value)
            RowSelect.Add(Dg_Employee.SelectedRows(i).Index)
            i = i + 1
        End While
    End Sub
    ''' <summary>
    ''' Reselection is by row position saved before the refresh, not by employee id. If the
    ''' refreshed list changed order or length, other rows end up selected.
    ''' </summary>
    Private Sub SetSelectedEmployee()
        ' Any exception during reselection is ignored, which can leave a partial selection.
        Try
            '-----Remove  the Row selection of already selected Rows in Datagrid                       
            While Dg_Employee.SelectedRows.Count <> 0
                Dg_Employee.Rows(Dg_Employee.SelectedRows(0).Index).Selected = False
            End While
            Dim i As Int32 = 0
            ' Skips saved rows that lie past the end of the refreshed grid.
            While RowSelect.Count <> i
                If RowSelect.Item(i) < Dg_Employee.RowCount Then Dg_Employee.Rows(RowSelect.Item(i)).Selected = True
                i = i + 1
            End While
            If (Dg_Employee.SelectedRows.Count > 0) Then Dg_Employee.FirstDisplayedScrollingRowIndex = Dg_Employee.SelectedRows(0).Index
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Dg_Employee_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Dg_Employee.ColumnHeaderMouseClick
        If Dg_Employee.Columns(e.ColumnIndex).Name = "EmployeeCode" Then
            ' The direction flips before the grid is refreshed, so each click sorts with the
            ' direction it has just chosen.
            If String.Equals(AscDssc, " ASC", StringComparison.OrdinalIgnoreCase) Then
                AscDssc = " DESC"

            Else
                AscDssc = " ASC"
            End If
            Me.PopulateDatagrid()
        End If
    End Sub
    Private Sub drp_Location_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Location.SelectedIndexChanged
        Me.PopulateDatagrid()
    End Sub
    Private Sub UpdateLocationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateLocationToolStripMenuItem.Click
        GetSelectedEmployee()
        Dim objfrmEmpDetailsUpdate As New FrmUpdateEmployeeDetails     '----Make Object of Update Forum
        objfrmEmpDetailsUpdate.Owner = Me                           '----Disable the Parent Form when Update Form is Open
        objfrmEmpDetailsUpdate.UpdateName = "Location"     '----Set the Name of the Field which is to be Update
        objfrmEmpDetailsUpdate.EmployeeList = EmployeeList           '----Data are set to update
        objfrmEmpDetailsUpdate.ShowDialog()               '----Show the Form as Dialog
        If objfrmEmpDetailsUpdate.IsDirty Then            '----Check the Update Operation was performed or not
            Me.PopulateDatagrid()                           '----Refresh the Grid after Updating Value of any one Record 
            SetSelectedEmployee()
        End If
    End Sub
    Private Sub UpdateTeamToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateTeamToolStripMenuItem.Click
        GetSelectedEmployee()
        Dim objfrmEmpDetailsUpdate As New FrmUpdateEmployeeDetails     '----Make Object of Update Forum
        objfrmEmpDetailsUpdate.Owner = Me                           '----Disable the Parent Form when Update Form is Open
        objfrmEmpDetailsUpdate.UpdateName = "Team"     '----Set the Name of the Field which is to be Update
        objfrmEmpDetailsUpdate.EmployeeList = EmployeeList           '----Data are set to update
        objfrmEmpDetailsUpdate.ShowDialog()               '----Show the Form as Dialog
        If objfrmEmpDetailsUpdate.IsDirty Then            '----Check the Update Operation was performed or not
            Me.PopulateDatagrid()                           '----Refresh the Grid after Updating Value of any one Record 
            SetSelectedEmployee()
        End If
    End Sub
    Private Sub UpdateGradeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateGradeToolStripMenuItem.Click
        GetSelectedEmployee()
        Dim objfrmEmpDetailsUpdate As New FrmUpdateEmployeeDetails     '----Make Object of Update Forum
        objfrmEmpDetailsUpdate.Owner = Me                           '----Disable the Parent Form when Update Form is Open
        objfrmEmpDetailsUpdate.UpdateName = "Grade"     '----Set the Name of the Field which is to be Update
        objfrmEmpDetailsUpdate.EmployeeList = EmployeeList           '----Data are set to update
        objfrmEmpDetailsUpdate.ShowDialog()               '----Show the Form as Dialog
        If objfrmEmpDetailsUpdate.IsDirty Then            '----Check the Update Operation was performed or not
            Me.PopulateDatagrid()                           '----Refresh the Grid after Updating Value of any one Record 
            SetSelectedEmployee()
        End If
    End Sub

    Private Sub UpdateHolidayGroupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateHolidayGroupToolStripMenuItem.Click
        GetSelectedEmployee()
        Dim objfrmEmpDetailsUpdate As New FrmUpdateEmployeeDetails     '----Make Object of Update Forum
        objfrmEmpDetailsUpdate.Owner = Me                           '----Disable the Parent Form when Update Form is Open
        objfrmEmpDetailsUpdate.UpdateName = "HolidayGroup"     '----Set the Name of the Field which is to be Update
        objfrmEmpDetailsUpdate.EmployeeList = EmployeeList           '----Data are set to update
        objfrmEmpDetailsUpdate.ShowDialog()               '----Show the Form as Dialog
        If objfrmEmpDetailsUpdate.IsDirty Then            '----Check the Update Operation was performed or not
            Me.PopulateDatagrid()                           '----Refresh the Grid after Updating Value of any one Record 
            SetSelectedEmployee()
        End If
    End Sub
    Private Sub UpdateShiftGroupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateShiftGroupToolStripMenuItem.Click
        GetSelectedEmployee()
        Dim objfrmEmpDetailsUpdate As New FrmUpdateEmployeeDetails     '----Make Object of Update Forum
        objfrmEmpDetailsUpdate.Owner = Me                           '----Disable the Parent Form when Update Form is Open
        objfrmEmpDetailsUpdate.UpdateName = "ShiftGroup"     '----Set the Name of the Field which is to be Update
        objfrmEmpDetailsUpdate.EmployeeList = EmployeeList           '----Data are set to update
        objfrmEmpDetailsUpdate.ShowDialog()               '----Show the Form as Dialog
        If objfrmEmpDetailsUpdate.IsDirty Then            '----Check the Update Operation was performed or not
            Me.PopulateDatagrid()                           '----Refresh the Grid after Updating Value of any one Record 
            SetSelectedEmployee()
        End If
    End Sub
    Private Sub GenerateAuditLog(ByRef objAuditLog As eTimeTrackLiteLibrary.Data.Master.AuditLogs)
        ' Called once per logged operation, so each entry carries the current address and time.
        Dim ipadd As String = eTimeTrackLiteLibrary.Utilities.CommonFunctions.GetIpAddress
        objAuditLog.IPAddress = ipadd
        ' Stored as 24-hour "yyyy-MM-dd HH:mm:ss" text, which sorts in time order as a string.
        objAuditLog.LogDateTime = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")
        objAuditLog.URLDetail = "Employee Form"
    End Sub


End Class
