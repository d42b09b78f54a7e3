Imports eTimeTrackLite
Imports eTimeTrackLiteLibrary
Imports Xunit

''' <summary>eTimeTrackLite's daily report filters, on RandomCheckMemoAndStatusReportTests' calculated week (4 to 8 March 2024).</summary>
<Collection("Database")>
Public Class DailyReportFilterTests

    ''' <summary>frmReportFilterLogReports' fault (an hour past 23 in a time box) in the snapshot and
    ''' random check filters: the viewer could not read the time, and Generate stayed disabled.</summary>
    <Fact>
    Public Sub TimeWithAnHourPast23TellsTheUser()
        Using Db As New TestDatabase
            RandomCheckMemoAndStatusReportTests.MakeWeek()
            Dim Snapshot As New frmReportFilterdailySnap With {.ReportName = "Daily Snapshot Report"}
            Assert.Equal({"Error|Please enter a valid start and end time."}, RandomCheckMemoAndStatusReportTests.Generate(Snapshot, #3/4/2024#, #3/4/2024#, Sub() Snapshot.msktxt_EndTime.Text = "25:00").Shown.ToArray())
            Assert.True(Snapshot.btn_GenerateReport.Enabled)
            Dim RandomCheck As New frmReportFilter3 With {.ReportName = "Random Check Report"}
            Assert.Equal({"Info|Please Enter Time."}, RandomCheckMemoAndStatusReportTests.Generate(RandomCheck, #3/4/2024#, #3/4/2024#, Sub() RandomCheck.msktxt_BeginTime.Text = "25:00").Shown.ToArray())
            Assert.True(RandomCheck.btn_GenerateReport.Enabled)
        End Using
    End Sub

End Class
