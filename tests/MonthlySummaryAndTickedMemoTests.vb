Imports eTimeTrackLite
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Manage
Imports Xunit

''' <summary>eTimeTrackLite's reports: Monthly Summary's pay days, and a memo for the employees ticked by
''' a click, on a calculated week (4 to 8 March 2024).</summary>
<Collection("Database")>
Public Class MonthlySummaryAndTickedMemoTests

    <Fact>
    Public Sub MonthlySummaryPaysTheDaysOfThePeriodLessAbsences()
        Using Db As New TestDatabase
            ' The calculated week of RandomCheckMemoAndStatusReportTests, and Asha (E1) in on its last day, the 8th, too.
            RandomCheckMemoAndStatusReportTests.MakeWeek()
            DatabaseConnection.ExecuteNonQuery("INSERT INTO DeviceLogs (DeviceId, UserId, LogDate, Direction) VALUES (1,'1','2024-03-08 09:00:00','in'), (1,'1','2024-03-08 18:00:00','out')")
            Assert.Equal("", CalculateAttendenceManagement.CalculateEmployeeAttendance(1, #3/4/2024#, #3/8/2024#, Nothing, "EmployeeId>0", True, False))
            Dim Filter As New frmReportFilterMonthlyandYearly With {.ReportName = "Monthly Status Report"}
            Dim Driver As FormDriver = RandomCheckMemoAndStatusReportTests.Generate(Filter, #3/4/2024#, #3/8/2024#, Sub() Filter.drp_ReportType.SelectedItem = "Summary Report")
            Dim Asha As DataRow = ReportsAndExportsTests.Report(Driver, "EmployeeAttendance").Select("EmployeeCode='E1'").Single()
            Assert.Equal({"2", "3", "2"}, {Asha("PresentDays"), Asha("AbsentDays"), Asha("PayDays")})
        End Using
    End Sub

    <Fact>
    Public Sub MemoGoesToTheEmployeesTickedByAClick()
        Using Db As New TestDatabase
            RandomCheckMemoAndStatusReportTests.MakeWeek()
            Dim Memo As New frmGenerateMemo
            Dim Driver As New FormDriver
            Driver.Run(Memo, Sub() Memo.Show())
            Memo.dtp_Date.Value = #3/5/2024#
            Driver.Click(Memo, "btn_show_Click")
            ' A click on a check cell stores the Boolean True there, not the column's TrueValue.
            Dim Preview As Func(Of String()) = Function()
                                                   Dim Shown As New FormDriver
                                                   Shown.Click(Memo, "btn_GenerateReport_Click")
                                                   Return ReportsAndExportsTests.Report(Shown, "AttendanceLog").AsEnumerable().Select(Function(r) CStr(r("EmployeeCode"))).ToArray()
                                               End Function
            Memo.dg_EmployeeList.Rows(1).Cells("Check").Value = True
            Assert.Equal({"E3"}, Preview())
            Memo.dg_EmployeeList.Rows(0).Cells("Check").Value = True
            Assert.Equal({"E1", "E3"}, Preview())
            Memo.Close()
        End Using
    End Sub

End Class
