' Shows employees in a grid, filtered by code, name, company and department text boxes, and
' returns the chosen row to the caller. Loading and the filter button both refill the grid through
' PopulateDatagrid, which builds a filter string and fetches a DataView limited to the logged-in
' user's company list and invisible-access setting. Select copies the row into objemployyee and
' sets IsDirty before closing, so the caller reads both afterwards.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Public Class frmEmployeesList

    Public objemployyee As New Employee
    ''' <summary>
    ''' Stays False on Cancel or when no row is selected, which tells the caller to ignore
    ''' objemployyee.
    ''' </summary>
    Public IsDirty As Boolean = False
    Private Sub frmEmployees_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only designer-defined columns appear, and Select looks cells up by those column names.
        dg_EmployeeList.AutoGenerateColumns = False
        PopulateDatagrid()
    End Sub

    Private Sub btn_Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Select.Click
        If dg_EmployeeList.SelectedRows.Count = 0 Then
            Exit Sub
        End If
        objemployyee.EmployeeName = dg_EmployeeList.SelectedRows(0).Cells("EmployeeName").Value
        objemployyee.EmployeeCode = dg_EmployeeList.SelectedRows(0).Cells("EmployeeCode").Value
        objemployyee.EmployeeId = dg_EmployeeList.SelectedRows(0).Cells("Id").Value
        IsDirty = True
        Me.Close()
    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub
    Private Sub PopulateDatagrid()
        Dim dv As New DataView()
        Dim objerror As New ErrorObj
        Dim filterExpression As String = ""
        GenerateFilterExpression(filterExpression)
        EmployeeManagement.GetEmployeeDetailsWithFilterExperession(dv, Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, filterExpression, objerror, " asc")
        ' On error the grid keeps its previous data source.
        If objerror.Message <> "" Then
            MessageBox.Show(objerror.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim iCnt As Integer = 0
        dg_EmployeeList.DataSource = dv
    End Sub
    ''' <summary>
    ''' Each non-empty box adds a LIKE clause ending in "and", and the fixed EmployeeId tail closes
    ''' the chain, so no "and" is left dangling; code "A1" alone gives " EmployeeCode Like '%A1%'
    ''' and   EmployeeId &gt;0 ".
    ''' </summary>
    Private Sub GenerateFilterExpression(ByRef FilterExpression As String)

        If Trim(txt_Employeecode.Text) <> "" Then

            ' Quotes are doubled so a typed quote cannot end the literal.
            FilterExpression = FilterExpression + " EmployeeCode Like '%" + Replace(Trim(txt_Employeecode.Text), "'", "''") + "%' and "
        End If
        If Trim(txt_employeeName.Text) <> "" Then
            FilterExpression = FilterExpression + " EmployeeName Like '%" + Replace(Trim(txt_employeeName.Text), "'", "''") + "%' and "
        End If
        If Trim(txt_Company.Text) <> "" Then
            FilterExpression = FilterExpression + " CompanySName Like '%" + Replace(Trim(txt_Company.Text), "'", "''") + "%' and "
        End If
        If Trim(txt_Department.Text) <> "" Then
            FilterExpression = FilterExpression + " DepartmentSName Like '%" + Replace(Trim(txt_Department.Text), "'", "''") + "%' and "
        End If

        FilterExpression = FilterExpression + "  EmployeeId >0 "
    End Sub

    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click
        PopulateDatagrid()
    End Sub
End Class
