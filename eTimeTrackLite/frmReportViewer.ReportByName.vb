Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master
Imports Microsoft.Reporting.WinForms

''' <summary>
''' The report chosen on Load by ReportName, the monthly generate step, the shared helpers (report
''' details, dates, source data, showing the viewer), the daily and log calculations, the summary,
''' employee details and leave summary reports, and the fields the filter forms set for them.
''' </summary>
Partial Public Class frmReportViewer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read only by AddAttendanceLogRow. It fills ContactNo from the source day only when this is
    ''' True and the AttendanceLog table has that column.
    ''' </summary>
    Public ShowContactNo As Boolean
    ''' <summary>
    ''' Copied unchanged into the GroupType column of the ReportDetails heading row that each layout
    ''' prints.
    ''' </summary>
    Public GroupType As String = ""
    ''' <summary>
    ''' Rows with CompanyId, Designation and EmployeeCount. When this is set and ReportType is a
    ''' designation sheet, Generate_Monthly_Report walks these rows instead of the employee list,
    ''' passing each value through CStr.
    ''' </summary>
    Public dtEmpCountWithDesignation As DataTable
    Public dtEmployeesList As DataTable
    ''' <summary>
    ''' Appended as text after "yyyy-MM-dd " to form each day's upper bound in
    ''' Calculate_Random_Check, so it must read as a time of day inside a # date literal. Punches
    ''' after it on that day are not counted.
    ''' </summary>
    Public CheckTime As String = ""
    ''' <summary>
    ''' The run length Calculate_Continous_Abnormal waits for before adding days. With 1, every
    ''' matching day is added once. With 3, a run of days 1 to 4 adds days 1 to 3 on day 3 and then
    ''' day 4 on its own.
    ''' </summary>
    Public ContiousAbnormallydays As Integer
    Public arrCompanyId As ArrayList
    Public arrDepartmentId As ArrayList
    Public WorkDurationTransactionCode As String = ""
    Public NormalOTTransactionCode As String = ""
    Public HolidayOTTransactionCode As String = ""
    Public WeeklyOffOTTransactionCode As String = ""

    ''' <summary>Generates the report ReportName asks for (called from the Load handler).</summary>
    Private Sub GenerateReportByName()
        ' Each case is matched against the exact text the filter forms set, spaces included, so "
        ' Memo " matches only with its surrounding spaces. A name listed nowhere reaches the Case
        ' Else.
        Select Case ReportName
            Case "Daily Canteen Report", "Canteen Summary Report"
                Generate_Canteen_Report()
            Case "Work Code Report(Daily)", "Work Code Report(Consolidated)"
                Generate_WorkCode_Canteen_Report(ReportName)
            Case "Daily Snapshot Report"
                Generate_DailyLogSnapshot_Report()
            Case "Device Logs Count Report"
                Generate_LogCount_Report()
            Case "Manual Entries Report"
                Generate_Manual_Entries_Report()
            Case "Leave Entries Report"
                Generate_Leave_Entries_Report()
            Case "OutDoor Entries Report"
                Generate_OutDoor_Entries_Report()
            Case "Yearly Summary Report"
                Generate_Yearly_Status_Report()
            Case "Random Check Report", "Daily Log Report", "Log Records Report"
                Generate_LogRecords_Report()
            Case "Company Graph", "Department Graph", "Employee Graph", "Company Employement Type Matrix", "Department Employement Type Matrix", "Department Summary Report"
                Generate_Summary_Report()
            Case "Employee Details Report"
                Generate_Employee_Details_Report()
            Case "Leave Summary Report"
                Generate_Leave_Summary_Report()
            Case "Daily Sheet Designation", "Monthly Status Report", "MUSTER ROLL CUM WAGES REGISTER", "FORM J", "Detailed FORM J", "Employee Shift Scheduler",
                 "Monthly Late Arrival/Early Departure Report", "Custom Monthly Status Report", "Monthly First In Report",
                 "Monthly Duration Summary Report", "Monthly CSV Export Report", "Custom OT Report"
                Generate_Monthly_Report()
            ' An empty case keeps Load from building any other report over the memo.
            Case " Memo "
                ' frmGenerateMemo has built the memo's report and placed it on this form.
            Case Else
                ' The daily path picks its calculation again from ReportName and ReportType:
                ' IN/OUT punch, last day status, daily exception, or plain daily attendance. The
                ' plain daily path in turn hands the continuous abnormal report to
                ' Calculate_Continous_Abnormal.
                Generate_Daily_Exception_Attendence()
        End Select
    End Sub

    ''' <summary>One EmployeeAttendance row per employee (or designation) over the period, by the
    ''' calculation ReportName and ReportType name; the CSV exports write their file instead.</summary>
    Private Sub Generate_Monthly_Report()
        ' A typed AttendanceDetails dataset. The Calculate methods add EmployeeAttendance rows,
        ' getAttendanceDates adds the Dates row and GetReportDetails adds the heading row, and
        ' these three tables are what the viewer binds.
        Dim Target As New AttendanceDetails
        Dim DayFrom As Date = ToDay(FromDate)
        ' Days is the gap between the first and last day, not the count of days. A period from the
        ' 1st to the 31st of a month gives 30, and each Calculate method receives this value
        ' together with DayFrom.
        Dim Days As Integer = CInt(ToDay(ToDate).Subtract(DayFrom).TotalDays)
        ' Fills ObjSourceDataset with the calculated days of the period that also match
        ' FilterExpression. On a load error a message is shown, but this method carries on with
        ' whatever the dataset holds.
        LoadReportData(FilterExpression, FromDate, ToDate, ObjSourceDataset)
        ' ReportName is tested before ReportType, so the monthly CSV export always writes its own
        ' file whatever type was chosen. Each export branch works from the loaded rows and the
        ' employee list, then closes the form without building a viewer.
        If ReportName = "Monthly CSV Export Report" Then
            ExportToExcelMonthlySummaryDetailsForSpine(ObjSourceDataset.Tables(0), objEmployeeList)
            Me.Close()
            Exit Sub
        ElseIf ReportType = "CSV Export" Then
            ExportToExcelMonthlySummaryDetails(ObjSourceDataset.Tables(0), objEmployeeList)
            Me.Close()
            Exit Sub
        ElseIf ReportType = "CSV Export(Short Report)" Then
            ExportToExcelMonthlyShortSummaryDetails(ObjSourceDataset.Tables(0), objEmployeeList)
            Me.Close()
            Exit Sub
        End If
        ' Built from whole days so the Dates columns start at the period's first day.
        ' getAttendanceDates caps the day headings at 31.
        getAttendanceDates(DayFrom, ToDay(ToDate), Target)
        ' Both designation types take this branch only when the designation table was supplied.
        ' With the table left Nothing they go to the per-employee loop instead.
        If (ReportType = "Monthly Sheet Designation" Or ReportType = "Daily Sheet Designation") AndAlso dtEmpCountWithDesignation IsNot Nothing Then
            For Each Row As DataRow In dtEmpCountWithDesignation.Rows
                CalculateMonthlySheetDesignationSummary(CStr(Row("CompanyId")), CStr(Row("Designation")), CStr(Row("EmployeeCount")), Days, DayFrom, ObjSourceDataset, Target)
            Next
        Else
            For Each objEmployee As Employee In objEmployeeList
                ' ReportName wins over ReportType. "Monthly Status Report" with type "OT Summary"
                ' runs CalculateOTSummary, while "FORM J" runs CalculateFormJdetails whatever the
                ' type. Two types reuse name calculations: "Monthly Hour Wise Summary" and
                ' "Late+Early Muster Detail" call the same methods as the duration summary and
                ' late/early names.
                Select Case ReportName
                    Case "FORM J", "Detailed FORM J"
                        CalculateFormJdetails(objEmployee, Days, DayFrom, ObjSourceDataset, Target)
                    Case "MUSTER ROLL CUM WAGES REGISTER"
                        CalculateBasicMusterRoll(objEmployee, Days, DayFrom, ObjSourceDataset, Target)
                    Case "Monthly First In Report"
                        CalculateMonthlyFirstInDetails(objEmployee, Days, DayFrom, ObjSourceDataset, Target)
                    Case "Monthly Late Arrival/Early Departure Report"
                        CalculateMonthlyLateArrivalEarlyDepartureReport(objEmployee, Days, DayFrom, ObjSourceDataset, Target)
                    Case "Monthly Duration Summary Report"
                        CalculateMonthlyDurationSummary(objEmployee, Days, DayFrom, ObjSourceDataset, Target)
                    Case "Custom OT Report"
                        CalculateCustomOTDetails(objEmployee, Days, DayFrom, ObjSourceDataset, Target, ReportType)
                    Case "Employee Shift Scheduler"
                        ' Unlike its neighbours, this call takes DayFrom before Days.
                        CalculateEmployeeShiftSchedulerDetails(objEmployee, DayFrom, Days, ObjSourceDataset, Target)
                    Case Else
                        Select Case ReportType
                            Case "Summary Report"
                                CalculateMonthlySummary(objEmployee, Days, DayFrom, ObjSourceDataset, Target)
                            Case "OT Summary"
                                CalculateOTSummary(objEmployee, Days, DayFrom, ObjSourceDataset, Target, ReportType)
                            Case "Detailed Work Duration"
                                CalculateDetailedWorkingDuration(objEmployee, Days, DayFrom, ObjSourceDataset, Target)
                            Case "Detailed Work Duration(Four Punch)"
                                CalculateDetailedWorkingDurationFourPunch(objEmployee, Days, DayFrom, ObjSourceDataset, Target)
                            Case "Periodwise Report"
                                CalculatePeriodwiseReportSummary(objEmployee, Days, DayFrom, ObjSourceDataset, Target)
                            Case "Monthly Hour Wise Summary"
                                CalculateMonthlyDurationSummary(objEmployee, Days, DayFrom, ObjSourceDataset, Target)
                            Case "Late+Early Muster Detail"
                                CalculateMonthlyLateArrivalEarlyDepartureReport(objEmployee, Days, DayFrom, ObjSourceDataset, Target)
                            Case Else
                                ' Any type not listed above, including an empty one, gets the
                                ' basic working duration calculation.
                                CalculateBasicWorkingDuration(objEmployee, Days, DayFrom, ObjSourceDataset, Target)
                        End Select
                End Select
                ' Lets the form repaint between employees on a long list. Other UI events can also
                ' run while Target is only partly filled.
                Application.DoEvents()
            Next
        End If
        ' Added after the calculations so the heading row is the single ReportDetails row,
        ' whichever path was taken.
        GetReportDetails(Target)
        ' A new viewer is made each time. The ReportDataSource names must equal the dataset names
        ' in the bound .rdlc layout, "AttendanceDetails_" followed by the table name, or the
        ' layout finds no data.
        rptViewer = New ReportViewer
        rptViewer.LocalReport.EnableExternalImages = True
        rptViewer.LocalReport.DataSources.Clear()
        rptViewer.LocalReport.DataSources.Add(New ReportDataSource("AttendanceDetails_EmployeeAttendance", Target.Tables("EmployeeAttendance")))
        rptViewer.LocalReport.DataSources.Add(New ReportDataSource("AttendanceDetails_Dates", Target.Tables("Dates")))
        rptViewer.LocalReport.DataSources.Add(New ReportDataSource("AttendanceDetails_ReportDetails", Target.Tables("ReportDetails")))
        rptViewer.LocalReport.DisplayName = ReportName
        ' Only EmployeeAttendance decides. A period with Dates and heading rows but no employee
        ' rows shows the message and closes the form.
        If Target.Tables("EmployeeAttendance").Rows.Count > 0 Then
            GenerateReport()
        Else
            MessageBox.Show("No AttendanceLog exists .", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        End If
    End Sub

    ''' <summary>The day of a date the filter forms pass, plain or wrapped in # delimiters.</summary>
    Private Shared Function ToDay(ByVal Value As String) As Date
        ' Strips every # and the surrounding blanks before CDate, so a value with or without #
        ' delimiters gives the same Date. CDate parses in the current culture, so day and month
        ' order follow it, and .Date drops any time of day.
        Return CDate(Value.Replace("#", "").Trim()).Date
    End Function

    ''' <summary>Shows the report built in rptViewer on this form.</summary>
    Private Sub GenerateReport()
        ' The viewer is added, docked to fill the form and brought to the front so it covers the
        ' form's other controls. RefreshReport at the end renders it, so data sources and
        ' parameters must be set before this is called.
        Me.Controls.Add(rptViewer)
        rptViewer.Dock = DockStyle.Fill
        rptViewer.BringToFront()
        Me.Text = ReportName
        Me.WindowState = FormWindowState.Maximized
        rptViewer.RefreshReport()
    End Sub

    ''' <summary>The heading row every layout prints: report name, period, printing time and user.</summary>
    Private Sub GetReportDetails(ByVal TargetDataset As DataSet)
        ' Uses the typed table's NewRow so every layout column exists. GetReportDetails is called
        ' once per report, giving one heading row.
        Dim Row As DataRow = TargetDataset.Tables("ReportDetails").NewRow()
        Row("ReportName") = ReportName
        Row("FromDate") = ToDay(FromDate).ToString("dd-MMM-yyyy")
        Row("ToDate") = ToDay(ToDate).ToString("dd-MMM-yyyy")
        ' The moment of printing in local time, not a date of the period.
        Row("PrintDate") = Now.ToString("MMM dd yyyy HH:mm")
        ' With no logged-in user, the user columns stay empty rather than failing.
        If Main.objLoginUser IsNot Nothing Then
            Row("UserName") = Main.objLoginUser.Login
            Row("UserRole") = Main.objLoginUser.RoleName
        End If
        ' Taken from FromDate alone, so a period crossing into a second month is labelled with the
        ' first month.
        Row("Month") = ToDay(FromDate).ToString("MMMM yyyy")
        Row("GroupType") = GroupType
        TargetDataset.Tables("ReportDetails").Rows.Add(Row)
    End Sub

    ''' <summary>The column headings of the day-wise layouts: day n of the period as "dd ddd", and
    ''' the twelve month names from the first month on.</summary>
    Private Sub getAttendanceDates(ByVal Fromdate As Date, ByVal ToDate As Date, ByVal TargetDataset As DataSet)
        Dim Row As DataRow = TargetDataset.Tables("Dates").NewRow()
        Dim Day As Date = Fromdate
        ' Columns "1" to "31" hold the period's days from the first on. Days after the 31st get no
        ' column, and with a 28-day period columns 29 to 31 stay empty.
        For i As Integer = 1 To 31
            If Day > ToDate Then Exit For
            Row(CStr(i)) = Day.ToString("dd ddd")
            Day = Day.AddDays(1)
        Next
        ' The twelve month names run from FromDate's month regardless of ToDate. A period starting
        ' in March gives MonthName1 as March and MonthName12 as February of the next year.
        For i As Integer = 1 To 12
            Row("MonthName" & i) = Fromdate.AddMonths(i - 1).ToString("MMM-yyyy")
        Next
        TargetDataset.Tables("Dates").Rows.Add(Row)
    End Sub

    ''' <summary>The calculated days from FromDate to ToDate that match Filter.</summary>
    Private Sub LoadReportData(ByVal Filter As String, ByVal FromDate As String, ByVal ToDate As String, ByRef SourceDataset As DataSet)
        Dim objError As New ErrorObj
        ' The # literals use yyyy-MM-dd so the filter reads the same in any culture. Both bounds
        ' are inclusive whole days.
        Dim DateFilter As String = "AttendanceDate>=#" & ToDay(FromDate).ToString("yyyy-MM-dd") & "# and AttendanceDate<=#" & ToDay(ToDate).ToString("yyyy-MM-dd") & "#"
        ' Wrapping the caller's filter in parentheses keeps an "or" inside it from escaping the
        ' date bounds: "A or B" becomes "(A or B) and AttendanceDate>=...".
        If Filter <> "" Then DateFilter = "(" & Filter & ") and " & DateFilter
        Manage.ReportManagement.LoadReportData(DateFilter, objError, SourceDataset)
        ' The error is only reported. The callers still go on to build and show whatever rows were
        ' loaded.
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>Copies a calculated day into an AttendanceLog row: same-named columns, the short
    ''' names of company, department and category, times as HH:mm and minutes as hh:mm.</summary>
    Private Sub AddAttendanceLogRow(ByVal Source As DataRowView, ByVal TargetDataset As DataSet, ByVal objEmployee As Employee)
        Dim Target As DataTable = TargetDataset.Tables("AttendanceLog")
        Dim Row As DataRow = Target.NewRow()
        Dim Format As New Utilities.DateFormat
        ' Walks the target's columns, so only columns both tables share are copied. A DBNull
        ' source value leaves the target cell unset.
        For Each Column As DataColumn In Target.Columns
            If Source.DataView.Table.Columns.Contains(Column.ColumnName) AndAlso Not IsDBNull(Source(Column.ColumnName)) Then
                Dim Value As Object = Source(Column.ColumnName)
                If TypeOf Value Is Date Then
                    ' AttendanceDate keeps its day, while any other date-typed column is cut to
                    ' HH:mm.
                    Row(Column) = If(Column.ColumnName = "AttendanceDate", CDate(Value).ToString("dd-MMM-yyyy"), CDate(Value).ToString("HH:mm"))
                ElseIf Column.ColumnName = "Duration" Or Column.ColumnName = "LateBy" Or Column.ColumnName = "EarlyBy" Or Column.ColumnName = "OverTime" Then
                    ' These four columns hold minutes, which ConvertMinuteToProperFormat turns
                    ' into hh:mm text. The value must convert with CInt.
                    Row(Column) = Format.ConvertMinuteToProperFormat(CInt(Value))
                Else
                    Row(Column) = Value.ToString()
                End If
            End If
        Next
        ' These read the source's short-name columns directly, so the source must have them. They
        ' overwrite any same-named value the loop copied.
        Row("Company") = Source("CompanySName").ToString()
        Row("Department") = Source("DepartmentSName").ToString()
        Row("ShiftName") = Source("ShiftSName").ToString()
        If Target.Columns.Contains("Category") Then Row("Category") = Source("CategorySName").ToString()
        If Target.Columns.Contains("CompanyLogo") Then Row("CompanyLogo") = ShowCompanyLogo
        If ShowContactNo AndAlso Target.Columns.Contains("ContactNo") Then Row("ContactNo") = Source("ContactNo").ToString()
        Target.Rows.Add(Row)
    End Sub

    Private Function EmployeeDays(ByVal SourceDataset As DataSet, ByVal objEmployee As Employee, ByVal FromDate As Date, ByVal ToDate As Date) As DataView
        ' EmployeeId is placed unquoted, so it must be numeric. Both day bounds are inclusive, and
        ' the view is sorted by AttendanceDate, which Calculate_Last_DayStatus and
        ' Calculate_Continous_Abnormal depend on.
        Return New DataView(SourceDataset.Tables(0), "EmployeeId=" & objEmployee.EmployeeId & " and AttendanceDate>=#" & FromDate.ToString("yyyy-MM-dd") &
                            "# and AttendanceDate<=#" & ToDate.ToString("yyyy-MM-dd") & "#", "AttendanceDate", DataViewRowState.CurrentRows)
    End Function

    ''' <summary>The employee's calculated days of the period (the filter form's status and shift
    ''' terms are already in the source); a short-worked report keeps the days worked less than the
    ''' shift's duration.</summary>
    Private Sub Calculate_Daily_Attendance(ByVal SourceDataset As DataSet, ByRef TargetDataset As AttendanceDetails, ByVal FromDate As String, ByVal ToDate As String, ByVal objEmployee As Employee, ByVal IsShortWorkedReport As Boolean)
        ' This report ignores IsShortWorkedReport and goes to the run check instead.
        If ReportName = "Continous Abnormally Report" Then
            Calculate_Continous_Abnormal(SourceDataset, TargetDataset, objEmployee)
            Exit Sub
        End If
        For Each Day As DataRowView In EmployeeDays(SourceDataset, objEmployee, ToDay(FromDate), ToDay(ToDate))
            If IsShortWorkedReport AndAlso Day.DataView.Table.Columns.Contains("ShiftDuration") Then
                ' Val reads the leading number of each text, so an empty value counts as 0. A day
                ' of 420 minutes against a 480-minute shift is kept, and one of 480 or more is
                ' skipped. A source without ShiftDuration keeps every day.
                If Val(Day("Duration").ToString()) >= Val(Day("ShiftDuration").ToString()) Then Continue For
            End If
            AddAttendanceLogRow(Day, TargetDataset, objEmployee)
        Next
    End Sub

    ''' <summary>The days with their punches, for the IN/OUT punch layout.</summary>
    Private Sub Calculate_DailyINOUTPunch_Report(ByVal SourceDataset As DataSet, ByRef TargetDataset As AttendanceDetails, ByVal FromDate As Date, ByVal ToDate As Date, ByVal objEmployee As Employee)
        For Each Day As DataRowView In EmployeeDays(SourceDataset, objEmployee, FromDate, ToDate)
            AddAttendanceLogRow(Day, TargetDataset, objEmployee)
        Next
    End Sub

    ''' <summary>The employee's last calculated day of the period.</summary>
    Private Sub Calculate_Last_DayStatus(ByVal SourceDataset As DataSet, ByRef TargetDataset As AttendanceDetails, ByVal FromDate As String, ByVal ToDate As String, ByVal objEmployee As Employee, ByVal IsShortWorkedReport As Boolean)
        Dim Days As DataView = EmployeeDays(SourceDataset, objEmployee, ToDay(FromDate), ToDay(ToDate))
        ' With the view sorted by AttendanceDate, the last item is the latest day. An employee
        ' with no days adds nothing.
        If Days.Count > 0 Then AddAttendanceLogRow(Days(Days.Count - 1), TargetDataset, objEmployee)
    End Sub

    ''' <summary>A LogRecords row for one punch.</summary>
    Private Function NewLogRow(ByVal Log As DataRowView, ByVal TargetDataset As DataSet) As DataRow
        ' Fills only the identity columns and does not add the row; the caller sets the date and
        ' punch columns and then adds it. EmployeeCode and EmployeeName are copied as objects and
        ' the rest as text, so a DBNull in the others becomes an empty string.
        Dim Row As DataRow = TargetDataset.Tables("LogRecords").NewRow()
        Row("EmployeeCode") = Log("EmployeeCode")
        Row("EmployeeName") = Log("EmployeeName")
        Row("EmployementType") = Log("EmployementType").ToString()
        Row("Department") = Log("DepartmentSName").ToString()
        Row("Category") = Log("CategorySName").ToString()
        Row("Company") = Log("CompanySName").ToString()
        Row("EmployeeCodeInDevice") = Log("EmployeeCodeInDevice").ToString()
        Row("CompanyLogo") = ShowCompanyLogo
        Return Row
    End Function

    ''' <summary>One row per punch, in the order loaded.</summary>
    Private Sub Calculate_Basic_LogReportNew(ByVal SourceDataset As DataSet, ByRef TargetDataset As AttendanceDetails)
        ' Follows the table's DefaultView, so rows come in its current sort and filter, which by
        ' default is the load order.
        For Each Log As DataRowView In SourceDataset.Tables(0).DefaultView
            AddPunchRow(Log, TargetDataset)
        Next
    End Sub

    Private Sub AddPunchRow(ByVal Log As DataRowView, ByVal TargetDataset As DataSet)
        Dim Row As DataRow = NewLogRow(Log, TargetDataset)
        ' LogDate keeps seconds for the punch itself, while Date keeps only the day.
        Row("LogDate") = CDate(Log("LogDate")).ToString("dd-MMM-yyyy HH:mm:ss")
        Row("Date") = CDate(Log("LogDate")).ToString("dd-MMM-yyyy")
        Row("Direction") = Log("Direction").ToString()
        Row("DeviceName") = Log("DeviceFName").ToString()
        Row("WorkCode") = Log("WorkCode").ToString()
        TargetDataset.Tables("LogRecords").Rows.Add(Row)
    End Sub

    ''' <summary>The employee's punches of the period, one row each.</summary>
    Private Sub Calculate_Basic_LogReport(ByVal SourceDataset As DataSet, ByRef TargetDataset As AttendanceDetails, ByVal FromDate As Date, ByVal ToDate As Date, ByVal objEmployee As Employee)
        ' Only EmployeeId filters here, so the period is whatever range the source was loaded
        ' with. The view is sorted by LogDate so each employee's punches print in time order.
        For Each Log As DataRowView In New DataView(SourceDataset.Tables(0), "EmployeeId=" & objEmployee.EmployeeId, "LogDate", DataViewRowState.CurrentRows)
            AddPunchRow(Log, TargetDataset)
        Next
    End Sub

    ''' <summary>One row per employee and day with a punch: the punch times in Log1..Log16, the
    ''' first and last punch and the time between them.</summary>
    Private Sub Calculate_DailyDayWise_LogReport(ByVal SourceDataset As DataSet, ByRef TargetDataset As AttendanceDetails, ByVal FromDate As Date, ByVal ToDate As Date, ByVal objEmployee As Employee)
        Dim Day As Date = FromDate.Date
        Dim Format As New Utilities.DateFormat
        ' Each day of the period is checked on its own, and days with no punch get no row.
        While Day <= ToDate.Date
            ' The window runs from 00:00:00 to 23:59:59 of the day, both ends inclusive.
            Dim Logs As New DataView(SourceDataset.Tables(0), "EmployeeId=" & objEmployee.EmployeeId & " and LogDate>=#" & Day.ToString("yyyy-MM-dd") &
                                     " 00:00:00# and LogDate<=#" & Day.ToString("yyyy-MM-dd") & " 23:59:59#", "LogDate", DataViewRowState.CurrentRows)
            If Logs.Count > 0 Then
                Dim Row As DataRow = NewLogRow(Logs(0), TargetDataset)
                Row("Date") = Day.ToString("dd-MMM-yyyy")
                ' At most 16 punches fill Log1 to Log16. Later punches of a busy day get no column
                ' but still set LastPunch below.
                For i As Integer = 0 To Math.Min(Logs.Count, 16) - 1
                    Row("Log" & (i + 1)) = CDate(Logs(i)("LogDate")).ToString("HH:mm")
                Next
                Dim First As Date = CDate(Logs(0)("LogDate")), Last As Date = CDate(Logs(Logs.Count - 1)("LogDate"))
                Row("FirstPunch") = First.ToString("HH:mm")
                Row("LastPunch") = Last.ToString("HH:mm")
                ' Minutes between the first and last punch, rounded by CInt. Punches at 09:00 and
                ' 17:45 give 525 minutes, shown through ConvertMinuteToProperFormat, and a day
                ' with one punch gives 0.
                Row("Duration") = Format.ConvertMinuteToProperFormat(CInt(Last.Subtract(First).TotalMinutes))
                TargetDataset.Tables("LogRecords").Rows.Add(Row)
            End If
            Day = Day.AddDays(1)
        End While
    End Sub

    ''' <summary>Each day of the period, the employees whose punches of that day up to CheckTime leave
    ''' them in (an odd count) or out (an even count, at least one), as ReportType "In" or "Out" asks,
    ''' with their last punch up to then.</summary>
    Private Sub Calculate_Random_Check(ByRef TargetDataset As AttendanceDetails, ByVal FromDate As Date, ByVal ToDate As Date, ByVal EmployeeList As ArrayList)
        Dim objError As New ErrorObj
        Dim Logs As New DataSet
        ' Loads every employee's punches of the period in ascending order with no filter. If
        ' loading fails, the method ends without adding rows.
        Manage.ReportManagement.GetEmployeeLogDetailsByDatasset(Logs, "", objError, FromDate.ToString("yyyy-MM-dd"), ToDate.ToString("yyyy-MM-dd"), " Asc")
        If objError.Message <> "" Then Exit Sub
        For Each objEmployee As Employee In EmployeeList
            ' Enumerable.Range yields one day more than the gap, so the period's last day is
            ' included and a one-day period gives a single day.
            For Each Day As Date In Enumerable.Range(0, CInt(ToDate.Date.Subtract(FromDate.Date).TotalDays) + 1).Select(Function(n) FromDate.Date.AddDays(n))
                Dim Punches As New DataView(Logs.Tables(0), "EmployeeId=" & objEmployee.EmployeeId & " and LogDate>=#" & Day.ToString("yyyy-MM-dd") &
                                            "# and LogDate<=#" & Day.ToString("yyyy-MM-dd ") & CheckTime & "#", "LogDate", DataViewRowState.CurrentRows)
                If Punches.Count = 0 Then Continue For
                ' Punches are read as alternating in and out from the day's first. Three punches
                ' leave the employee in, and two leave them out.
                Dim IsIn As Boolean = (Punches.Count Mod 2 = 1)
                ' The comparison ignores case, so "In" or "IN" lists those inside and any other
                ' ReportType lists those outside. The added row is the last punch before
                ' CheckTime.
                If (String.Compare(ReportType, "in", True) = 0) = IsIn Then AddPunchRow(Punches(Punches.Count - 1), TargetDataset)
            Next
        Next
    End Sub

    ''' <summary>The days that end a run of ContiousAbnormallydays calendar days in a row matching the
    ''' filter (absent, late or early on working days); the run's earlier days come with its first full
    ''' length. The filter form moved FromDate back so that a run may begin before the chosen day.</summary>
    Private Sub Calculate_Continous_Abnormal(ByVal SourceDataset As DataSet, ByRef TargetDataset As AttendanceDetails, ByVal objEmployee As Employee)
        Dim Run As New List(Of DataRowView)
        For Each Day As DataRowView In EmployeeDays(SourceDataset, objEmployee, ToDay(FromDate), ToDay(ToDate))
            ' A day that is not exactly the day after the run's last day starts a new run. With
            ' days 1, 2, 3, 4 and 6 and a length of 3, days 1 to 4 are added and day 6 starts over
            ' alone.
            If Run.Count > 0 AndAlso CDate(Day("AttendanceDate")).Date <> CDate(Run(Run.Count - 1)("AttendanceDate")).Date.AddDays(1) Then Run.Clear()
            Run.Add(Day)
            ' Reaching the length adds the whole run at once, and each later day of the same run
            ' is added singly, so no day is added twice.
            If Run.Count = ContiousAbnormallydays Then
                For Each RunDay As DataRowView In Run
                    AddAttendanceLogRow(RunDay, TargetDataset, objEmployee)
                Next
            ElseIf Run.Count > ContiousAbnormallydays Then
                AddAttendanceLogRow(Day, TargetDataset, objEmployee)
            End If
        Next
    End Sub

    ''' <summary>The graphs, the employment type matrices and the department summary: one EmployeeAttendance
    ''' row per company, department, employee or employment type (as the report's name says) over the
    ''' calculated days of the period: its employees (EmployeeCode), days (TotalDays), present, absent,
    ''' leave, weekly off and holiday days, and its late and early days.</summary>
    Private Sub Generate_Summary_Report()
        Dim Target As New AttendanceDetails
        ' The default pair serves the department graph and the department summary. The other names
        ' replace the key list.
        Dim Keys() As String = {"CompanyId", "DepartmentId"}
        If ReportName = "Company Graph" Then Keys = {"CompanyId"}
        If ReportName = "Employee Graph" Then Keys = {"EmployeeId"}
        If ReportName = "Company Employement Type Matrix" Then Keys = {"CompanyId", "EmployementType"}
        If ReportName = "Department Employement Type Matrix" Then Keys = {"CompanyId", "DepartmentId", "EmployementType"}
        LoadReportData(FilterExpression, FromDate, ToDate, ObjSourceDataset)
        ' The key is the key values joined with "|", so company 2 and department 5 give "2|5".
        ' Groups come out in the order their first row appears in the source.
        For Each Group In ObjSourceDataset.Tables(0).AsEnumerable().GroupBy(Function(r) String.Join("|", Keys.Select(Function(k) r(k).ToString())))
            Dim First As DataRow = Group.First(), Row As DataRow = Target.Tables("EmployeeAttendance").NewRow()
            Row("Company") = First("CompanySName")
            If Keys.Contains("DepartmentId") Or Keys.Contains("EmployeeId") Then Row("Department") = First("DepartmentSName")
            If Keys.Contains("EmployementType") Then Row("EmployementType") = First("EmployementType")
            If Keys.Contains("EmployeeId") Then
                Row("EmployeeId") = First("EmployeeId")
                Row("EmployeeCode") = First("EmployeeCode")
                Row("EmployeeName") = First("EmployeeName")
            Else
                ' For groups above the employee level, EmployeeCode carries the number of distinct
                ' employees rather than a code.
                Row("EmployeeCode") = Group.Select(Function(r) r("EmployeeId")).Distinct().Count()
            End If
            ' TotalDays counts calculated days, not calendar days, so three employees with ten
            ' calculated days each give 30.
            Row("TotalDays") = Group.Count()
            ' Present, Absent and LeaveDuration are summed as Double so part days such as 0.5 add
            ' up. Weekly offs and holidays count the days whose flag is nonzero.
            Row("PresentDays") = Group.Sum(Function(r) CDbl(r("Present")))
            Row("AbsentDays") = Group.Sum(Function(r) CDbl(r("Absent")))
            Row("LeaveDays") = Group.Sum(Function(r) CDbl(r("LeaveDuration")))
            Row("WeeklyOff") = Group.Count(Function(r) CInt(r("WeeklyOff")) <> 0)
            Row("Holidays") = Group.Count(Function(r) CInt(r("Holiday")) <> 0)
            ' LateBy and EarlyBy count the days with any late or early minutes, not the minutes
            ' themselves.
            Row("LateBy") = Group.Count(Function(r) CInt(r("LateBy")) > 0)
            Row("EarlyBy") = Group.Count(Function(r) CInt(r("EarlyBy")) > 0)
            Target.Tables("EmployeeAttendance").Rows.Add(Row)
        Next
        ShowReport(Target, "EmployeeAttendance", "No AttendanceLog exists .")
    End Sub

    ''' <summary>The working or resigned employees the filter chose, one EmployeeDetails row each.</summary>
    Private Sub Generate_Employee_Details_Report()
        Dim Target As New AttendanceDetails
        For Each objEmployee As Employee In objEmployeeList
            Dim Row As DataRow = Target.Tables("EmployeeDetails").NewRow()
            For Each Column As DataColumn In Row.Table.Columns
                ' Each EmployeeDetails column is filled from the Employee property of the same
                ' name, matched case-sensitively. Columns with no such property, and byte-array
                ' properties, are skipped here.
                Dim Prop As Reflection.PropertyInfo = GetType(Employee).GetProperty(Column.ColumnName)
                If Prop Is Nothing OrElse Prop.PropertyType Is GetType(Byte()) Then Continue For
                Dim Value As Object = Prop.GetValue(objEmployee, Nothing)
                ' Dates are written as dd-MMM-yyyy text, and other values go in as they are.
                Row(Column) = If(TypeOf Value Is Date, CDate(Value).ToString("dd-MMM-yyyy"), Value)
            Next
            ' These columns are set by hand because their names differ from the Employee
            ' properties that hold them.
            Row("Company") = objEmployee.CompanySName
            Row("Department") = objEmployee.DepartmentSName
            Row("Category") = objEmployee.CategorySName
            Row("ContactNumber") = objEmployee.ContactNo
            Row("BirthPlace") = objEmployee.PlaceOfBirth
            Row("CompanyLogo") = ShowCompanyLogo
            Target.Tables("EmployeeDetails").Rows.Add(Row)
        Next
        ShowReport(Target, "EmployeeDetails", "No Employee Exists.")
    End Sub

    ''' <summary>Per employee and leave type: the leaves allowed in the attendance year, taken and left.</summary>
    Private Sub Generate_Leave_Summary_Report()
        Dim Target As New AttendanceDetails, objError As New ErrorObj
        For Each objEmployee As Employee In objEmployeeList
            Dim Leaves As DataView = Nothing
            ' The leave year is the year of FromDate, and Leaves is filled through the ByRef
            ' argument.
            Manage.EmployeeLeaveManagement.GetEmployeeLeaveSummary(objEmployee.EmployeeId, ToDay(FromDate).Year, Leaves, objError, "")
            ' objError is shared across employees, so the first failure stops the loop. The report
            ' then shows the employees read so far, without a message.
            If objError.Message <> "" Then Exit For
            For Each Leave As DataRowView In Leaves
                ' Rows.Add fills columns by position, so this argument order must match the
                ' LeaveSummary table's column order.
                Target.Tables("LeaveSummary").Rows.Add(objEmployee.EmployeeCode, objEmployee.EmployeeName, objEmployee.CompanySName, objEmployee.DepartmentSName,
                                                       Leave("LeaveTaken"), Leave("AllowedLeaves"), Leave("LeaveBalance"), Leave("LeaveTypeSName"), ShowCompanyLogo)
            Next
        Next
        ShowReport(Target, "LeaveSummary", "No Leave Type exists.")
    End Sub

    ''' <summary>Shows a table of the report with its heading, or says there is nothing and closes.</summary>
    Private Sub ShowReport(ByVal Target As AttendanceDetails, ByVal TableName As String, ByVal NothingMessage As String)
        GetReportDetails(Target)
        rptViewer = New ReportViewer
        ' The data source name is "AttendanceDetails_" plus the table name, so "LeaveSummary"
        ' binds as AttendanceDetails_LeaveSummary, which must match the layout's dataset.
        rptViewer.LocalReport.DataSources.Add(New ReportDataSource("AttendanceDetails_" & TableName, Target.Tables(TableName)))
        rptViewer.LocalReport.DataSources.Add(New ReportDataSource("AttendanceDetails_ReportDetails", Target.Tables("ReportDetails")))
        rptViewer.LocalReport.DisplayName = ReportName
        ' Only the named table decides whether there is data. The heading row alone does not
        ' count.
        If Target.Tables(TableName).Rows.Count > 0 Then
            GenerateReport()
        Else
            MessageBox.Show(NothingMessage, "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        End If
    End Sub

End Class
