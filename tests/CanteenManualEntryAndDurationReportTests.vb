Imports eTimeTrackLite
Imports eTimeTrackLiteLibrary
Imports Xunit

''' <summary>The report viewer's data: canteen windows across midnight, manual entries at the edges of a day,
''' the duration summary's pay days and FORM J's age, on RandomCheckMemoAndStatusReportTests' calculated week.</summary>
<Collection("Database")>
Public Class CanteenManualEntryAndDurationReportTests

    <Fact>
    Public Sub CanteenWindowAcrossMidnightGivesItsItemToPunchesOnBothSidesOfMidnight()
        Using Db As New TestDatabase
            ' MakeWeek builds the calculated week the reports read. It comes from
            ' RandomCheckMemoAndStatusReportTests, and Report from ReportsAndExportsTests.
            RandomCheckMemoAndStatusReportTests.MakeWeek()
            DatabaseConnection.ExecuteNonQuery("INSERT INTO Devices (DeviceFName, DeviceSName, DeviceType) VALUES ('Canteen','CT','Canteen')")
            Dim Dinner As Integer = DatabaseConnection.Insert("INSERT INTO CanteenItems (CanteenItemName, CanteenItemSName, CanteenItemCode, EmployeeContribution, EmployerContribution) VALUES ('Dinner','DN','7',10,15)")
            ' The window ends at 02:00, before it begins at 22:00. Punches at 23:00 and at 01:00
            ' the next day both fall inside it only when the window is taken across midnight.
            DatabaseConnection.ExecuteNonQuery("INSERT INTO CanteenTimings (CanteenTimingName, DefaultItem, BeginTime, EndTime) VALUES ('Night',@p0,'22:00','02:00')", Dinner)
            ' Asha (E1) punches with no work code at 23:00 on the 5th and at 01:00 on the 6th.
            DatabaseConnection.ExecuteNonQuery("INSERT INTO DeviceLogs (DeviceId, UserId, LogDate, Direction, WorkCode) VALUES (2,'1','2024-03-05 23:00:00','in','0'), (2,'1','2024-03-06 01:00:00','in','0')")
            ' The report range covers both days of the pair of punches.
            Dim Meals As DataTable = ReportsAndExportsTests.Report(RandomCheckMemoAndStatusReportTests.Generate(New frmReportFilter3 With {.ReportName = "Daily Canteen Report"}, #3/4/2024#, #3/8/2024#), "CanteenRecords")
            ' Each punch gives the meal, then the employee's and the employer's contribution.
            Assert.Equal({"DN|1", "Emp Cont|10", "Empr Cont|15", "DN|1", "Emp Cont|10", "Empr Cont|15"}, Meals.Select("EmployeeCode='E1'").Select(Function(r) r("ItemName") & "|" & CStr(r("Count"))).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub ManualEntriesAtMidnightAndInTheLastMinuteOfADayAreListed()
        Using Db As New TestDatabase
            RandomCheckMemoAndStatusReportTests.MakeWeek()
            ' Two approved entries on the same day, one at its very first second and one within
            ' its last minute, test both edges of the day.
            DatabaseConnection.ExecuteNonQuery("INSERT INTO ManualEntries (UserId, DeviceId, Direction, ManualEntryDate, IsApproved, EntryBy) VALUES ('1',1,'in','2024-03-05 00:00:00',1,'admin'), ('1',1,'out','2024-03-05 23:59:30',1,'admin')")
            Dim Entries As DataTable = ReportsAndExportsTests.Report(RandomCheckMemoAndStatusReportTests.Generate(New frmReportFilter3 With {.ReportName = "Manual Entries Report"}, #3/4/2024#, #3/8/2024#), "AttendanceLog")
            ' Dates come back as text with a 12-hour clock, so the midnight entry reads 12:00:00
            ' AM, and both entries are listed in time order.
            Assert.Equal({"05-Mar-2024 12:00:00 AM", "05-Mar-2024 11:59:30 PM"}, Entries.AsEnumerable().Select(Function(r) CStr(r("AttendanceDate"))).ToArray())
        End Using
    End Sub

    ''' <summary>Asha (E1) works the 4th only; Bob (E2) turns 30 tomorrow.</summary>
    <Fact>
    Public Sub DurationSummaryPaysTheDaysLessAbsencesAndFormJGivesCompletedYears()
        Using Db As New TestDatabase
            RandomCheckMemoAndStatusReportTests.MakeWeek()
            ' The range runs from the 4th to the 8th, which is five days.
            Dim Summary As DataTable = ReportsAndExportsTests.Report(RandomCheckMemoAndStatusReportTests.Generate(New frmReportFilterMonthlyandYearly With {.ReportName = "Monthly Duration Summary Report"}, #3/4/2024#, #3/8/2024#), "EmployeeAttendance")
            Dim Asha As DataRow = Summary.Select("EmployeeCode='E1'").Single()
            ' With one worked day out of five, AbsentDays is 4 and PayDays is 5 minus 4, which is
            ' 1. Both are compared as strings.
            Assert.Equal({"4", "1"}, {Asha("AbsentDays"), Asha("PayDays")})

            ' The birth date is 30 years before today plus one day, so the birthday falls
            ' tomorrow. Because it is relative to Today, the result is 29 completed years whatever
            ' day the test runs.
            DatabaseConnection.ExecuteNonQuery("UPDATE Employees SET DOB=@p0 WHERE EmployeeCode='E2'", Today.AddYears(-30).AddDays(1))
            Dim FormJ As DataTable = ReportsAndExportsTests.Report(RandomCheckMemoAndStatusReportTests.Generate(New frmReportFilterMonthlyandYearly With {.ReportName = "FORM J"}, #3/4/2024#, #3/8/2024#), "EmployeeAttendance")
            Assert.Equal("29", CStr(FormJ.Select("EmployeeCode='E2'").Single()("Age")))
        End Using
    End Sub

End Class
