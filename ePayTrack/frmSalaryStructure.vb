' Lists salary structures filtered by employee code, employee name, departments and company, and
' opens other dialogs to add, edit, import or export them. Load fills the company and department
' lists and applies the default selections. Only then does it set InitialgridCallFlag and run the
' first PopulateDatagrid, so the grid is never queried before the filter controls are filled.
' PopulateDatagrid asks GenerateFilterExpression for a filter string built from those controls. It
' passes that string, with the logged-in user's company list, to the management layer, which fills
' the shared objdataview that the grid is bound to. Each action that can change data calls
' PopulateDatagrid again afterwards.
Imports eTimeTrackLiteLibrary
Public Class frmSalaryStructure
    ''' <summary>
    ''' One DataView instance is refilled on every refresh and stays bound as the grid's DataSource.
    ''' </summary>
    Dim objdataview As New DataView
    ''' <summary>
    ''' Replaced with a new object before each management call, so a message left over from an
    ''' earlier call cannot raise a false error box.
    ''' </summary>
    Dim objError As New Data.Common.ErrorObj
    Private FilterExpression As String = ""
    ''' <summary>
    ''' Stays False until Load has filled and defaulted the filters; PopulateDatagrid does nothing
    ''' while it is False.
    ''' </summary>
    Dim InitialgridCallFlag As Boolean = False

    Private Sub frmSalaryStructure_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dg_SalaryStructure.AutoGenerateColumns = False
        LoadCompany()
        LoadDepartment()
        loadDefaults()
        ' Without this line the PopulateDatagrid call below would return without loading the grid.
        InitialgridCallFlag = True
        PopulateDatagrid()

    End Sub

    Private Sub PopulateDatagrid()
        objError = New Data.Common.ErrorObj
        'wait for the loaddefaults to complete before starting this function
        If InitialgridCallFlag Then

            'Generate filter expression for GetSalaryStructureListwithFilterExpression
            FilterExpression = GenerateFilterExpression()
            Manage.SalaryStructureManagement.GetSalaryStructureListwithFilterExpression(objdataview, FilterExpression, Main.objLoginUser.CompanyIdList, objError)
            ' An empty Message means the call succeeded.
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Dg_SalaryStructure.DataSource = objdataview
                lbl_TotalRecords.Text = "Total Records :  " & objdataview.Count
                ' Edit and Delete both read SelectedRows(0), so they are disabled when the view
                ' has no rows.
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
    ''' <summary>
    ''' Every clause ends in " and ", and the closing "EmployeeId &gt;0" finishes the chain, so the
    ''' string never ends with a dangling and. Example: code A'1, not exact, company 3, no
    ''' departments selected gives " EmployeeCode Like '%A''1%' and  CompanyId=3 and   EmployeeId
    ''' &gt;0 ".
    ''' </summary>
    Public Function GenerateFilterExpression() As String
        FilterExpression = ""
        'Manage Employee Code
        If Not chk_IsEmpExact.Checked Then
            If Trim(txt_EmployeeCode.Text) <> "" Then
                ' Single quotes are doubled so the typed text stays inside the quoted literal; the
                ' leading and trailing % make it a contains match.
                FilterExpression = FilterExpression & " EmployeeCode Like '%" & Trim(txt_EmployeeCode.Text).Replace("'", "''") & "%' and "
            End If
        Else
            ' With the exact box checked, the code must match in full.
            If Trim(txt_EmployeeCode.Text) <> "" Then
                FilterExpression = FilterExpression & " EmployeeCode = '" & Trim(txt_EmployeeCode.Text).Replace("'", "''") & "' and "
            End If
        End If
        'EmployeeName
        If Trim(txt_EmployeeName.Text) <> "" Then
            FilterExpression = FilterExpression & " EmployeeName Like '%" & Trim(txt_EmployeeName.Text).Replace("'", "''") & "%' and "
        End If
        'Manage Department
        If lst_Department.SelectedItems.Count <> 0 Then
            Dim departmentlist As String = ""
            For i As Integer = 0 To lst_Department.SelectedItems.Count - 1
                ' Builds a comma list of the selected department ids, for example "2,5,9,".
                departmentlist = departmentlist & "" & DirectCast(lst_Department.SelectedItems(i), Data.Common.RecordList).Id & ","
            Next i
            ' Drops the trailing comma; the list is never empty here because at least one
            ' department is selected.
            departmentlist = departmentlist.Substring(0, (departmentlist.Length - 1))

            FilterExpression = FilterExpression & " DepartmentId In(" & departmentlist & ") and "
        End If
        'Manage Company 
        If drp_Company.SelectedValue <> 0 Then
            FilterExpression = FilterExpression & " CompanyId=" & drp_Company.SelectedValue & " and "
        End If
        FilterExpression = FilterExpression & "  EmployeeId >0 "
        Return FilterExpression
    End Function
    Private Sub LoadCompany()
        objError = New Data.Common.ErrorObj
        Dim arrTblCompany As New ArrayList
        'Adding Company Id=0 to the arraylist to show ALL in company Combobox at 0 index
        Dim objlist As New eTimeTrackLiteLibrary.Data.Common.RecordList
        objlist.Id = 0
        objlist.Name = "All"
        arrTblCompany.Add(objlist)
        ' The list passed in already holds the "All" entry.
        Manage.CompanyManagement.GetCompanyNamesList(arrTblCompany, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If arrTblCompany.Count > 0 Then
                drp_Company.DataSource = arrTblCompany
                drp_Company.ValueMember = "Id"
                drp_Company.DisplayMember = "Name"
            End If
        End If
    End Sub
    Private Sub LoadDepartment()
        objError = New Data.Common.ErrorObj
        Dim arrtblDepartment As New ArrayList
        ' If the call returns no departments, the list box is left unbound, so loadDefaults
        ' selects nothing and no department clause is built.
        Manage.DepartmentManagement.GetDepartmentNamesList(arrtblDepartment, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If arrtblDepartment.Count > 0 Then
                lst_Department.DataSource = arrtblDepartment
                lst_Department.ValueMember = "Id"
                lst_Department.DisplayMember = "Name"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Resets the filters: selecting every department makes the default filter an In list of all
    ''' department ids, and company 0 means all companies.
    ''' </summary>
    Public Sub loadDefaults()
        'By default Select all department
        For i As Integer = 0 To lst_Department.Items.Count - 1 Step 1
            lst_Department.SetSelected(i, True)
        Next i
        drp_Company.SelectedValue = 0
        txt_EmployeeName.Text = ""
        txt_EmployeeCode.Text = ""
    End Sub
    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click
        PopulateDatagrid()
    End Sub

    Private Sub btn_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_reset.Click
        loadDefaults()
        PopulateDatagrid()
    End Sub

    Private Sub btn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        objError = New Data.Common.ErrorObj
        ' Only a Yes answer deletes; any other answer leaves the data unchanged.
        If MessageBox.Show("Are You Sure You want to perform delete?", "Delete Salary Structure", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' Takes the Id cell of the first selected row; the button is enabled only when the
            ' grid has rows.
            Dim currentId As Integer = CType(Dg_SalaryStructure.SelectedRows(0).Cells("Id").Value, Integer)

            Manage.SalaryStructureManagement.DeleteSalaryStructure(currentId, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Salary Structure Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The list is reloaded after a delete, but no row is reselected.
                PopulateDatagrid()

            End If
        End If
    End Sub

    Private Sub btn_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Edit.Click
        ' Opens the detail dialog for the selected row, passing its structure id and employee id
        ' and showing "code:name".
        Dim FormNewSalaryStructure As New frmEmployeeSalaryStructure()
        FormNewSalaryStructure.objSalaryStructure.SalaryStructureId = CType(Dg_SalaryStructure.SelectedRows(0).Cells("Id").Value, Integer)
        FormNewSalaryStructure.objSalaryStructure.EmployeeId = CType(Dg_SalaryStructure.SelectedRows(0).Cells("EmployeeId").Value, Integer)
        FormNewSalaryStructure.lbl_EmployeeName.Text = CStr(Dg_SalaryStructure.SelectedRows(0).Cells("EmployeeCode").Value) & ":" & CStr(Dg_SalaryStructure.SelectedRows(0).Cells("EmployeeName").Value)
        FormNewSalaryStructure.ShowDialog()
        ' IsDirty set on the dialog means it changed data. The grid is then reloaded and the row
        ' with Main.LastAddedId is selected.
        If FormNewSalaryStructure.IsDirty = True Then
            PopulateDatagrid()
            Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_SalaryStructure, Main.LastAddedId)
            Dg_SalaryStructure.Select()
        End If
    End Sub

    ''' <summary>
    ''' Adding is two modal steps: pick an employee, then enter that employee's structure.
    ''' </summary>
    Private Sub btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        Dim FormEmployeelist As New frmEmployeesList
        FormEmployeelist.Owner = Me
        FormEmployeelist.ShowDialog()
        ' If the employee picker did not report a choice, no structure dialog opens.
        If FormEmployeelist.IsDirty = True Then
            Dim FormNewSalaryStructure As New frmEmployeeSalaryStructure()
            ' A structure id of 0 tells the dialog to create a new record rather than edit one.
            FormNewSalaryStructure.objSalaryStructure.SalaryStructureId = 0
            FormNewSalaryStructure.objSalaryStructure.EmployeeId = FormEmployeelist.objemployyee.EmployeeId
            FormNewSalaryStructure.lbl_EmployeeName.Text = FormEmployeelist.objemployyee.EmployeeCode & ":" & FormEmployeelist.objemployyee.EmployeeName
            FormNewSalaryStructure.Owner = Me
            FormNewSalaryStructure.ShowDialog()
            If FormNewSalaryStructure.IsDirty = True Then
                PopulateDatagrid()
                Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_SalaryStructure, Main.LastAddedId)
                Dg_SalaryStructure.Select()
            End If
        End If

    End Sub

    Private Sub btn_Import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Import.Click
        Dim frmImportSalaryStructure As New frmImportSalaryStructure
        frmImportSalaryStructure.Owner = Me
        frmImportSalaryStructure.ShowDialog()
        ' The grid reloads only if the import dialog reports a change. The row with
        ' Main.LastAddedId is then selected.
        If frmImportSalaryStructure.IsDirty = True Then
            PopulateDatagrid()
            Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_SalaryStructure, Main.LastAddedId)
            Dg_SalaryStructure.Select()
        End If

    End Sub

    Private Sub btn_export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_export.Click
        Dim frmexportSalaryStructure As New frmExportSalaryStructure
        frmexportSalaryStructure.Owner = Me
        ' Export is followed by no refresh of the grid.
        frmexportSalaryStructure.ShowDialog()
    End Sub
End Class
