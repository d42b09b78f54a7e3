Imports Xunit
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Imports Microsoft.VisualBasic.FileIO

''' <summary>eTimeTrackLite: recalculating ticked attendance logs, a shift type with no
''' entries, and the attendance register's CSV export.</summary>
<Collection("Database")>
Public Class AttLogsShiftTypeAndRegisterExportTests

    ' 2026-03-02 is a Monday.
    Private Shared ReadOnly Monday As New Date(2026, 3, 2)

    Private Shared Function AddEmployee(ByVal Code As String, ByVal Name As String) As Integer
        eTimeTrackLite.Main.objLoginUser = New Data.Admin.User With {.UserId = 1, .Login = "admin", .CompanyIdList = "1", .IsAdmin = True, .AccessInvisible = True}
        Dim Id As Integer = DatabaseConnection.Insert("INSERT INTO Employees (EmployeeCode, EmployeeName, DeviceCode) VALUES (@p0, @p1, @p0)", Code, Name)
        Dim Result As DataSet = Nothing
        ' The Monday is calculated right away, so every employee starts with that day already in
        ' AttendanceLogs. The call returns an error text that is empty on success, and Result is
        ' filled by reference but not used here.
        Assert.Equal("", CalculateAttendenceManagement.CalculateEmployeeAttendance(Id, Monday, Monday, Result, "EmployeeId>0", True, False))
        Return Id
    End Function

    <Fact>
    Public Sub RecalculatingTheTickedEmployeeKeepsTheOthersAttendance()
        Using Db As New TestDatabase
            Dim Ticked As Integer = AddEmployee("1", "Asha")
            Dim Other As Integer = AddEmployee("2", "Ravi")
            Dim Driver As New FormDriver
            Dim Logs As New eTimeTrackLite.frmAttLogs
            ' Run shows the form under the driver, so its load handlers fill the grid before the
            ' test reads it.
            Driver.Run(Logs, Sub() Logs.Show())
            Logs.dtp_ToDate.Value = Monday
            ' Two employees were calculated for the Monday, so the grid holds one row each.
            Assert.Equal(2, Logs.dg_EmployeeAttendeanceLogs.Rows.Count)
            ' The ticked row is found by EmployeeId rather than by position, so the grid's sort
            ' order cannot tick the wrong employee.
            Logs.dg_EmployeeAttendeanceLogs.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CInt(r.Cells("EmployeeId").Value) = Ticked).Cells("Check").Value = 1
            Driver.Click(Logs, "btn_recalculate_Click")
            Logs.Close()
            ' No message of any kind was shown during the recalculation.
            Assert.Empty(Driver.Shown)
            ' Each employee still has exactly one row for the Monday. The ticked one was
            ' recalculated without being duplicated, and the other was not deleted.
            Assert.Equal({1L, 1L}, {Ticked, Other}.Select(Function(Id) CLng(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM AttendanceLogs WHERE EmployeeId=@p0 AND AttendanceDate=@p1", Id, Monday))))
        End Using
    End Sub

    ''' <summary>No shift calendar exists: switching to that type must not save the listed shift
    ''' (General Shift, id 2) as a shift calendar, in the update and in the assign screen.</summary>
    <Fact>
    Public Sub ShiftTypeWithNoEntriesSavesNoShiftOfTheOtherType()
        Using Db As New TestDatabase
            Dim EmployeeId As Integer = AddEmployee("1", "Asha")
            Dim Err As New Data.Common.ErrorObj
            ' Assigns shift id 2 as a plain Shift type for a week starting Monday, so the update
            ' screen opens with that shift listed.
            Dim Shift As New EmployeeShift With {.EmployeeList = New ArrayList From {EmployeeId}, .ShiftId = 2, .ShiftType = "Shift", .FromDate = Monday, .ToDate = Monday.AddDays(6)}
            EmployeeShiftManagement.AddEmployeeShift(Shift, Err)
            Dim Driver As New FormDriver
            ' The update screen is given only the EmployeeShiftId, which AddEmployeeShift filled
            ' in on the object.
            Dim Update As New eTimeTrackLite.FrmupdateEmployeeShift With {.objEmployeeShift = New EmployeeShift With {.EmployeeShiftId = Shift.EmployeeShiftId}}
            Driver.Run(Update, Sub() Update.Show())
            Assert.Equal(2, CInt(Update.drp_ShiftName.SelectedValue))
            Update.rbtnShiftCalendar.Checked = True
            Driver.Click(Update, "btn_update_Click")
            ' || is SQL string concatenation. The expected ShiftId of 0 shows the listed shift id
            ' 2 was not carried over into the shift-calendar row.
            Assert.Equal("ShiftCalendar|0", DatabaseConnection.ExecuteScalar("SELECT ShiftType || '|' || ShiftId FROM EmployeeShifts WHERE EmployeeShiftId=@p0", Shift.EmployeeShiftId))

            Dim Assign As New eTimeTrackLite.frmAssignEmployeeShift With {.objEmployeeShift = New EmployeeShift}
            Driver.Run(Assign, Sub() Assign.Show())
            Assign.rbtn_ShiftCalendar.Checked = True
            ' The assign screen uses a day a week later, which does not overlap the first
            ' assignment, so its row can be found by FromDate alone.
            Assign.dtp_FromDate.Value = Monday.AddDays(7)
            Assign.dtp_ToDate.Value = Monday.AddDays(7)
            ' Rows(0) is the only employee in the database.
            Assign.dg_EmployeeList.Rows(0).Cells("Check").Value = 1
            Driver.Click(Assign, "btn_AssignShift_Click")
            Assert.Equal("ShiftCalendar|0", DatabaseConnection.ExecuteScalar("SELECT ShiftType || '|' || ShiftId FROM EmployeeShifts WHERE FromDate=@p0", Monday.AddDays(7)))
        End Using
    End Sub

    <Fact>
    Public Sub RegisterExportKeepsANameWithQuotesInItsColumn()
        Using Db As New TestDatabase
            ' The doubled quotes are VB's escape, so the stored name holds two literal
            ' double-quote characters.
            AddEmployee("1", "Ravi ""RK"" Kumar")
            ' The driver is given the test database's folder, and the exported file is looked for
            ' there afterwards.
            Dim Driver As New FormDriver With {.Folder = Db.Folder}
            Dim Register As New eTimeTrackLite.frmAttendanceRegister
            Driver.Run(Register, Sub() Register.Show())
            Register.drp_Month.SelectedValue = 3
            Register.drp_Year.SelectedValue = 2026
            Driver.Click(Register, "btn_Go_Click")
            Driver.Click(Register, "btn_Export_Click")
            Register.Close()
            ' HasFieldsEnclosedInQuotes makes the parser read a quoted field with doubled quotes
            ' back as one value. Single fails unless exactly one export file matched.
            Using Parser As New TextFieldParser(IO.Directory.GetFiles(Db.Folder, "AttRegister_*.csv").Single()) With {.Delimiters = {","}, .HasFieldsEnclosedInQuotes = True}
                Dim Header() As String = Parser.ReadFields()
                Dim Row() As String = Parser.ReadFields()
                ' Equal field counts show the quotes in the name neither split nor merged columns.
                Assert.Equal(Header.Length, Row.Length)
                ' The column is found by its header name rather than its position, so column order
                ' does not matter.
                Assert.Equal("Ravi ""RK"" Kumar", Row(Array.IndexOf(Header, "EmployeeName")))
            End Using
        End Using
    End Sub

End Class
