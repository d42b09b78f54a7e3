Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Imports Xunit

''' <summary>The employee lists of eVisitorTrack and eTimeTrackLite, and eVisitorTrack's vehicles and card check.</summary>
<Collection("Database")>
Public Class EmployeeListsVehiclesAndCardCheckTests

    ''' <summary>The employee codes of the grid, top down, after one click on the EmployeeCode header.</summary>
    Private Shared Function CodesAfterHeaderClick(ByVal Form As Form, ByVal Grid As DataGridView) As String()
        ' A fresh driver per call, so its recorded messages belong to this form alone.
        Dim Driver As New FormDriver
        Driver.Run(Form, Sub() Form.Show())
        ' The EmployeeCode column's index with row -1 marks a header click; the mouse arguments
        ' describe one left click.
        Dim Args As New DataGridViewCellMouseEventArgs(Grid.Columns("EmployeeCode").Index, -1, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        ' The handler is invoked by name through the driver instead of by a real mouse event.
        Driver.Click(Form, "Dg_Employee_ColumnHeaderMouseClick", Args)
        ' Codes are read from the grid after the handler has run, in display order top down.
        Dim Codes As String() = Grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("EmployeeCode").Value)).ToArray()
        Form.Close()
        Return Codes
    End Function

    <Fact>
    Public Sub FirstClickOnTheEmployeeCodeHeaderSortsDescending()
        Using Db As New TestDatabase
            ' The codes go in ascending, so a descending result can only come from the header
            ' click.
            DatabaseConnection.ExecuteNonQuery("INSERT INTO Employees (EmployeeCode, EmployeeName) VALUES ('E1', 'Asha'), ('E2', 'Bala')")
            ' eVisitorTrack has its own Main.objLoginUser, set before its list is built.
            eVisitorTrack.Main.objLoginUser = New Data.Admin.User With {.UserId = 1, .Login = "admin", .CompanyIdList = "1", .IsAdmin = True, .AccessInvisible = True}
            Dim Visitors As New eVisitorTrack.frmEmployees
            Assert.Equal({"E2", "E1"}, CodesAfterHeaderClick(Visitors, Visitors.Dg_Employee))
            ' eTimeTrackLite's user also needs a PermissionNameList, given here as an empty list.
            eTimeTrackLite.Main.objLoginUser = New Data.Admin.User With {.UserId = 1, .Login = "admin", .CompanyIdList = "1", .IsAdmin = True, .AccessInvisible = True, .PermissionNameList = New List(Of String)}
            Dim TimeTrack As New eTimeTrackLite.frmEmployees
            Assert.Equal({"E2", "E1"}, CodesAfterHeaderClick(TimeTrack, TimeTrack.Dg_Employee))
        End Using
    End Sub

    <Fact>
    Public Sub EmploymentTypeWithAnApostropheFiltersTheList()
        Using Db As New TestDatabase
            ' The doubled quote inside the SQL literal stores the value Owner's staff with one
            ' apostrophe.
            DatabaseConnection.ExecuteNonQuery("INSERT INTO Employees (EmployeeCode, EmployeeName, EmployementType) VALUES ('E1', 'Asha', 'Owner''s staff'), ('E2', 'Bala', 'Staff')")
            eTimeTrackLite.Main.objLoginUser = New Data.Admin.User With {.UserId = 1, .Login = "admin", .CompanyIdList = "1", .IsAdmin = True, .AccessInvisible = True, .PermissionNameList = New List(Of String)}
            Dim Driver As New FormDriver
            Dim Form As New eTimeTrackLite.frmEmployees
            Driver.Run(Form, Sub() Form.Show())
            ' Setting the selected item inside Driver.Run lets the form's selection handler filter
            ' the grid with the apostrophe-bearing value.
            Driver.Run(Form, Sub() Form.drp_EmploymentType.SelectedItem = "Owner's staff")
            ' No message at all means the filter raised no error on the apostrophe.
            Assert.Empty(Driver.Shown)
            Assert.Equal({"E1"}, Form.Dg_Employee.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("EmployeeCode").Value)).ToArray())
            Form.Close()
        End Using
    End Sub

    ''' <summary>Opens the list, clears its grid's selection and clicks Edit and Delete, answering Yes.</summary>
    Private Shared Function EditAndDeleteWithNoRowSelected(ByVal Form As Form, ByVal Grid As DataGridView) As List(Of String)
        ' Answer is Yes so that any confirmation would go ahead; the callers still expect only the
        ' two select-one messages.
        Dim Driver As New FormDriver With {.Answer = DialogResult.Yes}
        Driver.Run(Form, Sub() Form.Show())
        ' The selection is cleared after the form has loaded its grid, leaving Edit and Delete
        ' with no row.
        Grid.ClearSelection()
        Driver.Click(Form, "btn_Edit_Click")
        Driver.Click(Form, "btn_Delete_Click")
        Form.Close()
        ' Messages come back in click order: edit first, then delete.
        Return Driver.Shown
    End Function

    <Fact>
    Public Sub VehicleAndLogEditAndDeleteWithNoRowSelectedAskForOne()
        Using Db As New TestDatabase
            eVisitorTrack.Main.objLoginUser = New Data.Admin.User With {.UserId = 1, .Login = "admin", .CompanyIdList = "1", .IsAdmin = True, .AccessInvisible = True,
                .PermissionNameList = New List(Of String) From {"AddVisitors", "EditVisitors", "DeleteVisitors"}}
            Dim Vehicle As New Vehicle With {.VehicleNumber = "KA01", .VehicleType = "2 Wheeler"}
            VehicleManagement.AddVehicle(Vehicle, New ErrorObj)
            ' VehicleId is read from the vehicle object after AddVehicle; the log is Arrived with
            ' out time 1900-01-01, giving the log list one row.
            VehicleLogManagement.AddVehicleLogs(New VehicleLogs With {.VehicleId = Vehicle.VehicleId, .Status = "Arrived", .VehicleIntime = Date.Today.AddHours(9), .VehicleOutTime = CDate("1900-01-01")}, New ErrorObj)
            Dim Vehicles As New eVisitorTrack.frmVehicleList
            Assert.Equal({"Error|Please select one Vehicle for update. ", "Error|Please select one Vehicle for delete. "}, EditAndDeleteWithNoRowSelected(Vehicles, Vehicles.Dg_Vehicle))
            Dim Logs As New eVisitorTrack.frmVehicleLogList
            ' The log list's delete message uses the same text as the vehicle list's.
            Assert.Equal({"Error|Please select one Vehicle Log for update. ", "Error|Please select one Vehicle for delete. "}, EditAndDeleteWithNoRowSelected(Logs, Logs.Dg_VehicleLogList))
            ' Nothing was removed despite the Yes answer: the vehicle keeps RecordStatus 1 and the
            ' single log remains.
            Assert.Equal(1L, DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Vehicles WHERE RecordStatus=1"))
            Assert.Equal(1L, DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM VehicleLogs"))
        End Using
    End Sub

    <Fact>
    Public Sub VehicleLogsAreFoundByTheConcernPersonsName()
        Using Db As New TestDatabase
            eVisitorTrack.Main.objLoginUser = New Data.Admin.User With {.UserId = 1, .Login = "admin", .CompanyIdList = "1", .IsAdmin = True, .AccessInvisible = True,
                .PermissionNameList = New List(Of String) From {"AddVisitors", "EditVisitors", "DeleteVisitors"}}
            Dim Vehicle As New Vehicle With {.VehicleNumber = "KA01", .VehicleType = "2 Wheeler"}
            VehicleManagement.AddVehicle(Vehicle, New ErrorObj)
            ' The log's concern person is employee E1, named "Ravi Kumar".
            VehicleLogManagement.AddVehicleLogs(New VehicleLogs With {.VehicleId = Vehicle.VehicleId, .EmployeeCode = "E1", .EmployeeName = "Ravi Kumar", .Status = "Arrived",
                .VehicleIntime = Date.Today.AddHours(9), .VehicleOutTime = CDate("1900-01-01")}, New ErrorObj)
            Dim Form As New eVisitorTrack.frmVehicleLogList, Driver As New FormDriver
            Driver.Run(Form, Sub() Form.Show())
            ' Only part of the name is typed, so the filter must match "Ravi" within "Ravi Kumar".
            Form.txt_concernPerson.Text = "Ravi"
            Driver.Click(Form, "btn_filter_Click")
            ' The row count is taken before Close, while the grid still holds the filtered rows.
            Dim Rows As Integer = Form.Dg_VehicleLogList.Rows.Count
            Form.Close()
            Assert.Equal(1, Rows)
        End Using
    End Sub

    ''' <summary>Card 1001 held by visitor Gus and card 1002 held by no one, both expired on the terminal at 127.0.0.1.</summary>
    <Fact>
    Public Sub CardCheckKeepsTheCardOfAnOfflineTerminalAndLeavesOtherUsersAlone()
        Using Db As New TestDatabase
            zkemkeeper.TerminalFile.Folder = IO.Path.Combine(Db.Folder, "devices")
            IO.Directory.CreateDirectory(zkemkeeper.TerminalFile.Folder)
            ' The terminal's file is the address plus ".txt"; it is not written yet, so the first
            ' check finds the terminal off.
            Dim Terminal As String = IO.Path.Combine(zkemkeeper.TerminalFile.Folder, "127.0.0.1.txt")
            DatabaseConnection.ExecuteNonQuery("INSERT INTO Devices (DeviceId, IpAddress, ConnectionType) VALUES (1, '127.0.0.1', 'Tcp/IP')")
            Dim Visitor As New Visitors With {.VisitorName = "Gus", .VisitorCompany = "Acme", .VisitorType = "Guest"}
            Dim ErrObj As New ErrorObj
            VisitorManagement.AddVisitors(Visitor, ErrObj)
            Dim Held As New AccessCard With {.AccessCardNumber = "1001"}, Spare As New AccessCard With {.AccessCardNumber = "1002"}
            AccessCardManagement.AddAccessCard(Held, ErrObj)
            AccessCardManagement.AddAccessCard(Spare, ErrObj)
            ' Gus's open visit ties card 1001 to him; card 1002 has no visit.
            VisitorManagement.AddVisitorLogs(New VisitorLogs With {.VisitorId = Visitor.VisitorId, .VisitorName = "Gus", .AccessCardId = Held.AccessCardId,
                .VisitorIntime = Date.Today.AddHours(9), .VisitorOutTime = CDate("1900-01-01"), .VisitorStatus = "Arrived"}, ErrObj)
            For Each Card As AccessCard In {Held, Spare}
                ' Both cards run from three days ago to yesterday, so both have expired by today.
                AccessCardManagement.AssignAccessCardToDevice(Card.AccessCardId, 1, Date.Today.AddDays(-3).ToString("yyyy-MM-dd"), Date.Today.AddDays(-1).ToString("yyyy-MM-dd"), "09:00", "18:00", 1, ErrObj)
            Next
            ' One ErrorObj is shared by every call above; an empty message means none of them
            ' failed.
            Assert.Equal("", ErrObj.Message)
            ' CheckCardValidity is called directly, with the form never shown.
            Dim Form As New eVisitorTrack.frmVisitorLogs

            ' The terminal is off: both assignments stay, to be tried again.
            Form.CheckCardValidity()
            Assert.Equal(2L, DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM AccessCardDevices"))

            ' Back on: Gus's user goes; the spare card's assignment goes without touching user 0.
            IO.File.WriteAllLines(Terminal, {"SerialNumber=GATE1", "user|" & Visitor.VisitorId & "|Gus||1001|0|1", "user|0|Desk||2002|0|1"})
            Form.CheckCardValidity()
            Assert.Equal(0L, DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM AccessCardDevices"))
            Dim Users As String() = IO.File.ReadAllLines(Terminal).Where(Function(Line) Line.StartsWith("user|")).ToArray()
            ' Only Desk's line remains; its first 11 characters are compared, so the fields after
            ' its name may differ.
            Assert.Equal("user|0|Desk", Assert.Single(Users).Substring(0, 11))
        End Using
    End Sub
End Class
