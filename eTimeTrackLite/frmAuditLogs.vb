' Shows audit log entries for one month in a grid and lets the user narrow them to a day range
' inside that month. The month list and year box set the date pickers to the first and last day of
' the month, and save that range in two shared fields. PopulateDatagrid builds a date filter from
' the pickers, fetches rows through AuditLogManagement and binds a copy of them to the grid. The
' Filter button reloads only when both pickers are still in the saved month and year. Grid loading
' does nothing until the Load handler has set InitialgridCallFlag.
Imports eTimeTrackLiteLibrary.Utilities
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Data.Common
Public Class frmAuditLogs

    Dim objError As New ErrorObj
    Dim FilterExpression As String = ""
    ''' <summary>
    ''' Stays False until Load has set up the pickers, so PopulateDatagrid does nothing if it is
    ''' called before then.
    ''' </summary>
    Dim InitialgridCallFlag As Boolean = False
    Dim AscDssc As String = " ASC"
    ''' <summary>
    ''' These are Shared, so every open instance of this form uses the same saved month range, and
    ''' the last one to change it wins.
    ''' </summary>
    Private Shared dtFromDate As DateTime
    Private Shared dtToDate As DateTime
    Dim EmployeeEnrtiesList As New ArrayList
    Dim RowSelect As ArrayList = New ArrayList
    Dim ApprovedStatusList As String
    Dim EmployeeEnrtiesTableNameList As New ArrayList

#Region "    Methods     "
    ''' <summary>
    ''' Sets up the pickers before turning on InitialgridCallFlag, so the first load is filtered by
    ''' the current month.
    ''' </summary>
    Private Sub frmCategory_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dg_DeviceLog.AutoGenerateColumns = False
        drp_Month.Text = Now.Month
        txt_Year.Text = Now.Year
        dtpFrom.Value = CDate(txt_Year.Text & "-" & drp_Month.Text & "-1")
        dtpTo.Value = CommonFunctions.LastDayOfMonth(dtpFrom.Value)
        dtFromDate = dtpFrom.Value
        dtToDate = dtpTo.Value
        loadDefaults()
        InitialgridCallFlag = True
        PopulateDatagrid()
    End Sub
    Private Sub PopulateDatagrid()
        objError = New ErrorObj
        If InitialgridCallFlag = True Then
            ' The filter is built by appending, so it is cleared first; without this each reload
            ' would add another pair of date conditions.
            FilterExpression = ""
            FilterExpression = GenerateFilterExpression()

            Dim dvEmployee As DataView
            Dim objListError As ErrorObj
            Dim CallFrm As String = "AdminAuditLogs"

            dvEmployee = New DataView
            objListError = New ErrorObj
            ' Errors come back through objListError.Message rather than as exceptions, and
            ' "AdminAuditLogs" tells the library which list is asking.
            AuditLogManagement.GetAuditLogList(dvEmployee, drp_Month.Text.ToString, txt_Year.Text, CallFrm, objListError, "100000", FilterExpression)

            ' On an error the method stops before binding, so the grid keeps the rows it already
            ' had.
            If Not (objListError.Message = "") Then
                MessageBox.Show(objListError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim dtnew As DataTable
            dtnew = New DataTable
            ' The grid is bound to a table copied from the view, while the total shown comes from
            ' the view's own count.
            dtnew = dvEmployee.ToTable
            Dg_DeviceLog.DataSource = dtnew
            lbl_TotalRecords.Text = "Total Records :  " & dvEmployee.Count

        End If

    End Sub
    Public Function GenerateFilterExpression() As String

        Call DateWiseFilterExpression()
        Return FilterExpression
    End Function
    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click

        ' Only the year and month are compared, so any day inside the saved month is allowed. For
        ' example, with March saved, a From date of 10 March passes, but 2 April shows the
        ' message.
        If dtpFrom.Value.Year = dtFromDate.Year And dtpFrom.Value.Month = dtFromDate.Month Then
            If dtpTo.Value.Year = dtToDate.Year And dtpTo.Value.Month = dtToDate.Month Then
                PopulateDatagrid()
            Else
                MsgBox("Date range should be between " & dtFromDate & " to " & dtToDate & ".")
                Exit Sub
            End If
        Else
            MsgBox("Date range should be between " & dtFromDate & " to " & dtToDate & ".")
            Exit Sub
        End If

    End Sub
    Public Sub loadDefaults()
        Dim i As Integer = 0

        drp_Month.Text = Now.Month
        txt_Year.Text = Now.Year
        ' With month 3 and year Y this parses the string "Y-3-1". The To picker then gets whatever
        ' CommonFunctions.LastDayOfMonth returns for that date.
        dtpFrom.Value = CDate(txt_Year.Text & "-" & drp_Month.Text & "-1")
        dtpTo.Value = CommonFunctions.LastDayOfMonth(dtpFrom.Value)
        dtFromDate = dtpFrom.Value
        dtToDate = dtpTo.Value
    End Sub
    Private Sub btn_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_reset.Click
        Call loadDefaults()
        Call PopulateDatagrid()
    End Sub
    ''' <summary>
    ''' Appends an inclusive range on dl.LogDateTime that runs from midnight of the From day to
    ''' 23:59:59 of the To day. If the year box is empty, the filter stays empty and
    ''' PopulateDatagrid still queries with it.
    ''' </summary>
    Private Sub DateWiseFilterExpression()
        If txt_Year.Text <> "" Then
            Dim date_from As DateTime
            Dim date_to As DateTime
            date_from = dtpFrom.Value
            date_to = dtpTo.Value

            FilterExpression &= " dl.LogDateTime >= #" + date_from.ToString("yyyy-MM-dd") + " 00:00 # And "
            FilterExpression &= " dl.LogDateTime <= #" + date_to.ToString("yyyy-MM-dd") + " 23:59:59 #  "
        Else
            MessageBox.Show("Please enter year", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub btn_Reset1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call loadDefaults()
        Call PopulateDatagrid()
    End Sub

    Private Sub dtp_FromDate_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs)
        Call PopulateDatagrid()
    End Sub

    Private Sub dtp_ToDate_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs)
        Call PopulateDatagrid()
    End Sub
    Private Sub drp_category_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call PopulateDatagrid()
    End Sub
    Private Sub drp_Company_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call PopulateDatagrid()
    End Sub

    Private Sub drp_designation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call PopulateDatagrid()
    End Sub

    Private Sub drp_status_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call PopulateDatagrid()
    End Sub

    Private Sub drp_EmploymentType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call PopulateDatagrid()
    End Sub
    Private Sub Dg_Employee_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Dg_DeviceLog.ColumnHeaderMouseClick
        If Dg_DeviceLog.Columns(e.ColumnIndex).Name = "EmployeeCode" Then
            ' Each click on the EmployeeCode header switches between " ASC" and " DESC" and then
            ' reloads. Clicks on other columns do nothing.
            If AscDssc = " ASC" Then
                AscDssc = " DESC"
            Else
                AscDssc = " ASC"
            End If
            PopulateDatagrid()

        End If

    End Sub

    Private Sub Dg_DeviceLog_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dg_DeviceLog.SelectionChanged
        If Dg_DeviceLog.SelectedRows.Count > 0 Then

        End If
    End Sub

    Private Sub drp_Month_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Month.SelectedIndexChanged
        ' Filling in an empty year raises txt_Year_TextChanged, which works out the same range
        ' before the lines below set it again.
        If txt_Year.Text = "" Then
            txt_Year.Text = Now.Year.ToString
        End If
        dtpFrom.Value = CDate(txt_Year.Text & "-" & drp_Month.Text & "-1")
        dtpTo.Value = CommonFunctions.LastDayOfMonth(dtpFrom.Value)
        dtFromDate = dtpFrom.Value
        dtToDate = dtpTo.Value
    End Sub

    Private Sub txt_Year_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_Year.TextChanged
        If txt_Year.Text <> "" Then
            ' CDate throws for a year that is not a number. The catch only shows a message, so the
            ' pickers and the saved range keep their earlier values.
            Try
                dtpFrom.Value = CDate(txt_Year.Text & "-" & drp_Month.Text & "-1")
                dtpTo.Value = CommonFunctions.LastDayOfMonth(dtpFrom.Value)
                dtFromDate = dtpFrom.Value
                dtToDate = dtpTo.Value
            Catch ex As Exception
                MsgBox("Please enter valid year")
            End Try

        Else
            MsgBox("Please enter valid year")
        End If
    End Sub
#End Region

End Class
