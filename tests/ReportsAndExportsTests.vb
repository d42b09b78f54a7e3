Imports System.IO
Imports eTimeTrackLite
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Imports Xunit

''' <summary>Reports, exports, canteen and memos: each report through its filter form's
''' Generate, on two employees with a week of punches (4 to 8 March 2024, Monday to Friday).</summary>
<Collection("Database")>
Public Class ReportsAndExportsTests

    ' Asha (E1): in 4th and 5th, late both days, absent 6th to 8th. Ravi (E2): 4th with two hours'
    ' overtime, a single punch on the 6th, a hand-entered day on the 7th; a canteen lunch each on the 5th (Ravi absent).
    Private Shared Sub MakeWeek()
        ' The shared login is set before anything else, so each step runs as an administrator of
        ' company 1.
        Main.objLoginUser = New Data.Admin.User With {.UserId = 1, .Login = "admin", .CompanyIdList = "1", .IsAdmin = True, .AccessInvisible = True}
        MasterSettingsManagement.GetMasterSettingsDetails(Main.ObjMasterSettings, New ErrorObj, True)
        ' Designation and employment type are filled so that the matrix and details tests have
        ' something to group on and read.
        DatabaseConnection.ExecuteNonQuery("INSERT INTO Employees (EmployeeCode, EmployeeName, DeviceCode, DOJ, Designation, EmployementType) VALUES " &
            "('E1','Asha','1','2024-01-01','Clerk','Permanent'), ('E2','Ravi','2','2024-01-01','Fitter','Contract')")
        ' The DeviceLogs rows below refer to the attendance device as 1 and the canteen terminal
        ' as 2.
        DatabaseConnection.ExecuteNonQuery("INSERT INTO Devices (DeviceFName, DeviceSName, DeviceType) VALUES ('Main Gate','MG','Attendance'), ('Canteen','CT','Canteen')")
        ' These are nine punches. The two on device 2 carry work code 5, which links them to the
        ' Lunch work code and to canteen item code '5' inserted below. E2 has a single in-punch on
        ' the third day.
        DatabaseConnection.ExecuteNonQuery("INSERT INTO DeviceLogs (DeviceId, UserId, LogDate, Direction, WorkCode) VALUES (1,'1','2024-03-04 09:10:00','in','0'), " &
            "(1,'1','2024-03-04 18:05:00','out','0'), (1,'1','2024-03-05 09:40:00','in','0'), (1,'1','2024-03-05 18:00:00','out','0'), (1,'2','2024-03-04 09:00:00','in','0'), " &
            "(1,'2','2024-03-04 20:00:00','out','0'), (1,'2','2024-03-06 09:05:00','in','0'), (2,'1','2024-03-05 12:30:00','in','5'), (2,'2','2024-03-05 13:00:00','in','5')")
        ' The approved manual entries give E2 a full day on the fourth day with no device punches.
        DatabaseConnection.ExecuteNonQuery("INSERT INTO ManualEntries (UserId, DeviceId, Direction, ManualEntryDate, IsApproved, EntryBy) VALUES ('2',1,'in','2024-03-07 09:00:00',1,'admin'), ('2',1,'out','2024-03-07 18:00:00',1,'admin')")
        DatabaseConnection.ExecuteNonQuery("UPDATE LeaveTypes SET YearlyLimit=12 WHERE LeaveTypeSName='CL'")
        ' This is a full-day approved leave for employee id 1 on the last day. The leave test
        ' expects leave type id 2 to be CL.
        DatabaseConnection.ExecuteNonQuery("INSERT INTO LeaveEntries (EmployeeId, LeaveTypeId, FromDate, ToDate, LeaveStatus, Remarks, IsApproved) VALUES (1,2,'2024-03-08','2024-03-08','FullDay','fever',1)")
        DatabaseConnection.ExecuteNonQuery("INSERT INTO WorkCodes (WorkCode, WorkCodeName, IsCanteen) VALUES (5,'Lunch',1)")
        DatabaseConnection.ExecuteNonQuery("INSERT INTO CanteenItems (CanteenItemName, CanteenItemSName, CanteenItemCode, EmployeeContribution, EmployerContribution) VALUES ('Lunch','LN','5',20,30)")
        ' Calculation runs last, so that the manual entries and the leave added above take part in
        ' the computed days.
        For Id As Integer = 1 To 2
            Assert.Equal("", CalculateAttendenceManagement.CalculateEmployeeAttendance(Id, #3/4/2024#, #3/8/2024#, Nothing, "EmployeeId>0", True, False))
        Next
    End Sub

    ''' <summary>Shows the filter form, sets its dates (4 to 8 March 2024) and whatever Prepare sets, and
    ''' presses Generate (or the named button); the driver holds what opened.</summary>
    Private Shared Function Generate(ByVal Filter As Form, Optional ByVal Prepare As Action = Nothing, Optional ByVal Button As String = "btn_GenerateReport_Click") As FormDriver
        ' The driver collects the forms that open and the messages shown with "Kind|Text".
        Dim Driver As New FormDriver
        Driver.Run(Filter, Sub() Filter.Show())
        ' Six name spellings are searched, which covers both the underscored and the run-together
        ' picker names.
        For Each Picker As DateTimePicker In {"Dtp_FromDate", "Dtp_Todate", "dtp_FromDate", "dtp_Todate", "dtpFromDate", "dtpToDate"}.SelectMany(Function(n) Filter.Controls.Find(n, True)).Cast(Of DateTimePicker)()
            ' Any picker whose lower-cased name contains "to" gets the last day of the week. Every
            ' other picker gets the first day.
            Picker.Value = If(Picker.Name.ToLower().Contains("to"), #3/8/2024#, #3/4/2024#)
        Next
        If Prepare IsNot Nothing Then Prepare()
        ' Button lets export forms press their own handler, such as "btn_save_Click", instead of
        ' Generate.
        Driver.Click(Filter, Button)
        Filter.Close()
        Return Driver
    End Function

    ''' <summary>The rows a data source of the report viewer received.</summary>
    Friend Shared Function Report(ByVal Driver As FormDriver, ByVal Table As String) As DataTable
        ' Single fails the test unless exactly one viewer opened.
        Dim Viewer As frmReportViewer = Driver.Forms.OfType(Of frmReportViewer)().Single()
        ' Sources are named "AttendanceDetails_" plus the table. Asking for "LogRecords" reads the
        ' source named AttendanceDetails_LogRecords.
        Return CType(Viewer.rptViewer.LocalReport.DataSources.Single(Function(s) s.Name = "AttendanceDetails_" & Table).Value, DataTable)
    End Function

    Private Shared Function Row(ByVal Table As DataTable, ByVal EmployeeCode As String) As DataRow
        ' Single also checks that the report holds exactly one row for the code.
        Return Table.Select("EmployeeCode='" & EmployeeCode & "'").Single()
    End Function

    <Fact>
    Public Sub DailyReportsListTheDaysOfTheChosenStatus()
        Using Db As New TestDatabase
            MakeWeek()
            Dim Days As DataTable = Report(Generate(New frmReportFilterdaily With {.ReportName = "Daily Attendance Report"}), "AttendanceLog")
            ' Ten rows is two employees times five days.
            Assert.Equal(10, Days.Rows.Count)
            ' E1 came in at 09:40 on the second day, and lateness is asserted as 00:40.
            Assert.Equal("00:40", Days.Select("EmployeeCode='E1' and AttendanceDate='05-Mar-2024'").Single()("LateBy"))
            Dim Absent As DataTable = Report(Generate(New frmReportFilterdaily With {.ReportName = "Daily Attendance Report", .ReportFlag = True, .SelectStatus = "Absent"}), "AttendanceLog")
            ' The five absent rows are E1 on the last three days (the leave day included) and E2
            ' on the second and last days. E2's single-punch day and hand-entered day are not
            ' counted as absent. The strings sort correctly because all the days fall in one
            ' month.
            Assert.Equal({"05-Mar-2024", "06-Mar-2024", "07-Mar-2024", "08-Mar-2024", "08-Mar-2024"}, Absent.AsEnumerable().Select(Function(r) CStr(r("AttendanceDate"))).OrderBy(Function(d) d))
            Dim Nobody As New frmReportFilterdaily With {.ReportName = "Daily Attendance Report"}
            ' No employee has code "ZZ", so Generate shows an error message instead of opening a
            ' viewer.
            Assert.Equal({"Error|No Record Found"}, Generate(Nobody, Sub()
                                                                       Nobody.chk_FilterEmployee.Checked = True
                                                                       Nobody.txt_EmployeeCode.Text = "ZZ"
                                                                   End Sub).Shown)
        End Using
    End Sub

    <Fact>
    Public Sub MonthlyReportsSumEachEmployeesDays()
        Using Db As New TestDatabase
            MakeWeek()
            Dim Summary As New frmReportFilterMonthlyandYearly With {.ReportName = "Monthly Status Report"}
            Dim Rows As DataTable = Report(Generate(Summary, Sub() Summary.drp_ReportType.SelectedItem = "Summary Report"), "EmployeeAttendance")
            ' E1 was present two days and absent three. E2 was absent on the second and last days.
            Assert.Equal({"2", "3", "2"}, {Row(Rows, "E1")("PresentDays"), Row(Rows, "E1")("AbsentDays"), Row(Rows, "E2")("AbsentDays")})
            Dim OT As New frmReportFilterMonthlyandYearly With {.ReportName = "Monthly Status Report"}
            Rows = Report(Generate(OT, Sub() OT.drp_ReportType.SelectedItem = "OT Summary"), "EmployeeAttendance")
            ' E1's 18:05 out-punch gives 00:05 of overtime. E2's 20:00 out-punch gives 02:00.
            Assert.Equal({"00:05", "02:00"}, {Row(Rows, "E1")("LogRecords"), Row(Rows, "E2")("LogRecords")})
            Dim Duration As New frmReportFilterMonthlyandYearly With {.ReportName = "Monthly Status Report"}
            Rows = Report(Generate(Duration, Sub() Duration.drp_ReportType.SelectedItem = "Basic Work Duration"), "EmployeeAttendance")
            ' Columns "1" to "3" are the first three days of the range: E1 present, present, then
            ' absent.
            Assert.Equal({"P", "P", "A"}, {Row(Rows, "E1")("1"), Row(Rows, "E1")("2"), Row(Rows, "E1")("3")})
        End Using
    End Sub

    <Fact>
    Public Sub MonthlyCsvExportWritesOneLinePerEmployee()
        Using Db As New TestDatabase
            MakeWeek()
            Dim Export As New frmReportFilterMonthlyandYearly With {.ReportName = "Monthly Status Report"}
            Dim Here As String = Directory.GetCurrentDirectory()
            ' The current directory is changed around the export and restored in Finally, so other
            ' tests keep their directory even if Generate throws.
            Directory.SetCurrentDirectory(Path.GetTempPath())
            Try
                Generate(Export, Sub() Export.drp_ReportType.SelectedItem = "CSV Export")
            Finally
                Directory.SetCurrentDirectory(Here)
            End Try
            ' The file is read from beside the entry assembly, not from the temporary directory,
            ' and deleted before the assertions run.
            Dim Written As String = Path.Combine(Path.GetDirectoryName(Reflection.Assembly.GetEntryAssembly().Location), "MonthlySummaryDetails.csv")
            Dim Lines() As String = File.ReadAllLines(Written)
            File.Delete(Written)
            Assert.StartsWith("Employee Code ,Present Days,Absent Days", Lines(0))
            ' E1's line starts with 2 present days and 3 absent days.
            Assert.StartsWith("E1,2,3,", Lines(1))
        End Using
    End Sub

    <Fact>
    Public Sub ShiftSchedulerFallsBackToTheDepartmentShift()
        Using Db As New TestDatabase
            MakeWeek()
            ' A department-level shift for department 1 across the whole month. The employees get
            ' no shift of their own here.
            DatabaseConnection.ExecuteNonQuery("INSERT INTO CompanyDepartmentShifts (CompanyId, DepartmentId, ShiftId, FromDate, ToDate) VALUES (1,1,2,'2024-03-01','2024-03-31')")
            Dim Roster As DataTable = Report(Generate(New frmReportFilterMonthlyandYearly With {.ReportName = "Employee Shift Scheduler"}), "EmployeeAttendance")
            ' E1's roster cell holds the short name GS from that department shift.
            Assert.Equal("GS", Row(Roster, "E1")("1d6"))
        End Using
    End Sub

    <Fact>
    Public Sub FormJMusterRollAndCustomOTHoldEachEmployee()
        Using Db As New TestDatabase
            MakeWeek()
            Dim FormJ As DataTable = Report(Generate(New frmReportFilterMonthlyandYearly With {.ReportName = "FORM J"}), "EmployeeAttendance")
            ' E1 is P in the first day's column and A in the third day's.
            Assert.Equal({"P", "A"}, {Row(FormJ, "E1")("1d5"), Row(FormJ, "E1")("3d5")})
            ' Both the muster roll and the custom OT report give one row per employee.
            Assert.Equal(2, Report(Generate(New frmReportFilterMonthlyandYearly With {.ReportName = "MUSTER ROLL CUM WAGES REGISTER"}), "EmployeeAttendance").Rows.Count)
            Assert.Equal(2, Report(Generate(New frmReportFilterMonthlyCustomOT With {.ReportName = "Custom OT Report"}), "EmployeeAttendance").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub LogReportsListThePunches()
        Using Db As New TestDatabase
            MakeWeek()
            Dim Punches As DataTable = Report(Generate(New frmReportFilterLogReports With {.ReportName = "Log Records Report"}), "LogRecords")
            ' All nine DeviceLogs rows appear. The two manual entries are not among them.
            Assert.Equal(9, Punches.Rows.Count)
            Assert.Equal(2, Punches.Select("DeviceName='Canteen'").Length)
            Dim Matrix As DataTable = Report(Generate(New frmReportFilter3 With {.ReportName = "Daily Log Report"}), "LogRecords")
            Dim Day As DataRow = Matrix.Select("EmployeeCode='E1' and Date='04-Mar-2024'").Single()
            ' The duration is last minus first punch: 18:05 minus 09:10 is 08:55.
            Assert.Equal({"09:10", "18:05", "08:55"}, {Day("FirstPunch"), Day("LastPunch"), Day("Duration")})
        End Using
    End Sub

    <Fact>
    Public Sub LastDayAndContinuousAbsenceReports()
        Using Db As New TestDatabase
            MakeWeek()
            Dim Last As DataTable = Report(Generate(New frmReportFilter3 With {.ReportName = "Last Day Status Report"}), "AttendanceLog")
            ' Each employee appears once, on the last day of the range.
            Assert.Equal({"08-Mar-2024", "08-Mar-2024"}, Last.AsEnumerable().Select(Function(r) CStr(r("AttendanceDate"))))
            Dim Abnormal As DataTable = Report(Generate(New frmReportFilter3 With {.ReportName = "Continous Abnormally Report"}), "AttendanceLog")
            ' Only E1 has a run of consecutive absences (the last three days). E2's absent days
            ' are not adjacent, so E2 is not listed.
            Assert.Equal({"E1|06-Mar-2024", "E1|07-Mar-2024", "E1|08-Mar-2024"}, Abnormal.AsEnumerable().Select(Function(r) r("EmployeeCode") & "|" & r("AttendanceDate")))
        End Using
    End Sub

    <Fact>
    Public Sub SummariesGraphsAndMatricesGroupTheDays()
        Using Db As New TestDatabase
            MakeWeek()
            Dim Department As DataRow = Report(Generate(New frmReportFilterDepartmentsummary With {.ReportName = "Department Summary Report"}), "EmployeeAttendance").Rows.Cast(Of DataRow)().Single()
            ' Both employees are in one "Default" department. The EmployeeCode column holds a
            ' count of 2. The 10 total days are 2 times 5, and 5 absences are E1's three plus E2's
            ' two.
            Assert.Equal({"Default", "2", "10", "5"}, {Department("Department"), Department("EmployeeCode"), Department("TotalDays"), Department("AbsentDays")})
            Dim Matrix As DataTable = Report(Generate(New frmReportFilter3 With {.ReportName = "Company Employement Type Matrix"}), "EmployeeAttendance")
            Assert.Equal({"Contract", "Permanent"}, Matrix.AsEnumerable().Select(Function(r) CStr(r("EmployementType"))).OrderBy(Function(s) s))
            ' Only E1 is Permanent, with two present days.
            Assert.Equal("2", Matrix.Select("EmployementType='Permanent'").Single()("PresentDays"))
            Assert.Equal(2, Report(Generate(New frmReportFilter3 With {.ReportName = "Employee Graph"}), "EmployeeAttendance").Rows.Count)
            Dim Working As New frmReportFilter3 With {.ReportName = "Employee Details Report"}
            Dim Employees As DataTable = Report(Generate(Working, Sub() Working.drp_status.SelectedItem = "Working"), "EmployeeDetails")
            Assert.Equal("Fitter", Row(Employees, "E2")("Designation"))
        End Using
    End Sub

    <Fact>
    Public Sub LeaveEntriesAndSummaries()
        Using Db As New TestDatabase
            MakeWeek()
            Dim Entries As DataRow = Report(Generate(New frmReportFilter3 With {.ReportName = "Leave Entries Report"}), "AttendanceLog").Rows.Cast(Of DataRow)().Single()
            ' The single leave row shows the leave type's short name and the remark stored with
            ' the entry.
            Assert.Equal({"E1", "08-Mar-2024", "CL", "fever"}, {Entries("EmployeeCode"), Entries("AttendanceDate"), Entries("LeaveType"), Entries("LeaveRemarks")})
            Dim Yearly As New frmReportFilterMonthlyandYearly With {.ReportName = "Yearly Summary Report"}
            ' Selecting the year is done through SelectedValue, which picks the list item whose
            ' value is 2024.
            Dim Year As DataTable = Report(Generate(Yearly, Sub() Yearly.drp_Year.SelectedValue = 2024), "EmployeeAttendance")
            Assert.Contains("E1", Year.AsEnumerable().Select(Function(r) CStr(r("EmployeeCode"))))
        End Using
    End Sub

    <Fact>
    Public Sub LogExportsWriteTheirFiles()
        Using Db As New TestDatabase
            MakeWeek()
            Dim ThirdParty As New frmThirdParty
            ' The third-party export writes into the chosen folder and reports success through a
            ' message.
            Assert.Equal({"Success|Attendance Logs exported successfully."}, Generate(ThirdParty, Sub() ThirdParty.txt_filepath.Text = Db.Folder, "btn_save_Click").Shown)
            ' One file per day, named dd-MM-yyyy.dat. The first day's file must mention E1.
            Assert.Contains("E1", File.ReadAllText(Path.Combine(Db.Folder, "04-03-2024.dat")))
            Dim Sap As New frmP10P20Export
            Assert.Equal({"Success|LogRecords Exported Successfully."}, Generate(Sap, Sub() Sap.txt_filepath.Text = Db.Folder, "btn_save_Click").Shown)
            Dim Custom As New frm_customReport With {.ReportName = "Device Logs"}
            Generate(Custom, Sub()
                                 ' The folder dialog is never shown. Its SelectedPath is set
                                 ' directly, and Add All puts every field into the export.
                                 Custom.FBD.SelectedPath = Db.Folder
                                 Custom.btn_addAll.PerformClick()
                             End Sub)
            ' The export is expected to write exactly 10 lines to "Device Logs.csv" in the chosen
            ' folder.
            Assert.Equal(10, File.ReadAllLines(Path.Combine(Db.Folder, "Device Logs.csv")).Length)
        End Using
    End Sub

    <Fact>
    Public Sub CanteenReportCountsTheMealsOfTheCanteenTerminal()
        Using Db As New TestDatabase
            MakeWeek()
            Dim Meals As DataTable = Report(Generate(New frmReportFilter3 With {.ReportName = "Daily Canteen Report"}), "CanteenRecords")
            ' ItemName holds the item's short name. E1's canteen punch carried work code 5, which
            ' links it to the LN item.
            Dim Lunch As DataRow = Meals.Select("EmployeeCode='E1' and ItemName='LN'").Single()
            ' Date is a date value, so it is formatted here before comparing. Count is one meal.
            Assert.Equal({"05-Mar-2024", "1"}, {CDate(Lunch("Date")).ToString("dd-MMM-yyyy"), Lunch("Count")})
        End Using
    End Sub

    <Fact>
    Public Sub CanteenItemCodesAreUniqueAndTimingsCarryTheirDefaultItem()
        Using Db As New TestDatabase
            ' This test needs no MakeWeek, because it works only with the canteen tables.
            Dim Err As New ErrorObj
            Dim Item As New CanteenItem With {.CanteenItemName = "Lunch", .CanteenItemSName = "LN", .CanteenItemCode = "5", .EmployeeContribution = "20", .EmployerContribution = "30"}
            ' Adding the item fills in Item.CanteenItemId, which the timing below uses as its
            ' default item.
            CanteenItemManagement.AddCanteenItem(Item, Err)
            Assert.Equal("", Err.Message)
            ' A second item with the same code "5" must be refused with an error message.
            CanteenItemManagement.AddCanteenItem(New CanteenItem With {.CanteenItemName = "Other", .CanteenItemCode = "5"}, Err)
            Assert.NotEqual("", Err.Message)
            CanteenTimingManagement.AddCanteenTiming(New CanteenTiming With {.CanteenTimingName = "Noon", .DefaultItem = Item.CanteenItemId, .BeginTime = "12:00", .EndTime = "14:00"}, Err)
            Dim Timings As New DataView
            CanteenTimingManagement.GetCanteenTimingDetails(Timings, Err)
            ' The timing details join the default item, so the short name LN appears with the
            ' first timing.
            Assert.Equal("LN", Timings(0)("CanteenItemSName"))
        End Using
    End Sub

    <Fact>
    Public Sub CustomExportFieldsAndOTSettingsAreKept()
        Using Db As New TestDatabase
            Dim Err As New ErrorObj
            Dim Fields As New ArrayList From {New RecordList With {.Name = "Employee Code", .Valuename = "EmployeeCode"}, New RecordList With {.Name = "InTime", .Valuename = "InTime"}}
            ReportManagement.SaveExportedList("Attendance Logs", Fields, Err)
            Dim Loaded As New ArrayList
            ReportManagement.GetCustomReportField("Attendance Logs", Err, Loaded)
            Assert.Equal(2, Loaded.Count)
            ' Fields load back in the order they were saved.
            Assert.Equal("InTime", CType(Loaded(1), RecordList).Valuename)
            ' The three multipliers follow the four names. The third one, 2.5, is stored as the
            ' week-off multiplier.
            ReportManagement.UpdateCustomOTSettings("WD", "NOT", "HOT", "WOT", 1.5, 2, 2.5, Err)
            Dim Ds As New DataSet
            ReportManagement.GetCustomOTSettings(Err, Ds)
            Assert.Equal(2.5, CDbl(Ds.Tables(0).Rows(0)("WeekOffOTMultiplyBy")))
        End Using
    End Sub

    <Fact>
    Public Sub MemoForAnAbsentEmployeeReachesTheSmtpServer()
        Using Db As New TestDatabase
            MakeWeek()
            DatabaseConnection.ExecuteNonQuery("UPDATE Employees SET Email='asha@example.com' WHERE EmployeeCode='E1'")
            Dim Sink As Process = Nothing
            ' A local SMTP sink from the aiosmtpd package is started on a free port. Its output
            ' later shows what was received.
            Dim Port As Integer = StartLocal(Db.Folder, "/usr/bin/python3", "-m aiosmtpd -n -l 127.0.0.1:{0}", Sink)
            Try
                DatabaseConnection.ExecuteNonQuery("INSERT INTO MailDetails (SMTPHost, Port, email) VALUES ('127.0.0.1', @p0, 'hr@example.com')", Port)
                Dim Memo As New frmGenerateMemo
                ' Answer Yes pre-answers the confirmation dialog that sending raises.
                Dim Driver As New FormDriver With {.Answer = DialogResult.Yes}
                Driver.Run(Memo, Sub() Memo.Show())
                Memo.dtp_Date.Value = #3/6/2024#
                ' On the third day E2 has a punch, so only E1 is listed, and row 0 is E1.
                Driver.Click(Memo, "btn_show_Click")
                Memo.dg_EmployeeList.Rows(0).Cells("Check").Value = 1
                Driver.Click(Memo, "btn_sendEmail_Click")
                Memo.Close()
                Assert.Contains("Info|eMail Sent to 1 Employees successfully and 0 Employess Unsuccessfully.", Driver.Shown)
            Finally
                ' The short wait gives the sink time to write the message out before it is killed.
                Threading.Thread.Sleep(500)
                Sink.Kill()
            End Try
            ' The captured output is read only after the process ends, so it is complete.
            Dim Received As String = DecodeBodies(Sink.StandardOutput.ReadToEnd())
            Assert.Contains("To: asha@example.com", Received)
            Assert.Contains("Employee Code : E1", Received)
        End Using
    End Sub

End Class
