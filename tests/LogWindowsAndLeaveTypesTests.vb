Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Imports Xunit

''' <summary>Windows of eTimeTrackLite that read columns the library did not give them, and the built-in leave types.</summary>
<Collection("Database")>
Public Class LogWindowsAndLeaveTypesTests

    ''' <summary>
    ''' Unlike other tests, no login name is set; only the id, company, admin flags and permissions
    ''' are.
    ''' </summary>
    Private Shared Sub LogIn(ParamArray Permissions() As String)
        eTimeTrackLite.Main.objLoginUser = New Data.Admin.User With {.UserId = 1, .CompanyIdList = "1", .IsAdmin = True, .AccessInvisible = True, .PermissionNameList = New List(Of String)(Permissions)}
    End Sub

    ''' <summary>Employee E1 (code in devices "1") with a remark of its own.</summary>
    Private Shared Function NewEmployee() As Integer
        ' The employee's own remark differs from the attendance remark set later, so the Att Logs
        ' grid must show the attendance one.
        Return DatabaseConnection.Insert("INSERT INTO Employees (EmployeeCode, EmployeeName, DeviceCode, Remarks) VALUES ('E1', 'Asha', '1', 'employee note')")
    End Function

    <Fact>
    Public Sub LogRecordsListDeviceAndManualPunches()
        Using Db As New TestDatabase
            NewEmployee()
            ' A device punch at 9:00 today for device user '1', which matches E1's DeviceCode.
            DatabaseConnection.ExecuteNonQuery("INSERT INTO DeviceLogs (DeviceId, UserId, LogDate, Direction, C4, C5) VALUES (1, '1', @p0, 'in', '0', '1')", Date.Today.AddHours(9))
            ' As frmAddManualEntry sends it with Is Approved ticked.
            Dim Err As New ErrorObj
            ' An approved manual out punch at 18:00 today, passing E1's device code in
            ' EmployeeList.
            ManualEntryManagement.AddManualEntry(New ManualEntry With {.EmployeeList = New ArrayList From {"1"}, .DeviceId = 1, .Direction = "out", .ManualEntryDate = Date.Today.AddHours(18), .IsApproved = True}, Err)
            LogIn()
            Dim Form As New eTimeTrackLite.frmDeviceLogs
            Dim Driver As New FormDriver
            Driver.Run(Form, Sub() Form.Show())
            ' The grid's painting formats each photo cell.
            Dim Photos As New List(Of Object)
            ' Reading FormattedValue runs each photo cell's formatting as painting would, and any
            ' exception there fails the test.
            For Each Row As DataGridViewRow In Form.Dg_DeviceLog.Rows
                Photos.Add(Row.Cells("FileName").FormattedValue)
            Next
            ' The device punch comes first, then the manual entry.
            Assert.Equal({"DeviceLogs", "ManualEntries"}, Form.Dg_DeviceLog.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("TableName").Value)))
            ' The Approved filter keeps both rows: the device punch and the approved manual entry.
            Form.drp_LogStatus.SelectedItem = "Approved"
            Assert.Equal(2, Form.Dg_DeviceLog.Rows.Count)
            Assert.Empty(Driver.Shown)
            Form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub DeviceStatusLogsListAndFilterByDevice()
        Using Db As New TestDatabase
            Dim Gate As Integer, Door As Integer, Err As New ErrorObj
            ' AddDevice hands back the new device's id through its first argument; Gate and Door
            ' are used later as filter values.
            DeviceManagement.AddDevice(Gate, New Device With {.DeviceFName = "Gate", .DeviceSName = "Gate", .IpAddress = "127.0.0.1"}, Err)
            DeviceManagement.AddDevice(Door, New Device With {.DeviceFName = "Door", .DeviceSName = "Door", .IpAddress = "127.0.0.2"}, Err)
            DeviceManagement.AddDeviceStatus(Gate, "online", Err)
            DeviceManagement.AddDeviceStatus(Door, "offline", Err)
            Dim Form As New eTimeTrackLite.frmDeviceStatusLogs
            Dim Driver As New FormDriver
            Driver.Run(Form, Sub() Form.Show())
            Assert.Empty(Driver.Shown)
            Assert.Equal(2, Form.Dg_Devices.Rows.Count)
            ' Filtering on Door must leave only its "offline" status.
            Form.drp_Devicename.SelectedValue = Door
            Assert.Equal({"offline"}, Form.Dg_Devices.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("DeviceStatus").Value)))
            Form.Close()
        End Using
    End Sub

    ''' <summary>Opens Att Logs on today's row of E1 (calculated absent) with the row ticked.</summary>
    Private Shared Function OpenAttLogs(ByVal Driver As FormDriver) As eTimeTrackLite.frmAttLogs
        Dim EmployeeId As Integer = NewEmployee()
        ' Today's row is stored as absent, with 1900-01-01 as the in and out times.
        DatabaseConnection.ExecuteNonQuery("INSERT INTO AttendanceLogs (AttendanceDate, EmployeeId, InTime, OutTime, Status, StatusCode) VALUES (@p0, @p1, '1900-01-01', '1900-01-01', 'Absent', 'A')", Date.Today, EmployeeId)
        LogIn()
        Dim Form As New eTimeTrackLite.frmAttLogs
        Driver.Run(Form, Sub() Form.Show())
        ' Ticking the row makes it the one the window's buttons act on.
        Form.dg_EmployeeAttendeanceLogs.Rows(0).Cells("Check").Value = 1
        Return Form
    End Function

    <Fact>
    Public Sub AttLogsRecalculateTheTickedRow()
        Using Db As New TestDatabase
            ' Punches at 9:00 and 18:00 today for device user '1' exist before the employee is
            ' added, so recalculating turns today's A into P.
            DatabaseConnection.ExecuteNonQuery("INSERT INTO DeviceLogs (DeviceId, UserId, LogDate, Direction) VALUES (1, '1', @p0, 'in'), (1, '1', @p1, 'out')", Date.Today.AddHours(9), Date.Today.AddHours(18))
            Dim Driver As New FormDriver
            Dim Form As eTimeTrackLite.frmAttLogs = OpenAttLogs(Driver)
            Driver.Click(Form, "btn_recalculate_Click")
            Assert.Empty(Driver.Shown)
            Assert.Equal("P", Form.dg_EmployeeAttendeanceLogs.Rows(0).Cells("Status").Value)
            Form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AttLogsShowTheAttendanceRemarks()
        Using Db As New TestDatabase
            Dim Driver As New FormDriver
            Dim Form As eTimeTrackLite.frmAttLogs = OpenAttLogs(Driver)
            ' As frmUpdateAttRemarks saves it, then the grid is loaded again.
            AttendenceManagement.UpdateAttRemarks(New ArrayList From {Form.dg_EmployeeAttendeanceLogs.Rows(0).Cells("Id").Value}, "late bus", New ErrorObj)
            Driver.Click(Form, "btn_filter_Click")
            Assert.Equal("late bus", Form.dg_EmployeeAttendeanceLogs.Rows(0).Cells("Remarks").Value)
            Form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub FreshDatabaseHoldsTheBuiltInLeaveTypes()
        Using Db As New TestDatabase
            LogIn("EditLeaveTypes", "DeleteLeaveTypes")
            Dim Form As New eTimeTrackLite.frmLeavesType
            Dim Driver As New FormDriver
            Driver.Run(Form, Sub() Form.Show())
            ' A fresh database holds exactly these three types, in this order.
            Assert.Equal({"PL", "CL", "SL"}, Form.Dg_LeaveType.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("LeaveTypeName").Value)))
            ' Delete stays disabled on a built-in type even though the user holds
            ' DeleteLeaveTypes.
            Assert.False(Form.btn_Delete.Enabled)
            Form.Close()
        End Using
    End Sub

End Class
