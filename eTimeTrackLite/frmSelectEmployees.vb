' A form that lists the employees the logged-in user may access, filtered by code, name and
' company, and lets the user tick rows to pick a set. Loading the form and pressing the filter
' button both rebuild the grid. GenerateFilterExpression builds a row filter that is passed to
' AccessGroupManagement.GetAccessEmployees along with the user's company list. On Select, each
' checked row is copied into an Employee in Employeelist, IsDirty is set and the form closes, so
' the results are exposed through public fields.
Imports System.Windows.Forms
Imports eTimeTrackLiteLibrary.Utility
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Cryptography
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports eTimeTrackLiteLibrary


Public Class frmSelectEmployees
    Public objEmployee As New Data.Master.Employee
    Public IsDirty As Boolean = False
    Dim objError As New Data.Common.ErrorObj
    Dim objdataview As New DataView
    Dim bForceUnCheck As Boolean = False
    ''' <summary>
    ''' IsDirty becomes True only through btn_Select. Employeelist then holds one Employee per
    ''' checked row.
    ''' </summary>
    Public EmployeeCardList As New ArrayList
    Public Employeelist As New ArrayList

#Region " Form Events "
    Private Sub frmEmployees_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        dg_EmployeeList.AutoGenerateColumns = False
        PopulateDatagrid()

    End Sub

    Private Sub btn_Select_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Select.Click
        EmployeeCardList = New ArrayList
        Dim iCount As Integer

        objEmployee = New Data.Master.Employee

        For iCount = 0 To dg_EmployeeList.RowCount - 1
            objEmployee = New Data.Master.Employee
            ' EditedFormattedValue also counts a checkbox the user has clicked but not yet
            ' committed.
            If dg_EmployeeList.Item("check", iCount).EditedFormattedValue = True Then
                objEmployee.EmployeeId = dg_EmployeeList.Item("Id", iCount).Value
                ' A null or empty RFID cell is stored as 0.
                If IsDBNull(dg_EmployeeList.Item("EmployeeRFIDNumber", iCount).Value) Then
                    objEmployee.EmployeeRFIDNumber = 0
                Else
                    If dg_EmployeeList.Item("EmployeeRFIDNumber", iCount).Value = "" Then
                        objEmployee.EmployeeRFIDNumber = 0
                    Else
                        objEmployee.EmployeeRFIDNumber = dg_EmployeeList.Item("EmployeeRFIDNumber", iCount).Value
                    End If
                End If

                objEmployee.DOJ = dg_EmployeeList.Item("DOJ", iCount).Value
                objEmployee.DOR = dg_EmployeeList.Item("DOR", iCount).Value
                objEmployee.DeviceCode = dg_EmployeeList.Item("EmployeeCodeInDevice", iCount).Value

                ' Employeelist is not cleared here, so pressing Select again appends to the
                ' earlier entries.
                Employeelist.Add(objEmployee)
                objEmployee = Nothing

            End If

        Next


        IsDirty = True
        Me.Close()

    End Sub
    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub

    Private Sub chk_SelectAllEmployees_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_SelectAllEmployees.CheckedChanged
        Dim irowcount As Integer = 0
        ' Every grid row gets the same value, the same as CheckAllCheckBoxes does.
        If chk_SelectAllEmployees.CheckState = CheckState.Checked Then
            While irowcount < dg_EmployeeList.Rows.Count
                dg_EmployeeList.Item("check", irowcount).Value = True
                irowcount = irowcount + 1
            End While

        Else
            While irowcount < dg_EmployeeList.Rows.Count
                dg_EmployeeList.Item("check", irowcount).Value = False
                irowcount = irowcount + 1
            End While

        End If

    End Sub


#End Region


#Region " Form Functions "

    Private Sub PopulateDatagrid()
        Dim objEmployeeView As New DataView
        Dim objLoadError As New Data.Common.ErrorObj
        Dim filterExpression As String = ""


        ' With code "E1" and empty name and company, the filter is " EmployeeCode Like '%E1%' and
        ' EmployeeId >0 ".
        GenerateFilterExpression(filterExpression)

        Call Manage.AccessGroupManagement.GetAccessEmployees(objEmployeeView, Main.objLoginUser.CompanyIdList, filterExpression, objLoadError, " asc")

        ' A non-empty message signals failure, and the grid keeps its previous data source.
        If objLoadError.Message <> "" Then
            MessageBox.Show(objLoadError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' With no matching rows, Select is disabled, so an empty pick cannot be confirmed.
        If objEmployeeView.Count = 0 Then
            btn_Select.Enabled = False
        Else
            btn_Select.Enabled = True
        End If

        dg_EmployeeList.DataSource = objEmployeeView
        lbl_TotalRecords.Text = "Total Records :  " & objEmployeeView.Count

    End Sub

    Private Sub GenerateFilterExpression(ByRef FilterExpression As String)

        If Trim(txt_Employeecode.Text) <> "" Then
            ' Single quotes are doubled so that typed apostrophes stay inside the quoted literal.
            FilterExpression = FilterExpression & " EmployeeCode Like '%" & Replace(Trim(txt_Employeecode.Text), "'", "''") & "%' and "
        End If

        If Trim(txt_employeeName.Text) <> "" Then
            FilterExpression = FilterExpression & " EmployeeName Like '%" & Replace(Trim(txt_employeeName.Text), "'", "''") & "%' and "
        End If

        If Trim(txt_Company.Text) <> "" Then
            FilterExpression = FilterExpression & " CompanySName Like '%" & Replace(Trim(txt_Company.Text), "'", "''") & "%' and "
        End If


        ' This clause closes any trailing "and" left by the earlier clauses, and it always
        ' excludes rows whose EmployeeId is 0 or less.
        FilterExpression = FilterExpression & "  EmployeeId >0 "

    End Sub

    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click
        PopulateDatagrid()
    End Sub

    ''' <summary>
    ''' Passing True makes every row's checkbox read-only, and False makes them editable again.
    ''' </summary>
    Public Sub EnableDisableCheckBoxes(ByVal status As Boolean)
        Dim irowcount As Integer = 0
        While irowcount < dg_EmployeeList.Rows.Count
            dg_EmployeeList.Item("check", irowcount).ReadOnly = status
            irowcount = irowcount + 1
        End While
    End Sub
    Public Sub CheckAllCheckBoxes(ByVal status As Boolean)
        Dim irowcount As Integer = 0
        While irowcount < dg_EmployeeList.Rows.Count
            dg_EmployeeList.Item("check", irowcount).Value = status
            irowcount = irowcount + 1
        End While
    End Sub
#End Region
End Class
