' Shows a grid of salary structures that the user can filter by employee code, employee name,
' department and company, and opens add, edit, import, export and delete actions from it. On load
' the company dropdown gets an "All" entry with Id 0 followed by the fetched companies, and the
' department list is filled. The filters are then reset to defaults, and only after that does the
' load handler set InitialgridCallFlag so PopulateDatagrid queries. PopulateDatagrid rebuilds the
' filter text with GenerateFilterExpression and passes it, with the user's company list, to the
' library, which fills the shared DataView. After any dialog reports IsDirty, the grid is
' requeried and the row with Main.LastAddedId is reselected.
Imports eTimeTrackLiteLibrary.Manage

Public Class frmSalaryStructure
    ''' <summary>
    ''' Filled by the library on each refresh and bound as the grid's data source.
    ''' </summary>
    Dim objdataview As New DataView
    
    ''' <summary>
    ''' Replaced with a fresh instance before each library call, so a non-empty Message reflects
    ''' only that call.
    ''' </summary>
    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    
    Dim FilterExpression As String = ""
    ''' <summary>
    ''' Stays False until the load handler has filled both lists and applied the defaults; while it
    ''' is False, PopulateDatagrid does nothing.
    ''' </summary>
    Dim InitialgridCallFlag As Boolean = False

    'Form Load 
    Private Sub frmSalaryStructure_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Columns come from the designer, so only those columns are shown.
        Dg_SalaryStructure.AutoGenerateColumns = False
        LoadCompany()
        LoadDepartment()
        ' Depends on both lists already being bound, because it selects every listed department
        ' and picks company value 0.
        loadDefaults()
        InitialgridCallFlag = True
        PopulateDatagrid() 
    End Sub

    'Populating Datagrid
    Private Sub PopulateDatagrid()

        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        If InitialgridCallFlag Then
            FilterExpression = GenerateFilterExpression()
            SalaryStructureManagement.GetSalaryStructureListwithFilterExpression(objdataview, FilterExpression, _
                                                                      Main.objLoginUser.CompanyIdList, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Dg_SalaryStructure.DataSource = objdataview
                ' Edit and delete both read SelectedRows(0), so they are disabled when the view
                ' holds no rows.
                lbl_TotalRecords.Text = "Total Records :  " + CStr(objdataview.Count)

                If objdataview.Count = 0 Then
                    btn_Edit.Enabled = False
                    btn_Delete.Enabled = False
                Else
                    btn_Edit.Enabled = True
                    btn_Delete.Enabled = True
                End If
            End If
        End If
    End Sub

    'Filter Expression
    Public Function GenerateFilterExpression() As String
        ' Built as a chain of fragments that each end in "and ", closed by "EmployeeId >0" so the
        ' text never ends in a dangling "and". For example, a non-exact code E'1 with company 3
        ' gives " EmployeeCode Like '%E''1%' and  CompanyId=3 and   EmployeeId >0 ".
        FilterExpression = ""

        'Employee Code

        If chk_IsEmpExact.Checked = False Then
            If Trim(txt_EmployeeCode.Text) <> "" Then
                ' Single quotes are doubled so a typed apostrophe stays inside the quoted literal.
                FilterExpression = FilterExpression + " EmployeeCode Like '%" & Trim(txt_EmployeeCode.Text).Replace("'", "''") & "%' and "
            End If
        Else
            If Trim(txt_EmployeeCode.Text) <> "" Then
                FilterExpression = FilterExpression + " EmployeeCode = '" & Trim(txt_EmployeeCode.Text).Replace("'", "''") & "' and "
            End If
        End If


        If Trim(txt_EmployeeName.Text) <> "" Then
            FilterExpression = FilterExpression + " EmployeeName Like '%" & Trim(txt_EmployeeName.Text).Replace("'", "''") & "%' and "
        End If

        'Department Filter 
        Dim i As Integer
        If lst_Department.SelectedItems.Count <> 0 Then
            Dim StrDept As String = ""
            While lst_Department.SelectedItems.Count > i
                ' Each selected item is a RecordList whose Id is appended with a trailing comma.
                StrDept = StrDept + "" + CStr(DirectCast(lst_Department.SelectedItems().Item(i), eTimeTrackLiteLibrary.Data.Common.RecordList).Id) + ","
                i += 1
            End While
            ' Drops the last comma, so Ids 2 and 5 give "2,5". This runs only when something is
            ' selected, so the string is never empty here.
            StrDept = StrDept.Substring(0, StrDept.Length - 1)

            FilterExpression = FilterExpression + " DepartmentId In(" + StrDept + ") and "
        End If

        'Company Filter
        If drp_Company.SelectedValue <> 0 Then
            ' Value 0 is the "All" entry, which adds no company condition.
            FilterExpression = FilterExpression + " CompanyId=" & drp_Company.SelectedValue & " and "
        End If

        FilterExpression = FilterExpression + "  EmployeeId >0 "

        GenerateFilterExpression = FilterExpression
    End Function

    'Loading Company
    Private Sub LoadCompany()

        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim clist As New ArrayList
        Dim objr As New eTimeTrackLiteLibrary.Data.Common.RecordList

        ' Listed first with Id 0, which is the value that loadDefaults selects and that the filter
        ' treats as no company filter.
        objr.Id = 0
        objr.Name = "All"

        clist.Add(objr)

        ' The list already holds the "All" entry when it is passed in. The user's AccessInvisible
        ' setting and company list are also passed to the call.
        eTimeTrackLiteLibrary.Manage.CompanyManagement.GetCompanyNamesList(clist, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf clist.Count > 0 Then
            drp_Company.DataSource = clist
            drp_Company.ValueMember = "Id"
            drp_Company.DisplayMember = "Name"
        End If
    End Sub

    'Load department
    Private Sub LoadDepartment()

        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim dlist As New ArrayList
        eTimeTrackLiteLibrary.Manage.DepartmentManagement.GetDepartmentNamesList(dlist, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf dlist.Count > 0 Then
            lst_Department.DataSource = dlist
            lst_Department.ValueMember = "Id"
            lst_Department.DisplayMember = "Name"
        End If
    End Sub

    Public Sub loadDefaults()
        Dim counter As Integer = 0

        ' Selects every department, so the default filter lists every department Id.
        While lst_Department.Items.Count > counter
            lst_Department.SetSelected(counter, True)
            counter += 1
        End While

        ' Selects the "All" entry added in LoadCompany.
        drp_Company.SelectedValue = 0

        txt_EmployeeName.Text = ""

        txt_EmployeeCode.Text = ""

    End Sub

    'Filter Click
    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click
        PopulateDatagrid()
    End Sub
    'Reset Click
    Private Sub btn_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_reset.Click
        ' Clears the filters back to their defaults before requerying.
        loadDefaults()
        PopulateDatagrid()
    End Sub
    'Delete Click
    Private Sub btn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click

        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj

        Dim result As DialogResult

        result = MessageBox.Show("Are You Sure You want to perform delete?", "Delete Salary Structure", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If (result = DialogResult.Yes) Then

            ' The first selected row supplies the Id. The grid is refreshed only if the delete
            ' returns no error.
            Dim SalaryStructureId As Integer = CInt(Dg_SalaryStructure.SelectedRows(0).Cells("Id").Value)

            SalaryStructureManagement.DeleteSalaryStructure(SalaryStructureId, objError)

            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Salary Structure Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                PopulateDatagrid()
            End If

        End If

    End Sub
    'Edit Click
    Private Sub btn_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Edit.Click

        Dim frmdlg As New frmEmployeeSalaryStructure
        ' Passes the selected row's structure Id, employee and display label to the editor. After
        ' ShowDialog, its IsDirty flag decides whether to refresh.
        frmdlg.objSalaryStructure.SalaryStructureId = CInt(Dg_SalaryStructure.SelectedRows(0).Cells("Id").Value)
        frmdlg.objSalaryStructure.EmployeeId = CInt(Dg_SalaryStructure.SelectedRows(0).Cells("EmployeeId").Value)
        frmdlg.lbl_EmployeeName.Text = CStr(Dg_SalaryStructure.SelectedRows(0).Cells("EmployeeCode").Value) + ":" + CStr(Dg_SalaryStructure.SelectedRows(0).Cells("EmployeeName").Value)

        frmdlg.ShowDialog()

        If frmdlg.IsDirty = True Then
            PopulateDatagrid()
            ' Reselects the row whose Id is in Main.LastAddedId once the grid has been rebound.
            eTimeTrackLiteLibrary.Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_SalaryStructure, Main.LastAddedId)
            Dg_SalaryStructure.Select()
        End If
    End Sub
    'Add Click
    Private Sub btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click

        ' Adding takes two dialogs: first an employee is picked, and only if that dialog reports
        ' IsDirty does the structure editor open.
        Dim frmdlg As New frmEmployeesList
        frmdlg.Owner = Me
        frmdlg.ShowDialog()

        If frmdlg.IsDirty Then

            Dim frmdlgSalaryStructure As New frmEmployeeSalaryStructure
            ' The Id is set to 0 here, while Edit passes the selected row's Id.
            frmdlgSalaryStructure.objSalaryStructure.SalaryStructureId = 0
            frmdlgSalaryStructure.objSalaryStructure.EmployeeId = frmdlg.objemployyee.EmployeeId
            frmdlgSalaryStructure.lbl_EmployeeName.Text = frmdlg.objemployyee.EmployeeCode + ":" + frmdlg.objemployyee.EmployeeName
            frmdlgSalaryStructure.Owner = Me

            frmdlgSalaryStructure.ShowDialog()


            If frmdlgSalaryStructure.IsDirty Then
                PopulateDatagrid()
                eTimeTrackLiteLibrary.Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_SalaryStructure, Main.LastAddedId)
                Dg_SalaryStructure.Select()
            End If
        End If
    End Sub

    'Import Click
    Private Sub btn_Import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Import.Click
        Dim frmdlg As New frmImportSalaryStructure
        frmdlg.Owner = Me
        frmdlg.ShowDialog()
        ' Same refresh and reselect sequence as Add and Edit after an import changes data.
        If frmdlg.IsDirty Then
            PopulateDatagrid()
            eTimeTrackLiteLibrary.Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_SalaryStructure, Main.LastAddedId)
            Dg_SalaryStructure.Select()
        End If
    End Sub
    'Export Click
    Private Sub btn_export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_export.Click

        ' No IsDirty check follows, so exporting never refreshes the grid.
        Dim frmdlg As New frmExportSalaryStructure
        frmdlg.Owner = Me
        frmdlg.ShowDialog()

    End Sub
End Class
