Imports eTimeTrackLite
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Manage
Imports Xunit

''' <summary>eTimeTrackLite's Monthly Status Basic and Periodwise reports on a calculated week, 7 to 13 December 2026,
''' day shift DS 09:00-17:00, overtime "Out Punch - Shift End Time" (the default category).</summary>
<Collection("Database")>
Public Class MonthlyStatusBasicAndPeriodwiseTests

    ' Alice (1) 08:58 to 19:00 on the 8th (two hours' overtime); Bob (2) in at 09:00 on the 11th, no out punch.
    Private Shared Function MonthlyStatus(ByVal ReportType As String) As DataTable
        ' The admin user with AccessInvisible lets the report filter list every employee.
        Main.objLoginUser = New Data.Admin.User With {.UserId = 1, .Login = "admin", .CompanyIdList = "1", .IsAdmin = True, .AccessInvisible = True}
        MasterSettingsManagement.GetMasterSettingsDetails(Main.ObjMasterSettings, New ErrorObj, True)
        DatabaseConnection.ExecuteNonQuery("INSERT INTO Shifts (ShiftFullName, ShiftShortName, ShiftBeginTime, ShiftEndTime) VALUES ('Day Shift','DS','09:00','17:00')")
        DatabaseConnection.ExecuteNonQuery("INSERT INTO CompanyDepartmentShifts (CompanyId, DepartmentId, ShiftId, FromDate, ToDate) VALUES (1, 1, 3, '2026-12-01', '2026-12-31')")
        DatabaseConnection.ExecuteNonQuery("INSERT INTO Employees (EmployeeCode, EmployeeName, DeviceCode) VALUES ('1','Alice','1'), ('2','Bob','2')")
        DatabaseConnection.ExecuteNonQuery("INSERT INTO Devices (DeviceFName, DeviceSName) VALUES ('Main Gate','MG')")
        ' Employee 1 punches 08:58 to 19:00, a whole time of 10:02. Overtime is the out punch
        ' minus the 17:00 shift end, which is 02:00, leaving a duration of 08:02. Employee 2 has
        ' only an in punch.
        DatabaseConnection.ExecuteNonQuery("INSERT INTO DeviceLogs (DeviceId, UserId, LogDate, Direction) VALUES (1,'1','2026-12-08 08:58:00','in'), (1,'1','2026-12-08 19:00:00','out'), (1,'2','2026-12-11 09:00:00','in')")
        For Id As Integer = 1 To 2
            ' CalculateEmployeeAttendance returns "" on success. Ids 1 and 2 follow the insertion
            ' order of the two employees.
            Assert.Equal("", CalculateAttendenceManagement.CalculateEmployeeAttendance(Id, #12/7/2026#, #12/13/2026#, Nothing, "EmployeeId>0", True, False))
        Next
        Dim Filter As New frmReportFilterMonthlyandYearly With {.ReportName = "Monthly Status Report"}
        Dim Driver As FormDriver = RandomCheckMemoAndStatusReportTests.Generate(Filter, #12/7/2026#, #12/13/2026#, Sub() Filter.drp_ReportType.SelectedItem = ReportType)
        Return ReportsAndExportsTests.Report(Driver, "EmployeeAttendance")
    End Function

    <Fact>
    Public Sub MonthlyBasicShowsTheDaysWholeTimeOnceWithItsOvertime()
        Using Db As New TestDatabase
            Dim Alice As DataRow = MonthlyStatus("Basic Report").Select("EmployeeCode='1'").Single()
            ' The day of employee 1's punches is the week's second day. Its 2d3 cell must show the
            ' whole 10:02 once, while LogRecords carries the 08:02 duration and the 02:00
            ' overtime.
            Assert.Equal("10:02", Alice("2d3"))
            Assert.StartsWith(" Total Duration: 08:02 Hrs. Total OT: 02:00 Hrs.", CStr(Alice("LogRecords")))
        End Using
    End Sub

    <Fact>
    Public Sub PeriodWiseKeepsTheStatusOfAMissedOutPunchDay()
        Using Db As New TestDatabase
            Dim Bob As DataRow = MonthlyStatus("Periodwise Report").Select("EmployeeCode='2'").Single()
            ' The in-only day is the week's fifth day. Its "5" cell and the 5d1 to 5d3 cells must
            ' all keep MOP.
            Assert.Equal({"MOP", "MOP", "MOP", "MOP"}, {Bob("5"), Bob("5d1"), Bob("5d2"), Bob("5d3")})
        End Using
    End Sub

End Class
