Imports System.IO
Imports eTimeTrackLite
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Manage
Imports Xunit

''' <summary>Greetings assigned and listed, and the Attendance Logs export; each through its form.</summary>
<Collection("Database")>
Public Class GreetingsAndAttendanceLogsExportTests

    ''' <summary>The administrator, two employees (codes in the devices E001 and E002, E002 a manager)
    ''' and one greeting.</summary>
    Private Shared Sub TwoEmployeesAndAGreeting()
        ' An administrator of company 1 with no permission list is enough for the greeting and
        ' report forms.
        Main.objLoginUser = New Data.Admin.User With {.UserId = 1, .Login = "admin", .CompanyIdList = "1", .IsAdmin = True, .AccessInvisible = True}
        ' These rows become EmployeeId 1 and 2; only Ben is a Manager, which the designation
        ' filter below relies on.
        DatabaseConnection.ExecuteNonQuery("INSERT INTO Employees (EmployeeCode, EmployeeName, DeviceCode, Designation) VALUES ('E001','Asha','E001','Clerk'), ('E002','Ben','E002','Manager')")
        DatabaseConnection.ExecuteNonQuery("INSERT INTO DeviceGreetings (Content, StartTime) VALUES ('Happy Birthday', '2026-03-02 09:00:00')")
    End Sub

    <Fact>
    Public Sub GreetingIsAssignedToTheTickedEmployee()
        Using Db As New TestDatabase
            TwoEmployeesAndAGreeting()
            Dim Form As New frmAssignEmployeeGreetings With {.objEmployeesGreetings = New Data.Master.EmployeeGreeting With {.DeviceGreetingId = 1}}
            Dim Driver As New FormDriver
            Driver.Run(Form, Sub() Form.Show())
            ' Ticks the second row, Ben, so EmployeeId 2 is the one expected to be saved.
            Form.dg_EmployeeList.Rows(1).Cells("Check").Value = 1
            Driver.Click(Form, "btn_AssignGreeting_Click")
            Assert.Equal({"Success|Employee Greeting Added Successfully. "}, Driver.Shown)
            Assert.Equal(2L, DatabaseConnection.ExecuteScalar("SELECT EmployeeId FROM EmployeeGreetings"))
        End Using
    End Sub

    <Fact>
    Public Sub EmployeesGreetingsAreListedAndFilteredByDesignation()
        Using Db As New TestDatabase
            TwoEmployeesAndAGreeting()
            ' Both employees hold greeting 1, so the unfiltered grid shows two rows.
            DatabaseConnection.ExecuteNonQuery("INSERT INTO EmployeeGreetings (DeviceGreetingId, EmployeeId) VALUES (1, 1), (1, 2)")
            Dim Form As New frmEmployeesGreetings, Driver As New FormDriver
            Driver.Run(Form, Sub() Form.Show())
            Assert.Equal(2, Form.Dg_EmployeeDeviceGreeting.Rows.Count)
            ' The selection is changed inside Run so that any message box the filter raises is
            ' recorded and closed instead of blocking the test.
            Driver.Run(Form, Sub() Form.drp_designation.SelectedItem = "Manager")
            Assert.Empty(Driver.Shown)
            Assert.Equal("E002", Form.Dg_EmployeeDeviceGreeting.Rows.Cast(Of DataGridViewRow)().Single().Cells("EmployeeCode").Value)
            Form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AttendanceLogsExportHoldsOneLineADay()
        Using Db As New TestDatabase
            TwoEmployeesAndAGreeting()
            DatabaseConnection.ExecuteNonQuery("INSERT INTO DeviceLogs (DeviceId, UserId, LogDate, Direction, WorkCode) VALUES (1,'E001','2026-03-02 09:00:00','in','0'), (1,'E001','2026-03-02 17:00:00','out','0')")
            ' Attendance for 2 and 3 March is calculated first so that the export has rows; an
            ' empty string means no error came back.
            Assert.Equal("", CalculateAttendenceManagement.CalculateEmployeeAttendance(1, #3/2/2026#, #3/3/2026#, Nothing, "EmployeeId>0", True, False))
            Dim Form As New frm_customReport With {.ReportName = "Attendance Logs"}, Driver As New FormDriver
            Driver.Run(Form, Sub() Form.Show())
            Form.dtpFromDate.Value = #3/2/2026#
            Form.dtpToDate.Value = #3/3/2026#
            Form.FBD.SelectedPath = Db.Folder
            ' Adds every employee to the report's list before generating it.
            Form.btn_addAll.PerformClick()
            Driver.Click(Form, "btn_GenerateReport_Click")
            Form.Close()
            Dim Lines As String() = File.ReadAllLines(Path.Combine(Db.Folder, "Attendance Logs.csv"))
            ' A header and one line for each of the two days.
            Assert.Equal(3, Lines.Length)
            ' The first day carries both punches; the second, with no punches, has blanks where
            ' the in and out times go.
            Assert.EndsWith(",GS,2026-03-02 09:00,2026-03-02 17:00,60,0", Lines(1))
            Assert.EndsWith(",GS, , ,0,0", Lines(2))
        End Using
    End Sub

End Class
