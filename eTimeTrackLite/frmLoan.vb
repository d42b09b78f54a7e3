' Windows form that lists loans in a grid, filtered by employee code, employee name, department
' and company, and that adds, edits or deletes loans. On load it fills the company dropdown and
' the department list, applies the default filters, and only then lets PopulateDatagrid run. Each
' refresh builds a filter string from the controls and passes it, with the logged-in user's
' company list, to LoanManagement, then binds the returned DataView to the grid. Adding or editing
' opens frmAddLoanDetails; when the dialog reports a change, the grid is reloaded and the row for
' Main.LastAddedId is selected and scrolled into view.
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Data
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Utilities

Public Class frmLoan
    Private objdataview As New DataView
    Private objError As New ErrorObj
    Private FilterExpression As String = ""

    ''' <summary>
    ''' PopulateDatagrid does nothing while this is False. Load sets it only after the lists and
    ''' defaults are in place, so a call made before then never queries with half-built filters.
    ''' </summary>
    Private InitialgridCallFlag As Boolean = False


    Private Sub frmLoan_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dg_Loan.AutoGenerateColumns = False
        LoadCompany()
        LoadDepartment()
        loadDefaults()
        InitialgridCallFlag = True
        PopulateDatagrid()
    End Sub

    Private Sub PopulateDatagrid()


        objError = New ErrorObj
        If InitialgridCallFlag = True Then
            FilterExpression = GenerateFilterExpression()
            LoanManagement.GetLoanListwithFilterExpression(objdataview, FilterExpression, Main.objLoginUser.CompanyIdList, objError)
            ' On an error the grid, record count and buttons keep their previous state.
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Dg_Loan.DataSource = objdataview
                lbl_TotalRecords.Text = "Total Records :  " & objdataview.Count
                ' Edit and Delete read SelectedRows(0), so they are disabled when the view has no
                ' rows.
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
    ''' Every clause ends with " and ", and the fixed "EmployeeId &gt;0" term closes the chain, so
    ''' the result is well formed even when no filter is set. For example, exact code A1, company 3
    ''' and no departments selected give " EmployeeCode = 'A1' and  CompanyId=3 and   EmployeeId
    ''' &gt;0 ". Single quotes in the text boxes are doubled so they stay inside the quoted literal.
    ''' </summary>
    Function GenerateFilterExpression() As String

        FilterExpression = ""

        ' In exact mode the code is trimmed before comparing. In Like mode the typed text goes
        ' inside the % wildcards untrimmed.
        If chk_IsEmpExact.Checked = False Then
            If Trim(txt_EmployeeCode.Text) <> "" Then
                FilterExpression += " EmployeeCode Like " + "'%" + txt_EmployeeCode.Text.Replace("'", "''") + "%'" & " and "
            End If
        Else
            If Trim(txt_EmployeeCode.Text) <> "" Then
                FilterExpression += " EmployeeCode = " + "'" + Trim(txt_EmployeeCode.Text).Replace("'", "''") + "'" & " and "
            End If
        End If

        If Trim(txt_EmployeeName.Text) <> "" Then
            FilterExpression += " EmployeeName Like " + "'%" + txt_EmployeeName.Text.Replace("'", "''") + "%'" & " and "
        End If

        Dim i As Integer
        If lst_Department.SelectedItems.Count <> 0 Then
            Dim departmentStr As String = ""
            While lst_Department.SelectedItems.Count > i
                departmentStr &= "" & (CType(lst_Department.SelectedItems(i), RecordList).Id & ",")
                i = i + 1
            End While
            ' This removes the trailing comma; selected ids 2 and 5 give "DepartmentId In(2,5)".
            ' The Count check above keeps the string from being empty here.
            departmentStr = departmentStr.Substring(0, departmentStr.Length - 1)

            FilterExpression += " DepartmentId In(" & departmentStr & ")" & " and "
        End If

        ' Value 0 is the "All" entry that LoadCompany adds, so choosing it adds no company clause.
        If drp_Company.SelectedValue <> 0 Then
            FilterExpression = FilterExpression & " CompanyId=" & drp_Company.SelectedValue & " and "
        End If

        FilterExpression &= "  EmployeeId >0 "

        Return FilterExpression

    End Function

    Private Sub LoadCompany()
        objError = New ErrorObj
        Dim arrList As New ArrayList()
        'ADD Default Item to Array
        Dim rd As New RecordList
        rd.Id = 0
        rd.Name = "All"
        arrList.Add(rd)

        ' The list already holds the "All" item when it is passed in, so that item comes first in
        ' the dropdown.
        eTimeTrackLiteLibrary.Manage.CompanyManagement.GetCompanyNamesList(arrList, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If arrList.Count > 0 Then
            drp_Company.DataSource = arrList
            drp_Company.ValueMember = "Id"
            drp_Company.DisplayMember = "Name"
        End If
    End Sub

    Private Sub LoadDepartment()

        objError = New ErrorObj
        Dim arrList As New ArrayList()
        DepartmentManagement.GetDepartmentNamesList(arrList, objError)

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf arrList.Count > 0 Then
            lst_Department.DataSource = arrList
            lst_Department.ValueMember = "Id"
            lst_Department.DisplayMember = "Name"
        End If
    End Sub

    ''' <summary>
    ''' Selecting every department means the default filter names all departments in an In clause
    ''' rather than leaving departments out.
    ''' </summary>
    Sub loadDefaults()
        Dim intcnt As Integer = 0
        While lst_Department.Items.Count > intcnt
            lst_Department.SetSelected(intcnt, True)
            intcnt = intcnt + 1
        End While
        drp_Company.SelectedValue = 0

        txt_EmployeeName.Text = ""

        txt_EmployeeCode.Text = ""
    End Sub

    Private Sub btn_Add_Click(sender As Object, e As EventArgs) Handles btn_Add.Click
        Dim objForm As New frmAddLoanDetails
        Dim objLoan As New Loan
        ' A LoanId of 0, rather than a grid row's Id as in edit, is what marks this as a new loan
        ' for the dialog.
        objLoan.LoanId = 0
        objForm.objLoan = objLoan
        objForm.ShowDialog()

        ' The grid is requeried only when the dialog reports IsDirty. The scroll happens only if
        ' SelectItemRowInDatagrid left a row selected.
        If objForm.IsDirty Then
            PopulateDatagrid()
            CommonFunctions.SelectItemRowInDatagrid(Dg_Loan, Main.LastAddedId)
            If Dg_Loan.SelectedRows.Count > 0 Then
                Dg_Loan.FirstDisplayedScrollingRowIndex = Dg_Loan.SelectedRows(0).Index
            End If
        End If
    End Sub

    Private Sub btn_Edit_Click(sender As Object, e As EventArgs) Handles btn_Edit.Click
        Dim objForm As New frmAddLoanDetails
        Dim objLoan As New Loan
        objLoan.LoanId = CInt(Dg_Loan.SelectedRows(0).Cells("Id").Value)
        objForm.objLoan = objLoan
        objForm.ShowDialog()

        If objForm.IsDirty Then
            PopulateDatagrid()
            ' Edit also reselects by Main.LastAddedId, not by the Id that was edited.
            CommonFunctions.SelectItemRowInDatagrid(Dg_Loan, Main.LastAddedId)
            If Dg_Loan.SelectedRows.Count > 0 Then
                Dg_Loan.FirstDisplayedScrollingRowIndex = Dg_Loan.SelectedRows(0).Index
            End If
        End If
    End Sub

    Private Sub btn_Delete_Click(sender As Object, e As EventArgs) Handles btn_Delete.Click


        objError = New ErrorObj

        ' After a successful delete, the refresh removes the row and updates the count and button
        ' states.
        If MessageBox.Show("Are You Sure You want to perform delete?", "Delete Loan", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim intId As Integer = CInt(Dg_Loan.SelectedRows(0).Cells("Id").Value)
            LoanManagement.DeleteLoan(intId, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                MessageBox.Show("Loan Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                PopulateDatagrid()
                Exit Sub
            End If
        End If

    End Sub

    Private Sub btn_filter_Click(sender As Object, e As EventArgs) Handles btn_filter.Click
        PopulateDatagrid()
    End Sub

    ''' <summary>
    ''' Reset restores the default filters before requerying, so the grid shows the unfiltered list
    ''' again.
    ''' </summary>
    Private Sub btn_reset_Click(sender As Object, e As EventArgs) Handles btn_reset.Click
        loadDefaults()
        PopulateDatagrid()
    End Sub
End Class
