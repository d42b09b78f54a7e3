' Shows employees' pay details in a grid, filtered by employee code, employee name, selected
' departments and company. On load the company and department lists are filled, every department
' is selected and the text filters are cleared, and only then is the grid filled. Each refresh
' builds a filter string from the controls and passes it, with the logged-in user's company id
' list, to a library call that fills the shared DataView bound to the grid. Editing opens a
' pay-details dialog for the selected row, then refreshes the grid and reselects that employee if
' the dialog reports changes.
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Manage.EmployeeManagement
Imports eTimeTrackLiteLibrary.Manage.DepartmentManagement
Imports eTimeTrackLiteLibrary.Manage.CompanyManagement
Imports eTimeTrackLiteLibrary.Utilities.CommonFunctions

Public Class frmEmployeePayDetailsList
    Dim objdataview As New DataView
    Dim objError As New ErrorObj
    Dim FilterExpression As String = ""
    'To Prevent grid call in load event of drop downs to improve performace
    Dim InitialgridCallFlag As Boolean = False
    Private Sub frmEmployeePayDetailsList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dg_SalaryStructure.AutoGenerateColumns = False
        LoadCompany()
        LoadDepartment()
        loadDefaults()
        ' Set only after the defaults are in place, so the first grid fill uses the finished
        ' filter.
        InitialgridCallFlag = True
        PopulateDatagrid()
    End Sub
    Private Sub PopulateDatagrid()
        objError = New ErrorObj
        ' Any refresh requested before loading completes does nothing.
        If InitialgridCallFlag = True Then
            FilterExpression = GenerateFilterExpression()
            GetEmployeePayDetailsListwithFilterExpression(objdataview, FilterExpression, objLoginUser.CompanyIdList, objError)
            ' A non-empty message means failure, and the grid keeps its previous data source and
            ' count.
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Dg_SalaryStructure.DataSource = objdataview
                lbl_TotalRecords.Text = "Total Records :  " & objdataview.Count
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every clause ends with " and ", so the fixed clause "EmployeeId &gt;0" always closes a valid
    ''' expression. For example, exact code A1 and company 3 give " EmployeeCode = 'A1' and
    ''' CompanyId=3 and   EmployeeId &gt;0 ". Single quotes in typed text are doubled so the text
    ''' stays inside its literal.
    ''' </summary>
    Function GenerateFilterExpression() As String
        FilterExpression = ""

        If chk_IsEmpExact.Checked = False Then

            If Trim(txt_EmployeeCode.Text) <> "" Then
                FilterExpression += " EmployeeCode Like '%" + Replace(Trim(txt_EmployeeCode.Text), "'", "''") + "%' and "
            End If

        Else

            If Trim(txt_EmployeeCode.Text) <> "" Then
                FilterExpression += " EmployeeCode = '" + Replace(Trim(txt_EmployeeCode.Text), "'", "''") + "' and "
            End If

        End If

        If Trim(txt_EmployeeName.Text) <> "" Then
            FilterExpression += " EmployeeName Like '%" + Replace(Trim(txt_EmployeeName.Text), "'", "''") + "%' and "
        End If

        If lst_Department.SelectedItems.Count <> 0 Then
            Dim i As Integer
            Dim DeptIDs As String = ""
            While lst_Department.SelectedItems.Count > i
                DeptIDs = DeptIDs & "" & DirectCast(lst_Department.SelectedItems(i), RecordList).Id & ","
                i = i + 1
            End While
            ' Drops the trailing comma, so "2,5," becomes "2,5".
            DeptIDs = DeptIDs.Substring(0, DeptIDs.Length - 1)
            FilterExpression += " DepartmentId In(" + DeptIDs + ") and "
        End If

        ' Id 0 is the "All" entry added by LoadCompany, so it adds no company clause.
        If drp_Company.SelectedValue <> 0 Then
            FilterExpression = FilterExpression & " CompanyId=" & drp_Company.SelectedValue & " and "
        End If
        FilterExpression &= "  EmployeeId >0 "

        Return FilterExpression
    End Function

    Private Sub LoadCompany()
        objError = New ErrorObj
        Dim objDrpList As New ArrayList
        Dim objRcdList As New RecordList
        objRcdList.Id = 0
        objRcdList.Name = "All"
        ' The "All" entry goes in first, ahead of the companies the library call appends.
        objDrpList.Add(objRcdList)
        GetCompanyNamesList(objDrpList, objLoginUser.AccessInvisible, objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If objDrpList.Count > 0 Then
                drp_Company.DataSource = objDrpList
                drp_Company.ValueMember = "Id"
                drp_Company.DisplayMember = "Name"
            End If
        End If
    End Sub
    Private Sub LoadDepartment()
        objError = New ErrorObj
        Dim objDrpList As New ArrayList
        GetDepartmentNamesList(objDrpList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' With an empty list the list box gets no data source, and no department clause is
            ' built.
            If objDrpList.Count > 0 Then
                lst_Department.DataSource = objDrpList
                lst_Department.ValueMember = "Id"
                lst_Department.DisplayMember = "Name"
            End If
        End If
    End Sub

    Sub loadDefaults()
        Dim i As Integer
        ' Selects every department, so the default filter carries an In clause listing all
        ' department ids.
        While lst_Department.Items.Count > i
            lst_Department.SetSelected(i, True)
            i = i + 1
        End While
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

    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.Click
        If Dg_SalaryStructure.SelectedRows.Count = 0 Then
            Exit Sub
        End If
        Dim obj As New frmEmployeePayDetails
        ' The employee id is read from the "Id" cell and must be set on the dialog before
        ' ShowDialog.
        obj.objEmployeePayDetails.EmployeeId = Dg_SalaryStructure.SelectedRows(0).Cells("Id").Value
        obj.lbl_EmployeeName.Text = Dg_SalaryStructure.SelectedRows(0).Cells("EmployeeCode").Value & ":" & Dg_SalaryStructure.SelectedRows(0).Cells("EmployeeName").Value
        obj.ShowDialog()
        If obj.IsDirty = True Then
            PopulateDatagrid()
            ' Finds the edited employee by id in the refreshed grid and moves focus back to the
            ' grid.
            SelectItemRowInDatagrid(Dg_SalaryStructure, obj.objEmployeePayDetails.EmployeeId)
            Dg_SalaryStructure.Select()
        End If
        ' A form shown with ShowDialog is not disposed on close, so it is disposed here.
        obj.Dispose()
    End Sub
End Class
