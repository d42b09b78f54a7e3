Imports eTimeTrackLite
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Manage
Imports Xunit

''' <summary>004's reports of issue 24: Monthly Summary's pay days, and a memo for the employees ticked by
''' a click, on a calculated week (4 to 8 March 2024).</summary>
<Collection("Database")>
Public Class Issue24bTests

    ' Asha (E1) in on the 4th and on the last day, the 8th; Bob (E2) and Chen (E3) never.
    Private Shared Sub MakeWeek()
        Main.objLoginUser = New Data.Admin.User With {.UserId = 1, .Login = "admin", .CompanyIdList = "1", .IsAdmin = True, .AccessInvisible = True}
        MasterSettingsManagement.GetMasterSettingsDetails(Main.ObjMasterSettings, New ErrorObj, True)
        DatabaseConnection.ExecuteNonQuery("INSERT INTO Employees (EmployeeCode, EmployeeName, DeviceCode, DOJ) VALUES ('E1','Asha','1','2024-01-01'), ('E2','Bob','2','2024-01-01'), ('E3','Chen','3','2024-01-01')")
        DatabaseConnection.ExecuteNonQuery("INSERT INTO Devices (DeviceFName, DeviceSName, DeviceType) VALUES ('Main Gate','MG','Attendance')")
        DatabaseConnection.ExecuteNonQuery("INSERT INTO DeviceLogs (DeviceId, UserId, LogDate, Direction) VALUES (1,'1','2024-03-04 09:00:00','in'), (1,'1','2024-03-04 18:00:00','out'), " &
            "(1,'1','2024-03-08 09:00:00','in'), (1,'1','2024-03-08 18:00:00','out')")
        For Id As Integer = 1 To 3
            Assert.Equal("", CalculateAttendenceManagement.CalculateEmployeeAttendance(Id, #3/4/2024#, #3/8/2024#, Nothing, "EmployeeId>0", True, False))
        Next
    End Sub

    <Fact>
    Public Sub MonthlySummaryPaysTheDaysOfThePeriodLessAbsences()
        Using Db As New TestDatabase
            MakeWeek()
            Dim Filter As New frmReportFilterMonthlyandYearly With {.ReportName = "Monthly Status Report"}
            Dim Driver As New FormDriver
            Driver.Run(Filter, Sub() Filter.Show())
            Filter.Dtp_FromDate.Value = #3/4/2024#
            Filter.Dtp_Todate.Value = #3/8/2024#
            Filter.drp_ReportType.SelectedItem = "Summary Report"
            Driver.Click(Filter, "btn_GenerateReport_Click")
            Filter.Close()
            Dim Asha As DataRow = Issue7Tests.Report(Driver, "EmployeeAttendance").Select("EmployeeCode='E1'").Single()
            Assert.Equal({"2", "3", "2"}, {Asha("PresentDays"), Asha("AbsentDays"), Asha("PayDays")})
        End Using
    End Sub

    <Fact>
    Public Sub MemoGoesToTheEmployeesTickedByAClick()
        Using Db As New TestDatabase
            MakeWeek()
            Dim Memo As New frmGenerateMemo
            Dim Driver As New FormDriver
            Driver.Run(Memo, Sub() Memo.Show())
            Memo.dtp_Date.Value = #3/5/2024#
            Driver.Click(Memo, "btn_show_Click")
            ' A click on a check cell stores the Boolean True there, not the column's TrueValue.
            Dim Preview As Func(Of String()) = Function()
                                                   Dim Shown As New FormDriver
                                                   Shown.Click(Memo, "btn_GenerateReport_Click")
                                                   Return Issue7Tests.Report(Shown, "AttendanceLog").AsEnumerable().Select(Function(r) CStr(r("EmployeeCode"))).ToArray()
                                               End Function
            Memo.dg_EmployeeList.Rows(1).Cells("Check").Value = True
            Assert.Equal({"E2"}, Preview())
            Memo.dg_EmployeeList.Rows(2).Cells("Check").Value = True
            Assert.Equal({"E2", "E3"}, Preview())
            Memo.Close()
        End Using
    End Sub

End Class
