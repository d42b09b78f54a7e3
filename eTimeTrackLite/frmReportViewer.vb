' Builds canteen and work-code report data for a WinForms ReportViewer from punch logs. The
' Generate methods extend the shared filter fields, fetch logs into ObjSourceDataset, and walk
' objEmployeeList. They hand each employee to a Calculate method that appends rows to an
' AttendanceDetails dataset. The resulting tables are bound as named ReportDataSources, and an
' .rdlc path is chosen from ReportName or the report type. The public fields are read by the
' Generate methods, so they must be set first; when no rows result, the form shows a message and
' closes instead of rendering.
Imports Microsoft.Reporting.WinForms
Imports eTimeTrackLiteLibrary
Partial Public Class frmReportViewer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaced with a new viewer each time a Generate method finds source rows; its LocalReport
    ''' then holds the two data sources and the report path.
    ''' </summary>
    Public rptViewer As Microsoft.Reporting.WinForms.ReportViewer
    ''' <summary>
    ''' Compared against "Daily Canteen Report" in Generate_Canteen_Report; any other value selects
    ''' the summary layout.
    ''' </summary>
    Public ReportName As String
    Public ReportType As String
    ''' <summary>
    ''' Generate_Canteen_Report appends the canteen device condition to this field in place, so the
    ''' field keeps the added condition after the call returns.
    ''' </summary>
    Public FilterExpression As String
    ''' <summary>
    ''' Kept as strings; they are passed straight to the fetch calls and, in the work-code path,
    ''' converted implicitly to the Date parameters of the Calculate methods.
    ''' </summary>
    Public FromDate As String
    Public ToDate As String
    ''' <summary>
    ''' Each item is passed on as a Data.Master.Employee, and the Generate methods loop over the
    ''' list in order.
    ''' </summary>
    Public objEmployeeList As ArrayList
    ''' <summary>
    ''' Filled by the Manage.ReportManagement fetch calls and read back through Tables(0); the
    ''' Calculate methods filter it per employee.
    ''' </summary>
    Dim ObjSourceDataset As DataSet

#If False Then ' the fuller copies of these six members (minimum punch difference) are built from frmReportViewer.WorkCodeAndCanteen.vb
    ''' <summary>
    ''' For each work code in WorkCodeList and each calendar day from Fromdate to ToDate, adds one
    ''' LogRecords row holding that day's first punch, its latest punch and the span between them;
    ''' days with no punches for that code add nothing.
    ''' </summary>
    Public Sub Calculate_Daily_WorkCode_report(ByVal SourceDataset As DataSet, ByRef TargetDataset As AttendanceDetails, ByVal Fromdate As Date, ByVal ToDate As Date, ByVal ObjEmployee As Data.Master.Employee, ByVal WorkCodeList As ArrayList)
        ' Rows are narrowed first to this employee, then per work code, then per day, each step
        ' filtering a fresh copy made with ToTable.
        Dim EmployeeAttdView As New DataView(SourceDataset.Tables(0), "EmployeeId=" & ObjEmployee.EmployeeId, "", DataViewRowState.CurrentRows)
        Dim ObjDateFormat As New Utilities.DateFormat

        Dim index As Integer

        If EmployeeAttdView.Count > 0 Then
            For Workindex As Integer = 0 To WorkCodeList.Count - 1
                Dim WorkEmployeeAttdView As New DataView(EmployeeAttdView.ToTable, "WorkCode=" & WorkCodeList.Item(Workindex), "", DataViewRowState.CurrentRows)

                If WorkEmployeeAttdView.Count > 0 Then
                    Dim rowlogdate As DateTime
                    ' Formatting to yyyy-MM-dd and converting back drops the time, so the loop
                    ' starts at midnight of Fromdate, and the string on the right of the next
                    ' comparison is converted back to a Date, which includes ToDate's day. For
                    ' Fromdate at 14:00 on the 3rd and ToDate on the 5th, the days visited are the
                    ' 3rd, 4th and 5th.
                    rowlogdate = Fromdate.ToString("yyyy-MM-dd")
                    While rowlogdate <= ToDate.ToString("yyyy-MM-dd")
                        ' Sorting by logDate ascending makes index 0 the first punch of the day.
                        Dim LogRecordsView As New DataView(WorkEmployeeAttdView.ToTable, "logDate >=#" & rowlogdate.ToString("yyyy-MM-dd") & " 00:00:00# and logDate <= #" & rowlogdate.ToString("yyyy-MM-dd") & " 23:59:59#", "logDate asc", DataViewRowState.CurrentRows)

                        index = 0
                        If LogRecordsView.Count > 0 Then
                            Dim RowLogin As DataRow
                            RowLogin = TargetDataset.Tables("LogRecords").NewRow

                            While (LogRecordsView.Count > index)
                                ' Identity fields and FirstPunch are copied once from the first
                                ' punch; later punches only update LastPunch and Duration.
                                If index = 0 Then
                                    RowLogin("EmployeeCode") = LogRecordsView.Item(index).Item("EmployeeCode")
                                    RowLogin("EmployeeName") = LogRecordsView.Item(index).Item("EmployeeName")
                                    RowLogin("Department") = LogRecordsView.Item(index).Item("DepartmentSName")
                                    RowLogin("Company") = LogRecordsView.Item(index).Item("CompanySName")
                                    RowLogin("WorkCode") = LogRecordsView.Item(index).Item("WorkCode")
                                    RowLogin("WorkCodeName") = LogRecordsView.Item(index).Item("WorkCodeName")
                                    RowLogin("FirstPunch") = CDate(LogRecordsView.Item(index).Item("LogDate")).ToString("dd-MMM-yyyy HH:mm:ss")
                                    RowLogin("Date") = rowlogdate.ToString("dd-MMM-yyyy")
                                    RowLogin("CompanyLogo") = ObjEmployee.CompanyLogo

                                Else
                                    RowLogin("LastPunch") = CDate(LogRecordsView.Item(index).Item("LogDate")).ToString("dd-MMM-yyyy HH:mm:ss")
                                    ' Each later punch overwrites LastPunch and Duration, so the
                                    ' kept values come from the day's final punch. For example,
                                    ' punches at 09:00, 12:30 and 17:15 leave FirstPunch 09:00,
                                    ' LastPunch 17:15 and a Duration formatted from 495 minutes. A
                                    ' day with a single punch leaves both fields unset.
                                    RowLogin("Duration") = ObjDateFormat.ConvertMinuteToProperFormat(Math.Abs(DateDiff(DateInterval.Minute, RowLogin("LastPunch"), RowLogin("FirstPunch"))))

                                End If
                                index += 1
                            End While
                            ' Added after the punch loop, giving one row per day per work code.
                            TargetDataset.Tables("LogRecords").Rows.Add(RowLogin)
                        End If

                        rowlogdate = DateAdd(DateInterval.Day, 1, rowlogdate)
                    End While
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Works like the daily version, but keeps one LogRecords row per work code for the whole
    ''' range, with Duration formatted from the sum of each day's first-to-last span in minutes.
    ''' </summary>
    Public Sub Calculate_Summary_WorkCode_report(ByVal SourceDataset As DataSet, ByRef TargetDataset As AttendanceDetails, ByVal Fromdate As Date, ByVal ToDate As Date, ByVal ObjEmployee As Data.Master.Employee, ByVal WorkCodeList As ArrayList)
        Dim EmployeeAttdView As New DataView(SourceDataset.Tables(0), "EmployeeId=" & ObjEmployee.EmployeeId, "", DataViewRowState.CurrentRows)
        Dim ObjDateFormat As New Utilities.DateFormat
        Dim totalduration As Integer
        Dim index As Integer

        If EmployeeAttdView.Count > 0 Then
            For Workindex As Integer = 0 To WorkCodeList.Count - 1
                Dim WorkEmployeeAttdView As New DataView(EmployeeAttdView.ToTable, "WorkCode=" & WorkCodeList.Item(Workindex), "", DataViewRowState.CurrentRows)

                If WorkEmployeeAttdView.Count > 0 Then
                    Dim rowlogdate As DateTime = Fromdate.ToString("yyyy-MM-dd")
                    ' Identity fields come from the first matching row, while FirstPunch and
                    ' LastPunch are overwritten day by day, so they end up holding values from the
                    ' latest days in the range that had punches.
                    Dim RowLogin As DataRow = TargetDataset.Tables("LogRecords").NewRow
                    RowLogin("EmployeeCode") = WorkEmployeeAttdView.Item(0).Item("EmployeeCode")
                    RowLogin("EmployeeName") = WorkEmployeeAttdView.Item(0).Item("EmployeeName")
                    RowLogin("Department") = WorkEmployeeAttdView.Item(0).Item("DepartmentSName")
                    RowLogin("Company") = WorkEmployeeAttdView.Item(0).Item("CompanySName")
                    RowLogin("WorkCode") = WorkEmployeeAttdView.Item(0).Item("WorkCode")
                    RowLogin("WorkCodeName") = WorkEmployeeAttdView.Item(0).Item("WorkCodeName")
                    RowLogin("CompanyLogo") = ObjEmployee.CompanyLogo

                    Dim mincalculation As Integer = 0
                    While rowlogdate <= ToDate.ToString("yyyy-MM-dd")
                        Dim LogRecordsView As New DataView(WorkEmployeeAttdView.ToTable, "logDate >=#" & rowlogdate.ToString("yyyy-MM-dd") & " 00:00:00# and logDate <= #" & rowlogdate.ToString("yyyy-MM-dd") & " 23:59:59#", "logDate asc", DataViewRowState.CurrentRows)
                        index = 0
                        If LogRecordsView.Count > 0 Then
                            ' Reset for each day, so a day with a single punch contributes 0. For
                            ' example, two days with spans of 480 and 300 minutes give a total of
                            ' 780.
                            Dim mindiff As Integer = 0
                            While (LogRecordsView.Count > index)
                                If index = 0 Then
                                    RowLogin("FirstPunch") = CDate(LogRecordsView.Item(index).Item("LogDate")).ToString("dd-MMM-yyyy HH:mm:ss")
                                Else
                                    RowLogin("LastPunch") = CDate(LogRecordsView.Item(index).Item("LogDate")).ToString("dd-MMM-yyyy HH:mm:ss")
                                    ' Recomputed against FirstPunch at each later punch, so after
                                    ' the loop it holds the first-to-last span of the day.
                                    mindiff = Math.Abs(DateDiff(DateInterval.Minute, RowLogin("LastPunch"), RowLogin("FirstPunch")))
                                End If
                                index += 1
                            End While
                            mincalculation += mindiff
                        End If
                        rowlogdate = DateAdd(DateInterval.Day, 1, rowlogdate)
                    End While
                    RowLogin("Duration") = ObjDateFormat.ConvertMinuteToProperFormat(mincalculation)
                    TargetDataset.Tables("LogRecords").Rows.Add(RowLogin)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Prepares canteen punch logs and turns each into item and contribution rows, then binds them
    ''' to the daily or summary canteen layout.
    ''' </summary>
    Public Sub Generate_Canteen_Report()
        Dim Index As Integer
        Dim ObjError As New Data.Common.ErrorObj

        Dim ObjAttendanceDetails As New AttendanceDetails
        Dim ObjEmployee As New Data.Master.Employee


        Dim employeeindex As Integer = 0
        ' Adds "and" only when an earlier condition exists, giving either the old filter followed
        ' by the device condition, or the device condition alone.
        If FilterExpression <> "" Then
            FilterExpression += " and DeviceType = 'Canteen'  "
        Else
            FilterExpression += "  DeviceType = 'Canteen'  "
        End If
        ' Runs after the device condition is added and before the fetch, which receives the
        ' resulting FilterExpression.
        DateWiseFilterExpression()
        Manage.ReportManagement.GetEmployeeCanteenLogsInDatasset(ObjSourceDataset, FilterExpression, ObjError, FromDate, ToDate, " Asc")

        Index = 0
        ObjSourceDataset.AcceptChanges()

        If ObjSourceDataset.Tables(0).Rows.Count > 0 Then


            While ObjSourceDataset.Tables(0).Rows.Count > Index

                ' Null item names fall back to the work code, and null contributions become 0, so
                ' the CDbl calls in Calculate_Daily_Canteen_report do not receive DBNull.
                If IsDBNull(ObjSourceDataset.Tables(0).Rows(Index).Item("CanteenItemSName")) Then
                    ObjSourceDataset.Tables(0).Rows(Index).Item("CanteenItemSName") = ObjSourceDataset.Tables(0).Rows(Index).Item("WorkCode")
                End If

                If IsDBNull(ObjSourceDataset.Tables(0).Rows(Index).Item("EmployeeContribution")) Then
                    ObjSourceDataset.Tables(0).Rows(Index).Item("EmployeeContribution") = 0
                End If

                If IsDBNull(ObjSourceDataset.Tables(0).Rows(Index).Item("EmployerContribution")) Then
                    ObjSourceDataset.Tables(0).Rows(Index).Item("EmployerContribution") = 0
                End If
                Index = Index + 1
            End While

            ' Application.DoEvents after each employee lets the form process pending window
            ' messages during long runs.
            While employeeindex < objEmployeeList.Count
                Calculate_Daily_Canteen_report(ObjSourceDataset, ObjAttendanceDetails, objEmployeeList.Item(employeeindex))
                employeeindex = employeeindex + 1
                Application.DoEvents()
            End While
            ' GetReportDetails receives the same dataset before binding, and its ReportDetails
            ' table becomes the second data source.
            Me.GetReportDetails(ObjAttendanceDetails)

            ' create datasource
            Dim ObjReportsDataSource As New Microsoft.Reporting.WinForms.ReportDataSource
            ' Data source names must match the dataset names declared in the chosen .rdlc file for
            ' the viewer to bind the tables.
            ObjReportsDataSource.Name = "AttendanceDetails_CanteenRecords"
            ObjReportsDataSource.Value = ObjAttendanceDetails.Tables("CanteenRecords")

            Dim ObjReportsDataSource2 As New Microsoft.Reporting.WinForms.ReportDataSource
            ObjReportsDataSource2.Name = "AttendanceDetails_ReportDetails"
            ObjReportsDataSource2.Value = ObjAttendanceDetails.Tables("ReportDetails")

            rptViewer = New Microsoft.Reporting.WinForms.ReportViewer
            rptViewer.LocalReport.EnableExternalImages = True
            rptViewer.LocalReport.DataSources.Clear()
            rptViewer.LocalReport.DataSources.Add(ObjReportsDataSource)
            rptViewer.LocalReport.DataSources.Add(ObjReportsDataSource2)

            If ReportName = "Daily Canteen Report" Then
                rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\CanteenDailyReport.rdlc"
            Else
                rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\CanteenDailySummaryReport.rdlc"
            End If

        End If

        ' generate report
        If (ObjAttendanceDetails.Tables("CanteenRecords").Rows.Count > 0) Then
            Me.GenerateReport()
        Else
            ' Reached when the fetch returned no rows or no employee matched any row; Me.Close
            ' ends the form and Exit Sub skips the rest.
            MessageBox.Show("No LogRecords exists .", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' The ReportType parameter hides the field of the same name, so the Daily or consolidated
    ''' choice comes from the caller's argument. Unlike the canteen report, no device condition is
    ''' added to FilterExpression here.
    ''' </summary>
    Public Sub Generate_WorkCode_Canteen_Report(ByVal ReportType As String)


        Dim ObjError As New Data.Common.ErrorObj
        Dim ObjEmployee As New Data.Master.Employee
        Dim objWorkCodelist As New ArrayList
        Dim objAttendanceDetails As New AttendanceDetails

        Dim index As Integer = 0
        Dim employeeindex As Integer = 0

        Dim objWorkCodeListView As New DataView
        ' The order of this view fixes the column layout: the first work code fills "1d1" and
        ' "1d2", the second fills "2d1" and "2d2", and so on, in both Calculate methods.
        Manage.WorkCodeManagement.GetWorkCodeForCanteenList(objWorkCodeListView, ObjError)

        DateWiseFilterExpression()
        ' FromDate and ToDate stay strings here; the Calculate calls below convert them implicitly
        ' to Date.
        Manage.ReportManagement.GetEmployeeCanteenWorkCodeLogsInDatasset(ObjSourceDataset, FilterExpression, ObjError, FromDate, ToDate, " Asc")
        ObjSourceDataset.AcceptChanges()
        If ObjSourceDataset.Tables(0).Rows.Count > 0 Then
            While employeeindex < objEmployeeList.Count
                ' Any report type containing "Daily" gives one row per employee per day; any other
                ' type gives one row per employee for the whole range.
                If ReportType.Contains("Daily") Then
                    CalculateWorkCodewiseCanteenReport(objEmployeeList.Item(employeeindex), objWorkCodeListView, ObjSourceDataset, objAttendanceDetails, FromDate, ToDate)
                Else
                    CalculateWorkCodewiseCanteenConsolidatedReport(objEmployeeList.Item(employeeindex), objWorkCodeListView, ObjSourceDataset, objAttendanceDetails, FromDate, ToDate)
                End If
                employeeindex = employeeindex + 1
                Application.DoEvents()
            End While

            Me.GetReportDetails(objAttendanceDetails)

            Dim ObjReportsDataSource As New Microsoft.Reporting.WinForms.ReportDataSource
            ObjReportsDataSource.Name = "AttendanceDetails_EmployeeAttendance"
            ObjReportsDataSource.Value = objAttendanceDetails.Tables("EmployeeAttendance")

            Dim ObjReportsDataSource2 As New Microsoft.Reporting.WinForms.ReportDataSource
            ObjReportsDataSource2.Name = "AttendanceDetails_ReportDetails"
            ObjReportsDataSource2.Value = objAttendanceDetails.Tables("ReportDetails")

            rptViewer = New Microsoft.Reporting.WinForms.ReportViewer
            rptViewer.LocalReport.EnableExternalImages = True
            rptViewer.LocalReport.DataSources.Clear()
            rptViewer.LocalReport.DataSources.Add(ObjReportsDataSource)
            rptViewer.LocalReport.DataSources.Add(ObjReportsDataSource2)

            If ReportType.Contains("Daily") Then
                rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\WorkCodeDailyReport.rdlc"
            Else
                rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\WorkCodeConsolidatedReport.rdlc"
            End If

        End If

        ' An empty EmployeeAttendance table, whether from no fetched rows or an empty work-code
        ' list, leads to the message and closing the form.
        If (objAttendanceDetails.Tables("EmployeeAttendance").Rows.Count > 0) Then
            Me.GenerateReport()
        Else
            MessageBox.Show("No LogRecords exists .", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            Exit Sub
        End If

    End Sub


    ''' <summary>
    ''' Turns each of the employee's canteen punches into three CanteenRecords rows: the item taken
    ''' with Count 1, the employee contribution and the employer contribution, each carrying the
    ''' same employee, company and date fields.
    ''' </summary>
    Public Sub Calculate_Daily_Canteen_report(ByVal SourceDataset As DataSet, ByRef TargetDataset As AttendanceDetails, ByVal ObjEmployee As Data.Master.Employee)

        Dim Index As Integer
        Dim EmployeeAttdView As New DataView(SourceDataset.Tables(0), "EmployeeId=" & ObjEmployee.EmployeeId, "", DataViewRowState.CurrentRows)
        Dim ObjDateFormat As New Utilities.DateFormat

        Index = 0

        While Index < EmployeeAttdView.Count
            Dim rowempAttendance As DataRow = TargetDataset.Tables("CanteenRecords").NewRow
            Dim rowemployeecontribution As DataRow = TargetDataset.Tables("CanteenRecords").NewRow
            Dim rowemployercontribution As DataRow = TargetDataset.Tables("CanteenRecords").NewRow

            rowempAttendance("EmployeeCode") = EmployeeAttdView.Item(Index)("EmployeeCode")
            rowempAttendance("EmployeeName") = EmployeeAttdView.Item(Index)("EmployeeName")
            rowempAttendance("Department") = EmployeeAttdView.Item(Index)("DepartmentSName")
            rowempAttendance("Company") = EmployeeAttdView.Item(Index)("CompanySName")
            ' Date is stored as a yyyy-MM-dd string, dropping the punch time.
            rowempAttendance("Date") = CDate(EmployeeAttdView.Item(Index)("Logdate")).ToString("yyyy-MM-dd")
            rowempAttendance("CompanyLogo") = ObjEmployee.CompanyLogo



            rowemployeecontribution("EmployeeCode") = EmployeeAttdView.Item(Index)("EmployeeCode")
            rowemployeecontribution("EmployeeName") = EmployeeAttdView.Item(Index)("EmployeeName")
            rowemployeecontribution("Department") = EmployeeAttdView.Item(Index)("DepartmentSName")
            rowemployeecontribution("Company") = EmployeeAttdView.Item(Index)("CompanySName")
            rowemployeecontribution("Date") = CDate(EmployeeAttdView.Item(Index)("Logdate")).ToString("yyyy-MM-dd")

            ' On contribution rows, Count carries the amount from the log row, which
            ' Generate_Canteen_Report set to 0 where it was null.
            rowemployeecontribution("Count") = CDbl(EmployeeAttdView.Item(Index)("EmployeeContribution"))
            rowemployeecontribution("ItemCode") = "ZZZZZZZZZ"
            rowemployeecontribution("ItemName") = "Emp Cont"
            rowemployeecontribution("CompanyLogo") = ObjEmployee.CompanyLogo


            rowemployercontribution("EmployeeCode") = EmployeeAttdView.Item(Index)("EmployeeCode")
            rowemployercontribution("EmployeeName") = EmployeeAttdView.Item(Index)("EmployeeName")
            rowemployercontribution("Department") = EmployeeAttdView.Item(Index)("DepartmentSName")
            rowemployercontribution("Company") = EmployeeAttdView.Item(Index)("CompanySName")
            rowemployercontribution("Date") = CDate(EmployeeAttdView.Item(Index)("Logdate")).ToString("yyyy-MM-dd")
            rowemployercontribution("Count") = CDbl(EmployeeAttdView.Item(Index)("EmployerContribution"))
            rowemployercontribution("ItemName") = "Empr Cont"
            rowemployercontribution("ItemCode") = "ZZZZZZZZZZZ"
            rowemployercontribution("CompanyLogo") = ObjEmployee.CompanyLogo

            rowempAttendance("ItemCode") = EmployeeAttdView.Item(Index)("WorkCode")
            rowempAttendance("Count") = 1
            rowempAttendance("ItemName") = EmployeeAttdView.Item(Index)("CanteenItemSName")

            ' For a punch with work code 0, the item and both contributions come from the canteen
            ' timing windows. The first window containing the punch time wins and ends the search;
            ' if none matches, the values from the log row stay.
            If CInt(EmployeeAttdView.Item(Index)("WorkCode")) = 0 Then
                Dim objTimingView As New DataView
                Dim objError As New Data.Common.ErrorObj
                Manage.CanteenTimingManagement.GetCanteenTimingDetails(objTimingView, objError)

                Dim tindex As Integer
                tindex = 0
                While tindex < objTimingView.Count
                    Dim begindt, enddt As Date
                    ' Each window's BeginTime and EndTime are joined to the punch's date, so a
                    ' 12:00–14:00 window with a punch on the 5th becomes 12:00 to 14:00 on the
                    ' 5th.
                    begindt = CDate(CDate(EmployeeAttdView.Item(Index)("Logdate")).ToString("yyyy-MM-dd") + " " & objTimingView.Item(tindex)("BeginTime"))
                    enddt = CDate(CDate(EmployeeAttdView.Item(Index)("Logdate")).ToString("yyyy-MM-dd") + " " & objTimingView.Item(tindex)("EndTime"))

                    ' A window whose end time is earlier than its begin time crosses midnight. For a
                    ' punch before the begin time it is shifted to start the day before the punch and
                    ' end on the punch's date.
                    ' For example, 22:00–02:00 with a punch at 01:30 on the 5th becomes 22:00 on
                    ' the 4th to 02:00 on the 5th, which contains the punch.
                    If begindt > enddt Then
                        ' Without the shift below, a punch after the begin time falls in a window
                        ' ending the next day: 22:00–02:00 with a punch at 23:10 on the 5th gives
                        ' 22:00 on the 5th to 02:00 on the 6th.
                        enddt = DateAdd(DateInterval.Day, 1, enddt)

                        If CDate(EmployeeAttdView.Item(Index)("Logdate")) < begindt Then
                            begindt = DateAdd(DateInterval.Day, -1, begindt)
                            enddt = DateAdd(DateInterval.Day, -1, enddt)
                        End If
                    End If
                    ' Both bounds are inclusive, so a punch exactly at BeginTime or EndTime
                    ' matches.
                    If CDate(EmployeeAttdView.Item(Index)("Logdate")) >= begindt And CDate(EmployeeAttdView.Item(Index)("Logdate")) <= enddt Then
                        rowempAttendance("ItemCode") = objTimingView.Item(tindex)("DefaultItem")
                        rowempAttendance("ItemName") = objTimingView.Item(tindex)("CanteenItemSName")
                        rowemployeecontribution("Count") = CDbl(objTimingView.Item(tindex)("EmployeeContribution"))
                        rowemployercontribution("Count") = CDbl(objTimingView.Item(tindex)("EmployerContribution"))
                        Exit While
                    End If
                    tindex = tindex + 1
                End While

            End If


            ' The three rows are added in item, employee-contribution, employer-contribution order
            ' for every punch.
            TargetDataset.Tables("CanteenRecords").Rows.Add(rowempAttendance)
            TargetDataset.Tables("CanteenRecords").Rows.Add(rowemployeecontribution)
            TargetDataset.Tables("CanteenRecords").Rows.Add(rowemployercontribution)
            Index = Index + 1

        End While

    End Sub

    ''' <summary>
    ''' Adds one EmployeeAttendance row for each calendar day from Fromdate to ToDate with
    ''' per-work-code punch counts. A row is added even on days when the employee has no punches,
    ''' and then every code shows 0.
    ''' </summary>
    Public Sub CalculateWorkCodewiseCanteenReport(ByVal objemployee As Data.Master.Employee, ByVal objWorkCodeListView As DataView, ByVal ObjSourceDataset As DataSet, ByRef objTargetDataset As AttendanceDetails, ByVal Fromdate As Date, ByVal ToDate As Date)
        Dim objError As New Data.Common.ErrorObj
        Dim rowlogdate As DateTime
        rowlogdate = Fromdate.ToString("yyyy-MM-dd")

        While rowlogdate <= ToDate.ToString("yyyy-MM-dd")
            Dim Workindex As Integer = 0
            Dim rowempAttendance As DataRow = objTargetDataset.Tables("EmployeeAttendance").NewRow

            rowempAttendance("EmployeeId") = objemployee.EmployeeId
            rowempAttendance("EmployeeCode") = objemployee.EmployeeCode
            rowempAttendance("EmployeeName") = objemployee.EmployeeName
            rowempAttendance("Department") = objemployee.DepartmentSName
            rowempAttendance("Company") = objemployee.CompanySName
            ' The day is stored as a yyyy-MM-dd string in column "31d6".
            rowempAttendance("31d6") = rowlogdate.ToString("yyyy-MM-dd")
            rowempAttendance("CompanyLogo") = objemployee.CompanyLogo


            While objWorkCodeListView.Count > Workindex
                Dim workcodename As String = objWorkCodeListView.Item(Workindex).Item("WorKCodeName")
                Dim workcode As String = objWorkCodeListView.Item(Workindex).Item("WorKCode")

                ' Column names are built from the position, so the work code at index 0 writes its
                ' name to "1d1" and its count to "1d2". The table needs a pair for every entry in
                ' the list, because the DataRow indexer throws for an unknown column name.
                rowempAttendance(Workindex + 1 & "d1") = workcodename
                ' The filter quotes the work code and limits LogDate to this day from 00:00:00 to
                ' 23:59:59, so the view count is that code's punches on that day.
                Dim objemployeeAttendanceView As New DataView(ObjSourceDataset.Tables(0), "EmployeeId=" & objemployee.EmployeeId & " and WorkCode='" & workcode & "' and LogDate>=#" & rowlogdate.ToString("yyyy-MM-dd 00:00:00") & "# and LogDate<=#" & rowlogdate.ToString("yyyy-MM-dd 23:59:59") & "#", "", DataViewRowState.CurrentRows)
                If objemployeeAttendanceView.Count > 0 Then
                    rowempAttendance(Workindex + 1 & "d2") = objemployeeAttendanceView.Count
                Else
                    rowempAttendance(Workindex + 1 & "d2") = 0
                End If
                Workindex = Workindex + 1
            End While
            objTargetDataset.Tables("EmployeeAttendance").Rows.Add(rowempAttendance)
            rowlogdate = DateAdd(DateInterval.Day, 1, rowlogdate)
        End While

    End Sub

#End If
    ''' <summary>
    ''' Builds a single EmployeeAttendance row per employee, holding for each work code its name and
    ''' its punch count over the whole range from Fromdate 00:00:00 to ToDate 23:59:59.
    ''' </summary>
    Public Sub CalculateWorkCodewiseCanteenConsolidatedReport(ByVal objemployee As Data.Master.Employee, ByVal objWorkCodeListView As DataView, ByVal ObjSourceDataset As DataSet, ByRef objTargetDataset As AttendanceDetails, ByVal Fromdate As Date, ByVal ToDate As Date)
        Dim objError As New Data.Common.ErrorObj
        Dim Workindex As Integer = 0
        Dim rowempAttendance As DataRow = objTargetDataset.Tables("EmployeeAttendance").NewRow

        rowempAttendance("EmployeeId") = objemployee.EmployeeId
        rowempAttendance("EmployeeCode") = objemployee.EmployeeCode
        rowempAttendance("EmployeeName") = objemployee.EmployeeName
        rowempAttendance("Department") = objemployee.DepartmentSName
        rowempAttendance("Company") = objemployee.CompanySName
        rowempAttendance("CompanyLogo") = objemployee.CompanyLogo
        ' Set only inside the loop, so it stays False only for an empty work-code list, and then
        ' no row is added for the employee.
        Dim logData As Boolean = False
        While objWorkCodeListView.Count > Workindex
            logData = True
            Dim workcodename As String = objWorkCodeListView.Item(Workindex).Item("WorKCodeName")
            Dim workcode As String = objWorkCodeListView.Item(Workindex).Item("WorKCode")

            ' Uses the same position-based column pairs as the daily method, so both layouts
            ' follow the same work-code order.
            rowempAttendance(Workindex + 1 & "d1") = workcodename

            Dim rowlogdate As DateTime
            rowlogdate = Fromdate.ToString("yyyy-MM-dd")

            ' One filter spans the full range; for example, three punches with a code on the 3rd
            ' and two on the 5th give a count of 5.
            Dim objemployeeAttendanceView As New DataView(ObjSourceDataset.Tables(0), "EmployeeId=" & objemployee.EmployeeId & " and WorkCode='" & workcode & "' and LogDate>=#" & Fromdate.ToString("yyyy-MM-dd 00:00:00") & "# and LogDate<=#" & ToDate.ToString("yyyy-MM-dd 23:59:59") & "#", "", DataViewRowState.CurrentRows)
            If objemployeeAttendanceView.Count > 0 Then
                rowempAttendance(Workindex + 1 & "d2") = objemployeeAttendanceView.Count
            Else
                rowempAttendance(Workindex + 1 & "d2") = 0
            End If
            Workindex = Workindex + 1
        End While
        ' An employee with no punches still gets a row, with 0 under every code, as long as the
        ' work-code list has entries.
        If logData = True Then
            objTargetDataset.Tables("EmployeeAttendance").Rows.Add(rowempAttendance)
        End If


    End Sub

End Class
