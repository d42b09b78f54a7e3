Imports eTimeTrackLite
Imports eTimeTrackLiteLibrary
Imports Xunit

''' <summary>eTimeTrackLite's report filters (monthly and yearly, log reports, custom OT), on
''' RandomCheckMemoAndStatusReportTests' calculated week (4 to 8 March 2024).</summary>
<Collection("Database")>
Public Class MonthlyAndLogReportFilterTests

    <Fact>
    Public Sub PickedDesignationSelectsItsOwnEmployeesOnly()
        Using Db As New TestDatabase
            RandomCheckMemoAndStatusReportTests.MakeWeek()
            ' The doubled quote stores "Clerk's Aide". Picking that designation checks that the
            ' apostrophe does not break the filter, and that "Clerk" does not also select employee
            ' E2.
            DatabaseConnection.ExecuteNonQuery("UPDATE Employees SET Designation=CASE EmployeeCode WHEN 'E1' THEN 'Clerk' WHEN 'E2' THEN 'Clerk''s Aide' ELSE 'Guard' END")
            For Each Picked As String() In {New String() {"Clerk", "E1"}, New String() {"Clerk's Aide", "E2"}}
                Dim Filter As New frmReportFilterMonthlyandYearly With {.ReportName = "Monthly Status Report"}
                ' A new filter form is built for each pick, so no selection carries over between
                ' the two runs.
                Dim Rows As DataTable = ReportsAndExportsTests.Report(RandomCheckMemoAndStatusReportTests.Generate(Filter, #3/4/2024#, #3/8/2024#, Sub()
                                                                                                             Filter.chk_FilterEmployee.Checked = True
                                                                                                             Filter.drp_Designation.SelectedItem = Picked(0)
                                                                                                         End Sub), "EmployeeAttendance")
                ' The EmployeeAttendance table must hold exactly the picked designation's employee
                ' code and no other.
                Assert.Equal({Picked(1)}, Rows.AsEnumerable().Select(Function(r) CStr(r("EmployeeCode"))).ToArray())
            Next
        End Using
    End Sub

    <Fact>
    Public Sub LateEarlyReportWithNoGraceTellsTheUser()
        Using Db As New TestDatabase
            RandomCheckMemoAndStatusReportTests.MakeWeek()
            Dim Filter As New frmReportFilterMonthlyandYearly With {.ReportName = "Monthly Late Arrival/Early Departure Report"}
            ' Emptying the grace value makes generation stop with an Info message. The button
            ' stays enabled so the user can retry.
            Dim Driver As FormDriver = RandomCheckMemoAndStatusReportTests.Generate(Filter, #3/4/2024#, #3/8/2024#, Sub() Filter.txt_LateEarlyGraceValue.Text = "")
            Assert.Equal({"Info|Please enter a valid grace value in minutes."}, Driver.Shown.ToArray())
            Assert.True(Filter.btn_GenerateReport.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub FebruaryWithStartDayThirtyRunsToTheDayBeforeMarchStartsAndSaysSo()
        Using Db As New TestDatabase
            RandomCheckMemoAndStatusReportTests.MakeWeek()
            ' With the period starting on day 30, February of this leap year has only 29 days. The
            ' start is clamped to day 29, and the end is the day before March's day-30 start, also
            ' day 29.
            Main.ObjMasterSettings.AttendanceYearStartDate = "30"
            Dim Filter As New frmReportFilterMonthlyandYearly With {.ReportName = "FORM J"}
            Dim Driver As New FormDriver
            Driver.Run(Filter, Sub() Filter.Show())
            ' The year and month are chosen after the form is shown.
            Filter.drp_Year.SelectedValue = 2024
            Filter.drp_Month.SelectedValue = 2
            Driver.Click(Filter, "btn_GenerateReport_Click")
            Filter.Close()
            Assert.Equal("Info|The chosen month has no day 30, so the report runs from 29-Feb-2024 to 29-Mar-2024.", Driver.Shown(0))
            Dim Viewer As frmReportViewer = Driver.Forms.OfType(Of frmReportViewer)().Single()
            ' FromDate and ToDate are yyyy-MM-dd strings.
            Assert.Equal({"2024-02-29", "2024-03-29"}, {Viewer.FromDate, Viewer.ToDate})
        End Using
    End Sub

    <Fact>
    Public Sub CountReportWithAnHourPast23TellsTheUser()
        Using Db As New TestDatabase
            RandomCheckMemoAndStatusReportTests.MakeWeek()
            Dim Filter As New frmReportFilterLogReports With {.ReportName = "Device Logs Count Report"}
            ' Hour 25 is out of range, so the time check refuses it with an Error message.
            Dim Driver As FormDriver = RandomCheckMemoAndStatusReportTests.Generate(Filter, #3/4/2024#, #3/4/2024#, Sub() Filter.msktxt_EndTime.Text = "25:00")
            Assert.Equal({"Error|Please enter a valid start and end time."}, Driver.Shown.ToArray())
            Assert.True(Filter.btn_GenerateReport.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub CustomOTMultiplierWithTwoDotsIsNotSavedAsOne()
        Using Db As New TestDatabase
            RandomCheckMemoAndStatusReportTests.MakeWeek()
            Dim Filter As New frmReportFilterMonthlyCustomOT With {.ReportName = "Custom OT Report"}
            ' "1.5.0" is not a number. It is refused with an Info message and not trimmed to 1.5,
            ' and CustomOTSettings stays empty.
            Dim Driver As FormDriver = RandomCheckMemoAndStatusReportTests.Generate(Filter, #3/4/2024#, #3/8/2024#, Sub() Filter.txt_NormalOTMultiplyValue.Text = "1.5.0")
            Assert.Equal({"Info|Please enter a valid number."}, Driver.Shown.ToArray())
            Assert.Equal(0L, DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM CustomOTSettings"))
        End Using
    End Sub

End Class
