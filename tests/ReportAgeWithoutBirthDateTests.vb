Imports eTimeTrackLite
Imports eTimeTrackLiteLibrary
Imports Xunit

''' <summary>The reports leave Age empty for an employee with no date of birth.</summary>
<Collection("Database")>
Public Class ReportAgeWithoutBirthDateTests

    <Fact>
    Public Sub FormJAndEmployeeDetailsLeaveAgeEmptyWithoutADateOfBirth()
        Using Db As New TestDatabase
            ' Asha (E1) has no date of birth, Bob (E2) was born 23-Jul-1988, Chen (E3) was imported with 1900-01-01.
            RandomCheckMemoAndStatusReportTests.MakeWeek()
            ' The extra argument is bound to @p0 in the statement.
            DatabaseConnection.ExecuteNonQuery("UPDATE Employees SET DOB=@p0 WHERE EmployeeCode='E2'", #7/23/1988#)
            DatabaseConnection.ExecuteNonQuery("UPDATE Employees SET DOB=@p0 WHERE EmployeeCode='E3'", #1/1/1900#)
            ' FORM J is run over the same week only to get its Age column per employee.
            Dim FormJ As DataTable = ReportsAndExportsTests.Report(RandomCheckMemoAndStatusReportTests.Generate(New frmReportFilterMonthlyandYearly With {.ReportName = "FORM J"}, #3/4/2024#, #3/8/2024#), "EmployeeAttendance")
            ' Age is the difference in years, minus one if this year's birthday is still to come.
            ' Asked before 23 July, the age is one less than the plain year difference. E1 (no
            ' date) and E3 (1900-01-01) must both come out empty.
            Assert.Equal({"", CStr(Now.Year - 1988 - If(Now.Date < New Date(Now.Year, 7, 23), 1, 0)), ""}, {"E1", "E2", "E3"}.Select(Function(c) FormJ.Select("EmployeeCode='" & c & "'").Single()("Age").ToString()).ToArray())

            Dim Working As New frmReportFilter3 With {.ReportName = "Employee Details Report"}
            ' Only employees with Working status are listed, which here is all three.
            Working.drp_status.SelectedItem = "Working"
            Dim Details As DataTable = ReportsAndExportsTests.Report(RandomCheckMemoAndStatusReportTests.Generate(Working, #3/4/2024#, #3/8/2024#), "EmployeeDetails")
            ' Rows are ordered by code. In the Employee Details report, E1's missing date prints
            ' as 01-Jan-1900, the same as E3's stored value.
            Assert.Equal({"01-Jan-1900", "23-Jul-1988", "01-Jan-1900"}, Details.AsEnumerable().OrderBy(Function(r) r("EmployeeCode")).Select(Function(r) CStr(r("DOB"))).ToArray())
        End Using
    End Sub

End Class
