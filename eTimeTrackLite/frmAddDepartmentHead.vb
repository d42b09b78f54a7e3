Imports eTimeTrackLiteLibrary.Data
Imports eTimeTrackLiteLibrary.Data.Common

Public Class frmAddDepartmentHead

#Region "declarations"
    'error object of the form
    Dim objError As ErrorObj = New ErrorObj
    Public IsDirty As Boolean = False
    'FilterExpression is used for fileterExpersion and orderby expression use in select GetProducts method of manager package
    Dim FilterExpression As String = ""
    'It is used for when user is click on 1st time on that time it is call it will die when we not set that value its make call for it it call then make it flase
    Dim InitialgridCallFlag As Boolean = False
    'set total selected Count
    Dim TotalSelectedEmployee As Integer = 0
    'Ascending and descending 
    Dim AscDssc As String = " Asc"
    ''' <summary>
    ''' Callers may fill this with employee Ids beforehand so those rows start ticked. After Add it
    ''' holds the Ids that were ticked.
    ''' </summary>
    Public EmployeeList As ArrayList = New ArrayList
    Public Direction As String = ""
    Public DepartmentId As Integer = 0
#End Region

#Region "EventsCalls"
    'this is used to load the filters and bind the employees in a data grid using LoadEmployee() method
    Private Sub frmAddDepartmentHead_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the designer columns are shown. The grid looks up Id and Check by these column
        ' names.
        dg_EmployeeList.AutoGenerateColumns = False
        lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee

        LoadCompany()
        LoadCategory()
        LoadDepartment()
        LoadEmployementType()

        LoadDesignation()
        LoadStatus()
        ' set true and load employee in grid
        InitialgridCallFlag = True
        ' This is the first real load, after all combos hold their "All" entries.
        LoadEmployee()
        If EmployeeList.Count > 0 Then
            ' Rows are matched one by one. When every row matched, ticking Chk_selectAll lets its
            ' handler tick every row and set the count.
            For i As Integer = 0 To dg_EmployeeList.Rows.Count - 1 Step 1
                ' ArrayList.Contains compares with Equals, so the preset entries must have the
                ' same type as the Id cell value, or nothing will match.
                If EmployeeList.Contains(dg_EmployeeList.Rows(i).Cells("Id").Value) Then
                    dg_EmployeeList.Rows(i).Cells("Check").Value = 1
                    TotalSelectedEmployee = TotalSelectedEmployee + 1
                End If
            Next
            If TotalSelectedEmployee > 0 AndAlso TotalSelectedEmployee = dg_EmployeeList.Rows.Count Then
                Chk_selectAll.Checked = True
            End If
            lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee
        End If


    End Sub

    Private Sub btn_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_add.Click
        Dim objError As New ErrorObj
        Dim Index As Integer = 0

        ' The result is rebuilt from the rows in the grid at this moment. Ticks on rows removed by
        ' a later filter are not kept.
        EmployeeList = New ArrayList

        While dg_EmployeeList.Rows.Count() <> Index
            If dg_EmployeeList.Rows(Index).Cells("Check").Value = 1 Then
                EmployeeList.Add(dg_EmployeeList.Rows(Index).Cells("Id").Value)
            End If
            Index = Index + 1
        End While
        ' With nothing ticked the dialog stays open and EmployeeList is left empty.
        If EmployeeList.Count = 0 Then 'validation of all the compulsory fields
            MessageBox.Show("Please Select Atleast One Employee", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            ' Callers read EmployeeList after an OK result. IsDirty becomes True only on this
            ' path.
            Me.DialogResult = DialogResult.OK
            IsDirty = True
            Me.Close()
        End If
        
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    'Selecting and unselecting datagrid row foer all  Employees using checkbox
    Private Sub Chk_selectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_selectAll.CheckedChanged
        If Chk_selectAll.Checked Then
            Dim gridindex As Integer = 0
            While dg_EmployeeList.Rows.Count() <> gridindex
                dg_EmployeeList.Rows(gridindex).Cells("Check").Value = 1
                gridindex = gridindex + 1
            End While
            ' The count is set outright rather than added to, so earlier single ticks are not
            ' counted twice.
            TotalSelectedEmployee = dg_EmployeeList.Rows.Count
            
            lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee
        Else
            Dim gridindex As Integer = 0
            While dg_EmployeeList.Rows.Count() <> gridindex
                dg_EmployeeList.Rows(gridindex).Cells("Check").Value = 0
                gridindex = gridindex + 1
            End While
            TotalSelectedEmployee = 0
            lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee
        End If
    End Sub
    'Selecting and unselecting datagrid row foe  Employee using  datagrid check box
    'increment and decrement total selected employee wiht check box
    Private Sub dg_EmployeeList_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg_EmployeeList.CellClick
        Try
            ' A header click arrives with RowIndex -1. Rows(-1) then throws, and the empty Catch
            ' absorbs it.
            If e.ColumnIndex = dg_EmployeeList.Columns("Check").Index Then
                ' Check is read-only, so the tick is toggled here instead of by the grid. An
                ' untouched cell holds Nothing, which compares equal to 0, so the first click
                ' ticks it.
                If dg_EmployeeList.Rows(e.RowIndex).Cells("Check").Value = 0 Then
                    dg_EmployeeList.Rows(e.RowIndex).Cells("Check").Value = 1
                    TotalSelectedEmployee = TotalSelectedEmployee + 1
                    lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee
                Else
                    dg_EmployeeList.Rows(e.RowIndex).Cells("Check").Value = 0
                    TotalSelectedEmployee = TotalSelectedEmployee - 1
                    lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click
        LoadEmployee()
    End Sub

    Private Sub btn_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_reset.Click
        ' Setting SelectedValue raises SelectedIndexChanged, and each of those reloads the grid
        ' before this final reload.
        loadDefaults()
        LoadEmployee()
    End Sub

    Private Sub drp_Company_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Company.SelectedIndexChanged
        LoadEmployee()
    End Sub

    Private Sub drp_designation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_designation.SelectedIndexChanged
        LoadEmployee()
    End Sub

    Private Sub drp_EmployementTyp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_EmployementType.SelectedIndexChanged
        LoadEmployee()
    End Sub

    Private Sub drp_status_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_status.SelectedIndexChanged
        LoadEmployee()
    End Sub

    Private Sub drp_category_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_category.SelectedIndexChanged

        LoadEmployee()

    End Sub

    Private Sub drp_Department_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Department.SelectedIndexChanged
        LoadEmployee()

    End Sub
#End Region

#Region "user defined method"

    'Generating Filter Condition through given values form frontend and add in filterExpression 
    'We can directly give value in and = and 1 cases but 
    'For identifying whether a value is numeric or datetime or string we are adding single quotes as if we add in the same case like for company  then 
    'at back end it give mistmatched
    ' we are adding like so that perfect expression builds


    Private Function GenerateFilterExpression() As String
        ' Every clause ends with "and", and the closing EmployeeId >0 keeps the expression valid.
        ' Single quotes in typed text are doubled. Code "A1" with company 3 gives " EmployeeCode
        ' Like '%A1%' and  CompanyId=3 and  EmployeeId >0 ".
        If Not Trim(txt_EmployeeCode.Text) = "" Then
            FilterExpression = FilterExpression & " EmployeeCode Like '%" & Replace(txt_EmployeeCode.Text, "'", "''") & "%' and "
        End If

        If Not Trim(txt_EmployeeName.Text) = "" Then
            FilterExpression = FilterExpression & " EmployeeName Like '%" & Replace(txt_EmployeeName.Text, "'", "''") & "%' and "
        End If

        ' The "All" entry of each RecordList combo has Id 0, so 0 means no filter.
        If drp_Company.SelectedValue <> 0 Then
            FilterExpression = FilterExpression & " CompanyId=" & drp_Company.SelectedValue & " and "
        End If

        If drp_category.SelectedValue <> 0 Then
            ' Category is matched by its short name as displayed, not by Id.
            FilterExpression = FilterExpression & "  CategorySName= '" & Replace(drp_category.Text.ToString, "'", "''") & "' and "

        End If

        If drp_Department.SelectedValue <> 0 Then
            FilterExpression = FilterExpression & "  DepartmentId= " & drp_Department.SelectedValue.ToString & " and "

        End If

        ' "All" here must match the first item put in by LoadStatus.
        If drp_status.SelectedItem <> "All" Then
            FilterExpression = FilterExpression & " EmployeesStatus = '" + drp_status.SelectedItem + "'And "
           
        End If
        If drp_designation.Text <> "All" Then
            FilterExpression = FilterExpression & " Designation = '" + Replace(drp_designation.Text, "'", "''") + "'And "
        End If

        If drp_EmployementType.SelectedItem <> "All" Then
            FilterExpression = FilterExpression & " EmployementType = '" + Replace(CStr(drp_EmployementType.SelectedItem), "'", "''") + "'And "
        End If


        'end the expression with a condition that is always true so the trailing and stays valid
        FilterExpression = FilterExpression & " EmployeeId >0 "
        Return FilterExpression
    End Function

    ' reset all filters to default values
    Public Sub loadDefaults()

        txt_EmployeeCode.Text = ""
        txt_EmployeeName.Text = ""
        ' Value 0 selects the "All" record added first in each list.
        drp_category.SelectedValue = 0
        drp_Company.SelectedValue = 0
        drp_Department.SelectedValue = 0
        drp_status.SelectedItem = "All"
        drp_designation.SelectedItem = "All"
        drp_EmployementType.SelectedItem = "All"
    End Sub

    Private Sub LoadEmployementType()
        Dim objError As New ErrorObj
        Dim oList As New ArrayList
        oList.Add("All")

        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeementTypeFromEmployee(oList, objError)
        If Not objError.Message = "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            drp_EmployementType.DataSource = oList

        End If
    End Sub

    Private Sub LoadDesignation()
        Dim objError As New ErrorObj
        Dim oList As New ArrayList
        oList.Add("All")

        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetDesignationFromEmployee(oList, objError)
        If Not objError.Message = "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            drp_designation.DataSource = oList
        End If
    End Sub

    Private Sub LoadCompany()
        Dim objError As New ErrorObj
        Dim oList As New ArrayList
        Dim rec As New RecordList
        rec.Id = 0
        rec.Name = "All"
        oList.Add(rec)

        ' The company list follows the logged-in user's company access.
        eTimeTrackLiteLibrary.Manage.CompanyManagement.GetCompanyNamesList(oList, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)
        If Not objError.Message = "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf oList.Count > 0 Then
            drp_Company.DataSource = oList
            drp_Company.ValueMember = "Id"
            drp_Company.DisplayMember = "Name"
        Else
            Exit Sub

        End If

    End Sub

    Private Sub LoadCategory()
        Dim objError As New ErrorObj
        Dim oList As New ArrayList
        Dim rec As New RecordList
        rec.Id = 0
        rec.Name = "All"
        oList.Add(rec)

        eTimeTrackLiteLibrary.Manage.CategoryManagement.GetCategoryNamesList(oList, objError)
        If Not objError.Message = "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf oList.Count > 0 Then
            drp_category.DataSource = oList
            drp_category.ValueMember = "Id"
            drp_category.DisplayMember = "Name"
        Else
            Exit Sub
        End If

    End Sub

    Private Sub LoadDepartment()
        Dim objError As New ErrorObj
        Dim oList As New ArrayList
        Dim rec As New RecordList
        rec.Id = 0
        rec.Name = "All"
        oList.Add(rec)

        eTimeTrackLiteLibrary.Manage.DepartmentManagement.GetDepartmentNamesList(oList, objError)
        If Not objError.Message = "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf oList.Count > 0 Then
            drp_Department.DataSource = oList
            drp_Department.ValueMember = "Id"
            drp_Department.DisplayMember = "Name"
        Else
            Exit Sub
        End If
    End Sub

    Private Sub LoadStatus()

        Dim oError As New ErrorObj
        Dim items As String() = {"All", "Working", "Resigned"}
        drp_status.DataSource = items
    End Sub

    Public Sub LoadEmployee()
        Dim objError As New ErrorObj
        ' LoadEmployee does nothing until the form has filled every filter list. Setting
        ' DataSource on each combo during Load raises SelectedIndexChanged, and without this guard
        ' each of those events would query with half-built filters.
        If InitialgridCallFlag = True Then
            Dim oDt As New DataView
            Chk_selectAll.Checked = False
            TotalSelectedEmployee = 0
            lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee

            'in filterExpression store the values that u create through all filters
            FilterExpression = ""
            FilterExpression = GenerateFilterExpression()

            ' AscDssc is passed as the sort direction for the query.
            eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeeDetailsWithFilterExperession(oDt, Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, FilterExpression, objError, AscDssc)

            If Not objError.Message = "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                dg_EmployeeList.DataSource = oDt
                lbl_TotalRecords.Text = "Total Employee: " & oDt.Count
            End If
        End If
    End Sub
    ' Ascending and descending order by employeecode 
    Private Sub Dg_Employee_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dg_EmployeeList.ColumnHeaderMouseClick
        If dg_EmployeeList.Columns(e.ColumnIndex).Name = "EmployeeCode" Then
            ' The direction flips first, then the list is reloaded with the new direction.
            If AscDssc.Trim().ToUpper() = "ASC" Then
                AscDssc = " DESC"
            Else
                AscDssc = " ASC"
            End If
            LoadEmployee()
        End If
    End Sub
#End Region
End Class
