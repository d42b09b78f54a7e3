' Shows employees from the logged-in user's companies in a grid and lets the user pick one.
' Loading the form and pressing the filter button both call PopulateDatagrid, which builds a
' filter from four text boxes and fetches matching rows. Select copies the chosen row into
' objEmployee, sets IsDirty and closes. Cancel closes without touching either field, so the
' calling code can check IsDirty before reading objEmployee.
Imports eTimeTrackLiteLibrary

Public Class frmSelectEmployees

    Public objEmployee As New Data.Master.Employee
    ''' <summary>
    ''' This is set True only by Select. It stays False after Cancel or after the window is closed.
    ''' </summary>
    Public IsDirty As Boolean = False

    Private Sub frmEmployees_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' Only designer-defined columns show. The cell lookups by name in btn_Select_Click need
        ' those column names to exist.
        dg_EmployeeList.AutoGenerateColumns = False
        PopulateDatagrid()

    End Sub
    
   
    Private Sub btn_Select_Click(sender As System.Object, e As System.EventArgs) Handles btn_Select.Click
        ' Reads the first selected row. The button is disabled when the list is empty. The code
        ' and name are joined, so code "E01" and name "Ann" give "E01:Ann".
        objEmployee.EmployeeName = dg_EmployeeList.SelectedRows(0).Cells("EmployeeCode").Value & ":" & dg_EmployeeList.SelectedRows(0).Cells("EmployeeName").Value
        objEmployee.CompanySName = dg_EmployeeList.SelectedRows(0).Cells("CompanySName").Value
        objEmployee.DepartmentSName = dg_EmployeeList.SelectedRows(0).Cells("DepartmentSName").Value
        objEmployee.Email = dg_EmployeeList.SelectedRows(0).Cells("Email").Value
        objEmployee.ContactNo = dg_EmployeeList.SelectedRows(0).Cells("ContactNo").Value
        objEmployee.EmployeeCode = dg_EmployeeList.SelectedRows(0).Cells("EmployeeCode").Value
        objEmployee.EmployeeId = dg_EmployeeList.SelectedRows(0).Cells("Id").Value
        ' These three columns may be null. In that case the matching properties keep their
        ' previous values.
        If IsDBNull(dg_EmployeeList.SelectedRows(0).Cells("ExtensionNo").Value) = False Then
            objEmployee.EmployeeExtensionNo = dg_EmployeeList.SelectedRows(0).Cells("ExtensionNo").Value
        End If
        If IsDBNull(dg_EmployeeList.SelectedRows(0).Cells("WorkPlace").Value) = False Then
            objEmployee.EmployeeWorkPlace = dg_EmployeeList.SelectedRows(0).Cells("WorkPlace").Value
        End If
        If IsDBNull(dg_EmployeeList.SelectedRows(0).Cells("Designation").Value) = False Then
            objEmployee.Designation = dg_EmployeeList.SelectedRows(0).Cells("Designation").Value
        End If
        IsDirty = True
        Me.Close()
    End Sub

    Private Sub btn_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub

    Private Sub PopulateDatagrid()
        Dim lstEmployee As New DataView
        Dim objError As New Data.Common.ErrorObj
        Dim strFilter As String = ""

        GenerateFilterExpression(strFilter)

        ' The user's company list, the filter and the " asc" sort text go to the query. Any
        ' failure comes back in objError.Message.
        Manage.VisitorManagement.GetToMeetEmployees(lstEmployee, Main.objLoginUser.CompanyIdList, strFilter, objError, " asc")

        ' On error the grid, the count label and the Select button state stay as they were.
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If lstEmployee.Count = 0 Then
                btn_Select.Enabled = False
            Else
                btn_Select.Enabled = True
            End If
            dg_EmployeeList.DataSource = lstEmployee
            lbl_TotalRecords.Text = "Total Records :  " & lstEmployee.Count
        End If

    End Sub
    ''' <summary>
    ''' Each non-empty box adds a contains-match clause with single quotes doubled, and each clause
    ''' ends in " and ". The final EmployeeId clause closes the chain. Code "7" alone gives "
    ''' EmployeeCode Like '%7%' and   EmployeeId &gt;0 ".
    ''' </summary>
    Private Sub GenerateFilterExpression(ByRef FilterExpression As String)
        

        If Trim(txt_Employeecode.Text) <> "" Then
            FilterExpression = FilterExpression & " EmployeeCode Like " & "'%" & Trim(txt_Employeecode.Text).Replace("'", "''") & "%'" & " and "
        End If

        If Trim(txt_employeeName.Text) <> "" Then
            FilterExpression = FilterExpression & " EmployeeName Like " & "'%" & Trim(txt_employeeName.Text).Replace("'", "''") & "%'" & " and "
        End If

        If Trim(txt_Company.Text) <> "" Then
            FilterExpression = FilterExpression & " CompanySName Like " & "'%" & Trim(txt_Company.Text).Replace("'", "''") & "%'" & " and "
        End If

        If Trim(txt_Department.Text) <> "" Then
            FilterExpression = FilterExpression & " DepartmentSName Like " & "'%" & Trim(txt_Department.Text).Replace("'", "''") & "%'" & " and "
        End If

        FilterExpression = FilterExpression & "  EmployeeId >0 "

    End Sub
    ''' <summary>
    ''' Reloads the grid using the current text box values.
    ''' </summary>
    Private Sub btn_filter_Click(sender As System.Object, e As System.EventArgs) Handles btn_filter.Click
        PopulateDatagrid()
    End Sub
End Class
