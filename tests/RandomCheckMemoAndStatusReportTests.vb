Imports eTimeTrackLite
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Manage
Imports Xunit

''' <summary>eTimeTrackLite's reports Random Check, Generate Memo's report, Attendance Logs (Employee
''' Wise) and Custom Monthly Status, on a calculated week (4 to 8 March 2024).</summary>
<Collection("Database")>
Public Class RandomCheckMemoAndStatusReportTests

    ' Asha (E1) in 09:00, out for lunch 13:00 to 13:30, out 18:00 on the 4th. Bob (E2) 09:00 to 19:30 on
    ' the 4th (1:30 overtime), 09:00 to 17:00 on the 5th (early). Chen (E3) 09:40 (late) to 18:00 on the 4th.
    Friend Shared Sub MakeWeek()
        ' The shared login is set first, so every later step in the test runs as an administrator
        ' of company 1 who can also see invisible records.
        Main.objLoginUser = New Data.Admin.User With {.UserId = 1, .Login = "admin", .CompanyIdList = "1", .IsAdmin = True, .AccessInvisible = True}
        ' Reloads the shared master settings from the fresh database. The ErrorObj is thrown away,
        ' so a failure here shows up only through later assertions.
        MasterSettingsManagement.GetMasterSettingsDetails(Main.ObjMasterSettings, New ErrorObj, True)
        ' Device codes 1 to 3 are the UserId values used in DeviceLogs below. All joining dates
        ' fall before the week, so every day of the week counts as a working day.
        DatabaseConnection.ExecuteNonQuery("INSERT INTO Employees (EmployeeCode, EmployeeName, DeviceCode, DOJ) VALUES ('E1','Asha','1','2024-01-01'), ('E2','Bob','2','2024-01-01'), ('E3','Chen','3','2024-01-01')")
        DatabaseConnection.ExecuteNonQuery("INSERT INTO Devices (DeviceFName, DeviceSName, DeviceType) VALUES ('Main Gate','MG','Attendance')")
        ' These are ten punches: four for E1 (the lunch gap is 13:00 to 13:30), two on each of two
        ' days for E2, and two for E3. The employee-wise log test expects exactly these ten rows.
        DatabaseConnection.ExecuteNonQuery("INSERT INTO DeviceLogs (DeviceId, UserId, LogDate, Direction) VALUES (1,'1','2024-03-04 09:00:00','in'), (1,'1','2024-03-04 13:00:00','out'), " &
            "(1,'1','2024-03-04 13:30:00','in'), (1,'1','2024-03-04 18:00:00','out'), (1,'2','2024-03-04 09:00:00','in'), (1,'2','2024-03-04 19:30:00','out'), " &
            "(1,'2','2024-03-05 09:00:00','in'), (1,'2','2024-03-05 17:00:00','out'), (1,'3','2024-03-04 09:40:00','in'), (1,'3','2024-03-04 18:00:00','out')")
        ' The loop assumes the employees hold ids 1 to 3. Calculation has to finish before any
        ' report runs, because the reports read the calculated days and not the raw punches.
        For Id As Integer = 1 To 3
            ' An empty return string means the calculation reported no error for that employee
            ' over the five days.
            Assert.Equal("", CalculateAttendenceManagement.CalculateEmployeeAttendance(Id, #3/4/2024#, #3/8/2024#, Nothing, "EmployeeId>0", True, False))
        Next
    End Sub

    ''' <summary>Shows the filter form, sets its dates and whatever Prepare sets, and presses Generate.</summary>
    Friend Shared Function Generate(ByVal Filter As Form, ByVal FromDate As Date, ByVal ToDate As Date, Optional ByVal Prepare As Action = Nothing) As FormDriver
        ' The driver records the forms that open and the messages that are shown. Callers later
        ' search Driver.Forms for the report viewer.
        Dim Driver As New FormDriver
        ' Showing the form through the driver lets it track whatever the form opens from now on.
        Driver.Run(Filter, Sub() Filter.Show())
        ' Forms name their pickers differently, so all four spellings are searched through the
        ' whole control tree. A form with none of them keeps its default dates. A control found
        ' under one of these names that is not a DateTimePicker makes Cast throw.
        For Each Picker As DateTimePicker In {"Dtp_FromDate", "Dtp_Todate", "dtp_FromDate", "dtp_Todate"}.SelectMany(Function(n) Filter.Controls.Find(n, True)).Cast(Of DateTimePicker)()
            ' The name is lower-cased before the test. "Dtp_Todate" becomes "dtp_todate" and gets
            ' ToDate. "Dtp_FromDate" becomes "dtp_fromdate", which has no "to" in it, so it gets
            ' FromDate.
            Picker.Value = If(Picker.Name.ToLower().Contains("to"), ToDate, FromDate)
        Next
        ' Prepare runs after the dates are set, so it can override them, and before the click, so
        ' its settings reach Generate.
        If Prepare IsNot Nothing Then Prepare()
        Driver.Click(Filter, "btn_GenerateReport_Click")
        ' Only the filter form is closed. The viewer it opened stays in the driver for the caller
        ' to read.
        Filter.Close()
        Return Driver
    End Function

    ''' <summary>
    ''' The codes are sorted so that assertions do not depend on the order of the report rows.
    ''' </summary>
    Private Shared Function Codes(ByVal Table As DataTable) As String()
        Return Table.AsEnumerable().Select(Function(r) CStr(r("EmployeeCode"))).OrderBy(Function(c) c).ToArray()
    End Function

    <Fact>
    Public Sub RandomCheckTellsWhoIsInOrOutAtTheTimeOfDay()
        Using Db As New TestDatabase
            MakeWeek()
            Dim AtTen As New frmReportFilter3 With {.ReportName = "Random Check Report"}
            ' At 10:00 on the first day every employee has an in-punch (09:00, 09:00 or 09:40) and
            ' no out-punch yet, so all three appear.
            Assert.Equal({"E1", "E2", "E3"}, Codes(ReportsAndExportsTests.Report(Generate(AtTen, #3/4/2024#, #3/4/2024#, Sub() AtTen.msktxt_BeginTime.Text = "10:00"), "LogRecords")))
            Dim AtLunch As New frmReportFilter3 With {.ReportName = "Random Check Report"}
            ' 13:15 falls inside E1's 13:00 to 13:30 lunch gap. With the report type set to "out",
            ' only that employee qualifies.
            Dim Out As DataTable = ReportsAndExportsTests.Report(Generate(AtLunch, #3/4/2024#, #3/4/2024#, Sub()
                                                                                       AtLunch.msktxt_BeginTime.Text = "13:15"
                                                                                       AtLunch.drp_ReportType.Text = "out"
                                                                                   End Sub), "LogRecords")
            ' The row carries the out-punch that opened the gap, with LogDate as a dd-MMM-yyyy
            ' HH:mm:ss string.
            Assert.Equal({"E1|04-Mar-2024 13:00:00"}, Out.AsEnumerable().Select(Function(r) r("EmployeeCode") & "|" & r("LogDate")))
        End Using
    End Sub

    <Fact>
    Public Sub GenerateMemoReportShowsTheMemoRows()
        Using Db As New TestDatabase
            MakeWeek()
            Dim Memo As New frmGenerateMemo
            Dim Driver As New FormDriver
            ' The memo form is driven by hand because it has no date-range pickers and needs two
            ' button presses.
            Driver.Run(Memo, Sub() Memo.Show())
            Memo.dtp_Date.Value = #3/5/2024#
            ' Show lists the employees for the chosen date. It must run before Select All, or
            ' there are no rows to check.
            Driver.Click(Memo, "btn_show_Click")
            Memo.Chk_selectAll.Checked = True
            Memo.txt_subject.Text = "Absence"
            Driver.Click(Memo, "btn_GenerateReport_Click")
            Memo.Close()
            ' On the second day only E2 punched, so the memo rows hold the two employees without
            ' punches.
            Assert.Equal({"E1", "E3"}, Codes(ReportsAndExportsTests.Report(Driver, "AttendanceLog")))
            ' The subject reaches the report with "Sub: " in front of it.
            Assert.Equal("Sub: Absence", ReportsAndExportsTests.Report(Driver, "MemoDetails").Rows(0)("MemoSubject"))
        End Using
    End Sub

    <Fact>
    Public Sub AttendanceLogsEmployeeWiseGivesTheEmployeeWiseLogReport()
        Using Db As New TestDatabase
            MakeWeek()
            Dim Driver As New FormDriver
            ' The filter is opened through the main window's menu handler. The test then finds it
            ' among the forms the driver recorded.
            Driver.Click(New frmMain, "AttendanceLogsEmployeeWiseToolStripMenuItem_Click")
            ' Single fails the test if the menu opened no filter or more than one.
            Dim Filter As frmReportFilterLogReports = Driver.Forms.OfType(Of frmReportFilterLogReports)().Single()
            Dim Viewer As frmReportViewer = Generate(Filter, #3/4/2024#, #3/8/2024#).Forms.OfType(Of frmReportViewer)().Single()
            ' The path shows that the employee-wise layout was chosen and not the plain log
            ' layout.
            Assert.EndsWith("LogRecords_EmployeeWise.rdlc", Viewer.rptViewer.LocalReport.ReportPath)
            ' Ten rows is one row per punch inserted by MakeWeek across the week.
            Assert.Equal(10, CType(Viewer.rptViewer.LocalReport.DataSources(0).Value, DataTable).Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub CustomMonthlyStatusSummaryAddsUpTheDays()
        Using Db As New TestDatabase
            MakeWeek()
            ' LogRecords holds one summary sentence per employee rather than separate columns.
            Dim Rows As DataTable = ReportsAndExportsTests.Report(Generate(New frmReportFilterMonthlyandYearly With {.ReportName = "Custom Monthly Status Report"}, #3/4/2024#, #3/8/2024#), "EmployeeAttendance")
            Dim Bob As String = CStr(Rows.Select("EmployeeCode='E2'").Single()("LogRecords"))
            ' E2 was present on two of the five days (3 absent). The 19:30 out-punch on the first
            ' day gives the 01:30 of overtime.
            Assert.StartsWith(" Total Duration: 17:00 Hrs. Total OT: 01:30 Hrs. Present: 2 Absent: 3", Bob)
            ' E2 left at 17:00 on the second day, which gives one early-going day and no late day.
            Assert.EndsWith("Late By Days: 0 Early going By Days: 1", Bob)
            ' E3's 09:40 arrival gives one late day. The trailing space stops "Late By Days: 1"
            ' from also matching a larger count such as 10.
            Assert.Contains("Late By Days: 1 ", CStr(Rows.Select("EmployeeCode='E3'").Single()("LogRecords")))
            Dim Periodwise As New frmReportFilterMonthlyandYearly With {.ReportName = "Monthly Status Report"}
            Rows = ReportsAndExportsTests.Report(Generate(Periodwise, #3/4/2024#, #3/8/2024#, Sub() Periodwise.drp_ReportType.SelectedItem = "Periodwise Report"), "EmployeeAttendance")
            ' The periodwise Monthly Status report must produce exactly the same summary text for
            ' E2 as the custom report.
            Assert.Equal(Bob, Rows.Select("EmployeeCode='E2'").Single()("LogRecords"))
        End Using
    End Sub

End Class
