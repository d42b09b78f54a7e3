' Builds work-code and canteen report data for the report viewer form from punch logs held in a
' DataSet, grouping by employee, work code and calendar day. The two Generate methods fetch logs
' into the form-level ObjSourceDataset and run a per-employee calculation for each entry of
' objEmployeeList. Those calculations write rows into a new AttendanceDetails dataset, whose
' tables are then bound to a fresh ReportViewer with a chosen .rdlc layout before GenerateReport
' runs. The Calculate methods only read the source table and append rows to the target. When no
' target rows result, a message is shown and the form closes.
#Region "Imports"

Imports Microsoft.Reporting.WinForms
Imports System.Data.OleDb
Imports eTimeTrackLiteLibrary

#End Region

Partial Public Class frmReportViewer
    Inherits System.Windows.Forms.Form

#Region "Variables"
    ''' <summary>
    ''' Minimum gap, in seconds, that a canteen punch with work code 0 must have over the last punch
    ''' whose slot was looked up before a slot lookup happens again. At its default of 0, any punch
    ''' at least one second later qualifies.
    ''' </summary>
    Public MinPunchDifference As Integer
#End Region

#Region "WorkCode"

    ''' <summary>
    ''' To Calculate the Daily wise WorkCode Report for the given Employeelist
    ''' </summary>
    ''' <param name="SourceDataset"></param>
    ''' <param name="TargetDataset"></param>
    ''' <param name="Fromdate"></param>
    ''' <param name="ToDate"></param>
    ''' <param name="ObjEmployee"></param>
    ''' <param name="WorkCodeList"></param>
    ''' <remarks></remarks>
    Public Sub Calculate_Daily_WorkCode_report(ByVal SourceDataset As DataSet, ByRef TargetDataset As AttendanceDetails, ByVal Fromdate As Date, ByVal ToDate As Date, ByVal ObjEmployee As eTimeTrackLiteLibrary.Data.Master.Employee, ByVal WorkCodeList As ArrayList)
        ' Rows for this employee only. The nested views below are built from ToTable snapshots of
        ' the previous view, so each filter narrows the one before it.
        Dim objEMPLogs As DataView = New DataView(SourceDataset.Tables(0), "EmployeeId=" & ObjEmployee.EmployeeId, "", DataViewRowState.CurrentRows)

        Dim objDateFormat As Utilities.DateFormat = New Utilities.DateFormat
        If objEMPLogs.Count > 0 Then
            For jint As Integer = 0 To WorkCodeList.Count - 1
                ' One output row is produced per work code per day that has at least one punch.
                ' Work codes without punches in the range add nothing.
                Dim Empdv As DataView = New DataView(objEMPLogs.ToTable, "WorkCode=" & WorkCodeList(jint), "", DataViewRowState.CurrentRows)
                If Empdv.Count > 0 Then
                    ' Formatting to yyyy-MM-dd and parsing back drops the time of day, so the loop
                    ' steps through whole days and includes ToDate itself.
                    Dim iDate As Date = CDate(Fromdate.ToString("yyyy-MM-dd"))
                    Do While iDate <= CDate(ToDate.ToString("yyyy-MM-dd"))
                        ' Same-day punches are sorted ascending, so index 0 is the day's first
                        ' punch and the last index is its last.
                        Dim objDateEMPDV As DataView = New DataView(Empdv.ToTable, "logDate >=#" + iDate.ToString("yyyy-MM-dd") + " 00:00:00# and logDate <= #" + iDate.ToString("yyyy-MM-dd") + " 23:59:59#", "logDate asc", DataViewRowState.CurrentRows)
                        Dim sint As Integer = 0
                        If objDateEMPDV.Count > 0 Then
                            Dim DRow As DataRow = TargetDataset.Tables("LogRecords").NewRow
                            Do While objDateEMPDV.Count > sint
                                ' Identity columns and FirstPunch are taken once, from the
                                ' earliest punch of the day.
                                If sint = 0 Then
                                    DRow("EmployeeCode") = objDateEMPDV(sint)("EmployeeCode")
                                    DRow("EmployeeName") = objDateEMPDV(sint)("EmployeeName")
                                    DRow("Department") = objDateEMPDV(sint)("DepartmentSName")
                                    DRow("Company") = objDateEMPDV(sint)("CompanySName")
                                    DRow("WorkCode") = objDateEMPDV(sint)("WorkCode")
                                    DRow("WorkCodeName") = objDateEMPDV(sint)("WorkCodeName")
                                    DRow("FirstPunch") = CDate(objDateEMPDV(sint)("LogDate")).ToString("dd-MMM-yyyy HH:mm:ss")
                                    DRow("Date") = iDate.ToString("dd-MMM-yyyy")
                                    DRow("CompanyLogo") = ObjEmployee.CompanyLogo
                                Else
                                    ' Every later punch overwrites LastPunch and recomputes
                                    ' Duration from FirstPunch, so after the loop they hold the
                                    ' day's last punch and the first-to-last span. Punches at
                                    ' 09:00, 12:30 and 17:45 give 525 minutes. A day with a single
                                    ' punch leaves LastPunch and Duration unset.
                                    DRow("LastPunch") = CDate(objDateEMPDV(sint)("LogDate")).ToString("dd-MMM-yyyy HH:mm:ss")
                                    DRow("Duration") = objDateFormat.ConvertMinuteToProperFormat((Math.Abs(DateDiff(DateInterval.Minute, CDate(DRow("LastPunch")), CDate(DRow("FirstPunch"))))))
                                End If

                                sint = sint + 1
                            Loop
                            TargetDataset.Tables("LogRecords").Rows.Add(DRow)
                        End If
                        iDate = DateAdd(DateInterval.Day, 1, iDate)
                    Loop
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' To calculate the Summary wise WorkCode Report for the given Employeelist
    ''' </summary>
    ''' <param name="SourceDataset"></param>
    ''' <param name="TargetDataset"></param>
    ''' <param name="Fromdate"></param>
    ''' <param name="ToDate"></param>
    ''' <param name="ObjEmployee"></param>
    ''' <param name="WorkCodeList"></param>
    ''' <remarks></remarks>
    Public Sub Calculate_Summary_WorkCode_report(ByVal SourceDataset As DataSet, ByRef TargetDataset As AttendanceDetails, ByVal Fromdate As Date, ByVal ToDate As Date, ByVal ObjEmployee As eTimeTrackLiteLibrary.Data.Master.Employee, ByVal WorkCodeList As ArrayList)
        Dim Empdv As DataView = New DataView(SourceDataset.Tables(0), "EmployeeId=" & ObjEmployee.EmployeeId, "", DataViewRowState.CurrentRows)

        Dim objDateFormat As Utilities.DateFormat = New Utilities.DateFormat
        If Empdv.Count > 0 Then
            For iint As Integer = 0 To WorkCodeList.Count - 1
                Dim EmpWorkCodedv As DataView = New DataView(Empdv.ToTable, "WorkCode=" & WorkCodeList(iint), "", DataViewRowState.CurrentRows)
                If EmpWorkCodedv.Count > 0 Then
                    Dim sDate As Date = CDate(Fromdate.ToString("yyyy-MM-dd"))
                    ' One row per employee and work code for the whole date range. Its identity
                    ' columns come from the first matching log.
                    Dim DRow As DataRow = TargetDataset.Tables("LogRecords").NewRow
                    DRow("EmployeeCode") = EmpWorkCodedv(0)("EmployeeCode")
                    DRow("EmployeeName") = EmpWorkCodedv(0)("EmployeeName")
                    DRow("Department") = EmpWorkCodedv(0)("DepartmentSName")
                    DRow("Company") = EmpWorkCodedv(0)("CompanySName")
                    DRow("WorkCode") = EmpWorkCodedv(0)("WorkCode")
                    DRow("WorkCodeName") = EmpWorkCodedv(0)("WorkCodeName")
                    DRow("CompanyLogo") = ObjEmployee.CompanyLogo
                    Dim TotalDurationInMinutes As Integer = 0
                    Do While sDate <= CDate(ToDate.ToString("yyyy-MM-dd"))

                        Dim objDateEMPDV As DataView = New DataView(EmpWorkCodedv.ToTable, "logDate >=#" + sDate.ToString("yyyy-MM-dd") + " 00:00:00# and logDate <= #" + sDate.ToString("yyyy-MM-dd") + " 23:59:59#", "logDate asc", DataViewRowState.CurrentRows)
                        Dim sint As Integer = 0
                        If objDateEMPDV.Count > 0 Then
                            ' Reset for each day, so a day with only one punch contributes 0
                            ' minutes.
                            Dim TotalduraMin As Integer = 0
                            Do While objDateEMPDV.Count > sint
                                If sint = 0 Then
                                    ' FirstPunch and LastPunch are overwritten on each day with
                                    ' punches, so the finished row shows the values of the latest
                                    ' days that set them, not of the whole range.
                                    DRow("FirstPunch") = CDate(objDateEMPDV(sint)("LogDate")).ToString("dd-MMM-yyyy HH:mm:ss")
                                Else
                                    DRow("LastPunch") = CDate(objDateEMPDV(sint)("LogDate")).ToString("dd-MMM-yyyy HH:mm:ss")

                                    ' Measured against the FirstPunch just written for this same
                                    ' day and overwritten by each later punch, so the final value
                                    ' is that day's first-to-last span.
                                    TotalduraMin = Math.Abs(DateDiff(DateInterval.Minute, CDate(DRow("LastPunch")), CDate(DRow("FirstPunch"))))
                                End If
                                sint = sint + 1
                            Loop
                            ' Daily spans are summed rather than measured across the range.
                            ' 08:00–16:00 on one day and 09:00–13:30 on the next give 480 + 270 =
                            ' 750 minutes.
                            TotalDurationInMinutes = TotalDurationInMinutes + TotalduraMin
                        End If
                        sDate = DateAdd(DateInterval.Day, 1, sDate)
                    Loop
                    DRow("Duration") = objDateFormat.ConvertMinuteToProperFormat(TotalDurationInMinutes)
                    TargetDataset.Tables("LogRecords").Rows.Add(DRow)
                End If
            Next
        End If
    End Sub

#End Region

#Region "Canteen"

    ''' <summary>
    ''' To Generate and show the Daily Canteen Report
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Generate_Canteen_Report()

        Dim objErrorObj As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim ObjTargetDataset As AttendanceDetails = New AttendanceDetails
        Dim objEmployee As New eTimeTrackLiteLibrary.Data.Master.Employee

        ' The canteen device clause is appended to the form-level FilterExpression itself, joined
        ' with "and" only when an expression already exists.
        If FilterExpression <> "" Then
            FilterExpression = FilterExpression & " and DeviceType = 'Canteen'  "
        Else
            FilterExpression = FilterExpression & "  DeviceType = 'Canteen'  "
        End If

        ' Runs after the device clause is added and before the fetch. The fetch takes
        ' FilterExpression together with FromDate, ToDate and an ascending order argument.
        DateWiseFilterExpression()
        eTimeTrackLiteLibrary.Manage.ReportManagement.GetEmployeeCanteenLogsInDatasset(ObjSourceDataset, FilterExpression, objErrorObj, FromDate, ToDate, " Asc")
        Dim iint As Integer = 0
        Dim jint As Integer = 0
        ObjSourceDataset.AcceptChanges()
        If ObjSourceDataset.Tables(0).Rows.Count > 0 Then

            ' Null fills keep later steps from failing. A missing item name falls back to the work
            ' code, and missing contributions become 0, so the CDbl conversions in
            ' Calculate_Daily_Canteen_report succeed.
            For iint = 0 To ObjSourceDataset.Tables(0).Rows.Count - 1
                If IsDBNull(ObjSourceDataset.Tables(0).Rows(iint)("CanteenItemSName")) Then
                    ObjSourceDataset.Tables(0).Rows(iint)("CanteenItemSName") = ObjSourceDataset.Tables(0).Rows(iint)("WorkCode")
                End If
                If IsDBNull(ObjSourceDataset.Tables(0).Rows(iint)("EmployeeContribution")) Then
                    ObjSourceDataset.Tables(0).Rows(iint)("EmployeeContribution") = 0
                End If
                If IsDBNull(ObjSourceDataset.Tables(0).Rows(iint)("EmployerContribution")) Then
                    ObjSourceDataset.Tables(0).Rows(iint)("EmployerContribution") = 0
                End If
            Next
            ' Each employee is processed against the same source and target datasets. DoEvents
            ' lets the form repaint and handle input between employees.
            Do While jint < objEmployeeList.Count

                Calculate_Daily_Canteen_report(ObjSourceDataset, ObjTargetDataset, objEmployeeList(jint))
                jint = jint + 1
                Application.DoEvents()
            Loop

            GetReportDetails(ObjTargetDataset)

            Dim CANTEENREPORT_DataSource As ReportDataSource = New ReportDataSource
            Dim REPORTDETAILS_DataSource As ReportDataSource = New ReportDataSource

            ' These data source names must match the dataset names declared in the .rdlc files for
            ' the viewer to bind the tables.
            CANTEENREPORT_DataSource.Name = "AttendanceDetails_CanteenRecords"
            CANTEENREPORT_DataSource.Value = ObjTargetDataset.Tables("CanteenRecords")
            REPORTDETAILS_DataSource.Name = "AttendanceDetails_ReportDetails"
            REPORTDETAILS_DataSource.Value = ObjTargetDataset.Tables("ReportDetails")

            rptViewer = New ReportViewer
            ' Lets the layout show images that are not embedded in the report itself.
            rptViewer.LocalReport.EnableExternalImages = True
            rptViewer.LocalReport.DataSources.Clear()
            rptViewer.LocalReport.DataSources.Add(CANTEENREPORT_DataSource)
            rptViewer.LocalReport.DataSources.Add(REPORTDETAILS_DataSource)
            ' Any report name other than the exact daily name loads the summary layout.
            If ReportName = "Daily Canteen Report" Then
                rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\CanteenDailyReport.rdlc"
            Else
                rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\CanteenDailySummaryReport.rdlc"
            End If
        End If
        ' Checked outside the source-row test, so an empty fetch also reaches the message and
        ' closes the form. GenerateReport runs only when rows were written.
        If ObjTargetDataset.Tables("CanteenRecords").Rows.Count > 0 Then
            GenerateReport()
        Else
            MessageBox.Show("No LogRecords exists .", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' To Generate and show the WorkCode wise Canteen Report
    ''' </summary>
    ''' <param name="ReportType"></param>
    ''' <remarks></remarks>
    Public Sub Generate_WorkCode_Canteen_Report(ByVal ReportType As String)

        Dim objErrorObj As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim objEmployee As New eTimeTrackLiteLibrary.Data.Master.Employee
        Dim ObjTargetDataset As AttendanceDetails = New AttendanceDetails
        Dim iint As Integer = 0
        Dim objWorkCodeListView As New DataView

        ' Work codes used for canteen items. Their order fixes which numbered column pair each
        ' code fills in the daily calculation.
        eTimeTrackLiteLibrary.Manage.WorkCodeManagement.GetWorkCodeForCanteenList(objWorkCodeListView, objErrorObj)
        DateWiseFilterExpression()
        ' FilterExpression is passed as it stands, without the device-type clause that the daily
        ' canteen report adds.
        eTimeTrackLiteLibrary.Manage.ReportManagement.GetEmployeeCanteenWorkCodeLogsInDatasset(ObjSourceDataset, FilterExpression, objErrorObj, FromDate, ToDate, " Asc")
        ObjSourceDataset.AcceptChanges()
        If ObjSourceDataset.Tables(0).Rows.Count > 0 Then
            Do While iint < objEmployeeList.Count
                ' Any ReportType containing "Daily" selects the per-day calculation and layout;
                ' every other value uses the consolidated ones.
                If ReportType.Contains("Daily") Then
                    CalculateWorkCodewiseCanteenReport(objEmployeeList(iint), objWorkCodeListView, ObjSourceDataset, ObjTargetDataset, CDate(FromDate), CDate(ToDate))
                Else
                    CalculateWorkCodewiseCanteenConsolidatedReport(objEmployeeList(iint), objWorkCodeListView, ObjSourceDataset, ObjTargetDataset, CDate(FromDate), CDate(ToDate))
                End If
                iint = iint + 1
                Application.DoEvents()
            Loop

            GetReportDetails(ObjTargetDataset)

            Dim ATTENDANCE_DataSource As ReportDataSource = New ReportDataSource
            ATTENDANCE_DataSource.Name = "AttendanceDetails_EmployeeAttendance"
            ATTENDANCE_DataSource.Value = ObjTargetDataset.Tables("EmployeeAttendance")
            Dim REPORTDETAILS_DataSource As ReportDataSource = New ReportDataSource
            REPORTDETAILS_DataSource.Name = "AttendanceDetails_ReportDetails"
            REPORTDETAILS_DataSource.Value = ObjTargetDataset.Tables("ReportDetails")

            rptViewer = New ReportViewer
            rptViewer.LocalReport.EnableExternalImages = True
            rptViewer.LocalReport.DataSources.Clear()
            rptViewer.LocalReport.DataSources.Add(ATTENDANCE_DataSource)
            rptViewer.LocalReport.DataSources.Add(REPORTDETAILS_DataSource)
            If ReportType.Contains("Daily") Then
                rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\WorkCodeDailyReport.rdlc"
            Else
                rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\WorkCodeConsolidatedReport.rdlc"
            End If
        End If
        ' An empty fetch leaves this table empty too, so it leads to the message and the form
        ' closing.
        If ObjTargetDataset.Tables("EmployeeAttendance").Rows.Count > 0 Then
            GenerateReport()
        Else
            MessageBox.Show("No LogRecords exists .", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' To calculate the Daily canteen Report for the given Employee
    ''' </summary>
    ''' <param name="SourceDataset"></param>
    ''' <param name="TargetDataset"></param>
    ''' <param name="ObjEmployee"></param>
    ''' <remarks></remarks>
    Public Sub Calculate_Daily_Canteen_report(ByVal SourceDataset As DataSet, ByRef TargetDataset As AttendanceDetails, ByVal ObjEmployee As eTimeTrackLiteLibrary.Data.Master.Employee)
        Dim iint As Integer

        ' Start value far before any log, so the first punch with work code 0 always passes the
        ' gap test.
        Dim TempTransDate As Date = "1900-01-01"
        Dim dv As DataView = New DataView(SourceDataset.Tables(0), "EmployeeId=" & ObjEmployee.EmployeeId, "Logdate asc", DataViewRowState.CurrentRows)
        Dim objDateFormat As Utilities.DateFormat = New Utilities.DateFormat
        ' Each log yields three CanteenRecords rows: the item taken, with count 1; the employee
        ' contribution amount; and the employer contribution amount. The two contribution rows
        ' carry fixed item names and codes.
        For iint = 0 To dv.Count - 1

            Dim InitRow1 As DataRow = TargetDataset.Tables("CanteenRecords").NewRow
            Dim InitRow2 As DataRow = TargetDataset.Tables("CanteenRecords").NewRow
            Dim InitRow3 As DataRow = TargetDataset.Tables("CanteenRecords").NewRow

            InitRow1("EmployeeCode") = dv(iint)("EmployeeCode")
            InitRow1("EmployeeName") = dv(iint)("EmployeeName")
            InitRow1("Department") = dv(iint)("DepartmentSName")
            InitRow1("Company") = dv(iint)("CompanySName")
            InitRow1("Date") = CDate(dv(iint)("Logdate")).ToString("yyyy-MM-dd")
            InitRow1("CompanyLogo") = ObjEmployee.CompanyLogo

            InitRow2("EmployeeCode") = dv(iint)("EmployeeCode")
            InitRow2("EmployeeName") = dv(iint)("EmployeeName")
            InitRow2("Department") = dv(iint)("DepartmentSName")
            InitRow2("Company") = dv(iint)("CompanySName")
            InitRow2("Date") = CDate(dv(iint)("Logdate")).ToString("yyyy-MM-dd")
            InitRow2("Count") = CDbl(dv(iint)("EmployeeContribution"))
            InitRow2("ItemCode") = "ZZZZZZZZZ"
            InitRow2("ItemName") = "Emp Cont"
            InitRow2("CompanyLogo") = ObjEmployee.CompanyLogo

            InitRow3("EmployeeCode") = dv(iint)("EmployeeCode")
            InitRow3("EmployeeName") = dv(iint)("EmployeeName")
            InitRow3("Department") = dv(iint)("DepartmentSName")
            InitRow3("Company") = dv(iint)("CompanySName")
            InitRow3("Date") = CDate(dv(iint)("Logdate")).ToString("yyyy-MM-dd")
            InitRow3("Count") = CDbl(dv(iint)("EmployerContribution"))
            InitRow3("ItemName") = "Empr Cont"
            InitRow3("ItemCode") = "ZZZZZZZZZZZ"
            InitRow3("CompanyLogo") = ObjEmployee.CompanyLogo

            ' By default, the item is the log's own work code and item name. For work code 0, the
            ' timing lookup below may replace it.
            InitRow1("ItemCode") = dv(iint)("WorkCode")
            InitRow1("Count") = 1
            InitRow1("ItemName") = dv(iint)("CanteenItemSName")


            ' Only punches with work code 0 are mapped to a canteen timing slot.
            If CInt(dv(iint)("WorkCode")) = 0 Then

                ' TempTransDate moves only when a lookup happens, so the gap is measured from this
                ' employee's last looked-up punch. With MinPunchDifference 60, punches at 12:00:00
                ' and 12:00:40 are 40 seconds apart, so the second keeps the values from its log
                ' row.
                If DateDiff(DateInterval.Second, TempTransDate, CDate(dv(iint)("Logdate"))) > MinPunchDifference Then
                    TempTransDate = CDate(dv(iint)("Logdate"))
                    Dim dview As New DataView
                    Dim errobj As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
                    ' Timing slots are fetched again for every qualifying punch.
                    eTimeTrackLiteLibrary.Manage.CanteenTimingManagement.GetCanteenTimingDetails(dview, errobj)
                    Dim jint As Integer

                    For jint = 0 To dview.Count - 1
                        Dim FromdateTime As Date
                        Dim TodateTime As Date
                        ' Slot bounds join the punch's date with the slot's BeginTime and EndTime
                        ' text.
                        FromdateTime = CDate(CDate(dv(iint)("Logdate")).ToString("yyyy-MM-dd") & " " & dview(jint)("BeginTime"))
                        TodateTime = CDate(CDate(dv(iint)("Logdate")).ToString("yyyy-MM-dd") & " " & dview(jint)("EndTime"))

                        ' Begin later than end means the slot crosses midnight. A punch before the
                        ' begin time falls in the slot that began the previous day; otherwise the
                        ' slot begins on the log day. For example, a 22:00–02:00 slot covers a
                        ' punch at 01:30.
                        If FromdateTime > TodateTime Then
                            TodateTime = DateAdd(DateInterval.Day, 1, TodateTime)
                            If CDate(dv(iint)("Logdate")) < FromdateTime Then
                                FromdateTime = DateAdd(DateInterval.Day, -1, FromdateTime)
                                TodateTime = DateAdd(DateInterval.Day, -1, TodateTime)
                            End If
                        End If

                        ' Bounds are inclusive and the first matching slot wins. With no match,
                        ' the three rows keep the log's own item and contribution values.
                        If CDate(dv(iint)("Logdate")) >= FromdateTime And CDate(dv(iint)("Logdate")) <= TodateTime Then
                            InitRow1("ItemCode") = dview(jint)("DefaultItem")
                            InitRow1("ItemName") = dview(jint)("CanteenItemSName")
                            InitRow2("Count") = CDbl(dview(jint)("EmployeeContribution"))
                            InitRow3("Count") = CDbl(dview(jint)("EmployerContribution"))
                            Exit For
                        End If
                    Next
                End If

            End If

            ' All three rows are added for every log, whether or not a slot matched.
            TargetDataset.Tables("CanteenRecords").Rows.Add(InitRow1)
            TargetDataset.Tables("CanteenRecords").Rows.Add(InitRow2)
            TargetDataset.Tables("CanteenRecords").Rows.Add(InitRow3)
        Next
    End Sub
    ''' <summary>
    ''' To calculate the Daily WorkCode wise Canteen Report for the given Employee
    ''' </summary>
    ''' <param name="objemployee"></param>
    ''' <param name="objWorkCodeListView"></param>
    ''' <param name="ObjSourceDataset"></param>
    ''' <param name="objTargetDataset"></param>
    ''' <param name="Fromdate"></param>
    ''' <param name="ToDate"></param>
    ''' <remarks></remarks>
    Public Sub CalculateWorkCodewiseCanteenReport(ByVal objemployee As eTimeTrackLiteLibrary.Data.Master.Employee, ByVal objWorkCodeListView As DataView, ByVal ObjSourceDataset As DataSet, ByRef objTargetDataset As AttendanceDetails, ByVal Fromdate As Date, ByVal ToDate As Date)
        Dim objErrorObj As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim iDate As Date = CDate(Fromdate.ToString("yyyy-MM-dd"))
        ' A row is added for every day in the range, with counts of 0 on days without logs.
        Do While iDate <= CDate(ToDate.ToString("yyyy-MM-dd"))
            Dim DRow As DataRow
            DRow = objTargetDataset.Tables("EmployeeAttendance").NewRow
            DRow("EmployeeId") = objemployee.EmployeeId
            DRow("EmployeeCode") = objemployee.EmployeeCode
            DRow("EmployeeName") = objemployee.EmployeeName
            DRow("Department") = objemployee.DepartmentSName
            DRow("Company") = objemployee.CompanySName
            ' Column 31d6 holds the date. Work code i, counted from 0, fills column (i+1)d1 with
            ' its name and (i+1)d2 with its log count, so the third code writes 3d1 and 3d2.
            ' EmployeeAttendance needs a column pair for every listed work code, or the row
            ' indexer throws.
            DRow("31d6") = iDate.ToString("yyyy-MM-dd")
            DRow("CompanyLogo") = objemployee.CompanyLogo
            For iint As Integer = 0 To objWorkCodeListView.Count - 1
                Dim WorkCodeName As String = CStr(objWorkCodeListView(iint)("WorKCodeName"))
                Dim WorkCode As String = CStr(objWorkCodeListView(iint)("WorKCode"))
                DRow(CStr(iint + 1) & "d1") = WorkCodeName
                ' Filters the whole source table each time, matching the employee, the work code
                ' as quoted text and the day's full time span from 00:00:00 to 23:59:59.
                Dim objLogView As DataView = New DataView(ObjSourceDataset.Tables(0), "EmployeeId=" & objemployee.EmployeeId & " and WorkCode='" & WorkCode & "' and LogDate>=#" & iDate.ToString("yyyy-MM-dd 00:00:00") & "# and LogDate<=#" & iDate.ToString("yyyy-MM-dd 23:59:59") & "#", "", DataViewRowState.CurrentRows)
                If objLogView.Count > 0 Then
                    DRow(CStr(iint + 1) & "d2") = objLogView.Count
                Else
                    DRow(CStr(iint + 1) & "d2") = 0
                End If
            Next
            objTargetDataset.Tables("EmployeeAttendance").Rows.Add(DRow)
            iDate = DateAdd(DateInterval.Day, 1, iDate)
        Loop
    End Sub

#End Region


End Class
