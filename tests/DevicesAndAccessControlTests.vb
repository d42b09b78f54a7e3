Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Imports Xunit

''' <summary>
''' The Database collection keeps these tests from running alongside the other database tests. They
''' share the database connection and static state such as the logged-in user and the terminal
''' folder.
''' </summary>
<Collection("Database")>
Public Class DevicesAndAccessControlTests

    Private Shared Function AddDevice(ByVal Name As String, ByVal Direction As String) As Integer
        ' AddDevice adds a TCP/IP device at the loopback address with serial "SN-" plus its name,
        ' and asserts no error. The new id comes back through the ByRef Id. Naming it Gate gives
        ' serial SN-Gate, the serial that Terminal writes and Activate stores.
        Dim Id As Integer, ErrObj As New ErrorObj
        DeviceManagement.AddDevice(Id, New Device With {.DeviceFName = Name, .DeviceSName = Name, .DeviceDirection = Direction, .IpAddress = "127.0.0.1", .ConnectionType = "Tcp/IP", .SerialNumber = "SN-" & Name}, ErrObj)
        Assert.Equal("", ErrObj.Message)
        Return Id
    End Function

    Private Shared Sub Punch(ByVal DeviceId As Integer, ByVal Code As String, ByVal Time As String, Optional ByVal TerminalDirection As String = "in")
        Dim ErrObj As New ErrorObj
        ' The log is recorded through DeviceManagement, the same call a download makes. The stored
        ' direction can differ from TerminalDirection, as DirectionFollowsTheDevice shows.
        DeviceManagement.AddDeviceLogs(New DeviceLogs With {.DeviceId = DeviceId, .DeviceEmpCode = Code, .LogDateInString = Time, .DeviceDirection = TerminalDirection, .VerifyMode = "1"}, ErrObj)
        Assert.Equal("", ErrObj.Message)
    End Sub

    <Fact>
    Public Sub DeviceIsAddedEditedAndDeleted()
        Using Db As New TestDatabase
            Dim Id As Integer = AddDevice("Gate", "in")
            Dim ErrObj As New ErrorObj
            Dim Device As New Device With {.DeviceId = Id}
            ' The stored fields are loaded first, so the update writes the device's other fields
            ' back along with the new location.
            DeviceManagement.GetDeviceDetailsById(Device, ErrObj)
            Device.DeviceLocation = "Lobby"
            DeviceManagement.UpdateDeviceById(Device, ErrObj)
            Dim View As DataView = Nothing
            ' The last argument is a row filter. Exactly one device matches Lobby, and the view's
            ' Id column holds its device id.
            DeviceManagement.GetDeviceDetails(View, ErrObj, "", "DeviceLocation='Lobby'")
            Assert.Equal(1, View.Count)
            Assert.Equal(Id, CInt(View(0)("Id")))
            ' A second device named Gate, with no other fields, is refused, and the shared ErrObj
            ' carries a message.
            DeviceManagement.AddDevice(0, New Device With {.DeviceSName = "Gate"}, ErrObj)
            Assert.NotEqual("", ErrObj.Message)
            DeviceManagement.DeleteDeviceById(Id, New ErrorObj)
            ' With an empty filter the view lists every device, and none remain after the delete.
            DeviceManagement.GetDeviceDetails(View, New ErrorObj, "")
            Assert.Equal(0, View.Count)
        End Using
    End Sub

    <Fact>
    Public Sub LogsAlreadyDownloadedAreSkipped()
        Using Db As New TestDatabase
            ' An "inout" device keeps each punch's own direction.
            Dim Id As Integer = AddDevice("Gate", "inout")
            Punch(Id, "7", "2026-01-05 09:00:00")
            Punch(Id, "7", "2026-01-05 18:00:00", "out")
            ' This punch has the same user and time as the first one, so it is skipped and the
            ' count stays at 2.
            Punch(Id, "7", "2026-01-05 09:00:00")
            Assert.Equal(2L, DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM DeviceLogs"))
            ' The evening punch keeps the "out" it was given.
            Assert.Equal("out", DatabaseConnection.ExecuteScalar("SELECT Direction FROM DeviceLogs WHERE LogDate=@p0", CDate("2026-01-05 18:00:00")))
            Dim Last As String = ""
            ' The last download date is the latest log's time, the 18:00 punch, returned as text.
            DeviceManagement.GetLastLogDownloadDate(Id, Last, New ErrorObj)
            Assert.Equal(CDate("2026-01-05 18:00:00"), CDate(Last))
        End Using
    End Sub

    <Fact>
    Public Sub DirectionFollowsTheDevice()
        Using Db As New TestDatabase
            Dim InDevice As Integer = AddDevice("In", "in")
            Dim Alternate As Integer = AddDevice("Alt", "altinout")
            ' An "in" device stores "in" whatever direction the punch carries.
            Punch(InDevice, "1", "2026-01-05 18:00:00", "out")
            Assert.Equal("in", DatabaseConnection.ExecuteScalar("SELECT Direction FROM DeviceLogs WHERE UserId='1'"))
            ' An "altinout" device sets the direction by alternating within a day and ignores the
            ' punch's "out". The 09:00, 13:00 and 14:00 punches become in, out, in, and the next
            ' day's first punch starts again at in.
            Punch(Alternate, "2", "2026-01-05 09:00:00", "out")
            Punch(Alternate, "2", "2026-01-05 13:00:00", "out")
            Punch(Alternate, "2", "2026-01-05 14:00:00", "out")
            Punch(Alternate, "2", "2026-01-06 09:00:00", "out")
            Dim Directions As New List(Of String)
            For Each Row As DataRow In DatabaseConnection.GetDataTable("SELECT Direction FROM DeviceLogs WHERE UserId='2' ORDER BY LogDate").Rows
                Directions.Add(CStr(Row(0)))
            Next
            Assert.Equal({"in", "out", "in", "in"}, Directions.ToArray())
            ' For a day on which user 2 has no punch, the last direction is an empty string.
            Assert.Equal("", DeviceManagement.GetLastDirection(CDate("2026-01-07 09:00:00"), "2", New ErrorObj))
        End Using
    End Sub

    <Fact>
    Public Sub UnconfirmedDeviceStaysBehindTheActivationCheck()
        Using Db As New TestDatabase
            Dim Code As String = ""
            ' With no activation stored for the serial, a non-empty code is generated.
            DeviceManagement.GetActualDeviceActivationCode("SN-1", Code)
            Assert.NotEqual("", Code)
            Dim Again As String = ""
            ' A second call generates a different code, so unconfirmed codes are never reused.
            DeviceManagement.GetActualDeviceActivationCode("SN-1", Again)
            Assert.NotEqual(Code, Again)
            ' The state an activation confirmed by the service leaves.
            DatabaseConnection.ExecuteNonQuery("INSERT INTO DeviceActivations (SerialNumber, ActivationCode) VALUES ('SN-1', 'confirmed')")
            ' Once a row exists for the serial, its stored code is returned unchanged.
            DeviceManagement.GetActualDeviceActivationCode("SN-1", Code)
            Assert.Equal("confirmed", Code)
        End Using
    End Sub

    <Fact>
    Public Sub CustomLogFormatIsSavedAndReadBack()
        Using Db As New TestDatabase
            Dim ErrObj As New ErrorObj
            ' Field 2 is a Reserved Field whose format holds a fixed value, and an Out direction
            ' label and value are saved with it.
            DeviceManagement.SaveFormatSettings(New FormatSettings With {.UploadlogToTxtFile = True, .FileName = "yyyyMMdd", .FileExtenstion = "csv", .FieldSeperator = ";", .Field_1_Name = "Employee Code", .Field_2_Name = "Reserved Field", .Field_2_Format = "GATE1", .Out_Dir_lbl_Name = "lbl_Out_Dir3", .Out_Dir_txtbox_Value = "O"}, ErrObj)
            Assert.Equal("", ErrObj.Message)
            Dim Check, Sql, Access, Oracle As Boolean
            Dim F, P, E, S, D1, D2, D3, D4, D5, D6, D7, D8, D9, F1, F2, F3, F4, F5, F6, F7, F8, F9, L1, L2, InD, OutD, BI, BO As String
            ' Every setting comes back through ByRef arguments in a fixed order. Among those
            ' asserted, E is the extension, S the separator, D1 and D2 the first two field names,
            ' L1 the Out label name and OutD its value.
            DeviceManagement.GetLogRecordsFormatSettings(Check, F, P, E, S, D1, D2, D3, D4, D5, D6, D7, D8, D9, F1, F2, F3, F4, F5, F6, F7, F8, F9, L1, L2, InD, OutD, BI, BO, Sql, Access, Oracle, ErrObj)
            Assert.True(Check)
            Assert.Equal({"csv", ";", "Employee Code", "Reserved Field", "lbl_Out_Dir3", "O"}, {E, S, D1, D2, L1, OutD})
            Dim Value As String = ""
            ' Sequence number 2 gives field 2's format text, the reserved value.
            DeviceManagement.GetFieldValueBySequenceNumber(2, Value, ErrObj)
            Assert.Equal("GATE1", Value)
        End Using
    End Sub

    <Fact>
    Public Sub TimeZoneAndControllerAreAddedAndListed()
        Using Db As New TestDatabase
            Dim ErrObj As New ErrorObj
            ' This timing is not in the slot form used elsewhere; only the zone's name is checked.
            TimeZoneManagement.AddTimeZone(New TimeZone With {.TimeZoneName = "Office", .MondayTiming = "09:00-18:00"}, ErrObj)
            Dim Zones As New ArrayList
            TimeZoneManagement.GetTimeZoneList(Zones, ErrObj)
            ' The list starts with a None entry ahead of the saved zones.
            Assert.Equal({"None", "Office"}, Zones.Cast(Of RecordList).Select(Function(R) R.Name).ToArray())
            Dim Controller As New Controller With {.ControllerName = "Main", .DoorCount = 2, .Type = "2 Door"}
            ' AddController fills in the object passed, including ControllerId and DoorIdList,
            ' which the next test uses.
            ControllerManagement.AddController(Controller, ErrObj)
            Assert.Equal("", ErrObj.Message)
            Dim Doors As DataView = Nothing
            ' Called without a controller id, it returns the doors of the only controller, one row
            ' per door of DoorCount.
            ControllerManagement.GetControllerDoorsByControllerId(Doors, ErrObj)
            Assert.Equal(2, Doors.Count)
            ' A second controller with the same name is refused with a message.
            ControllerManagement.AddController(New Controller With {.ControllerName = "Main"}, ErrObj)
            Assert.NotEqual("", ErrObj.Message)
            Dim Controllers As New ArrayList
            ControllerManagement.GetControllerList(Controllers, New ErrorObj)
            ' The time zone command is queued for each controller in the list, and the listing
            ' shows the controller's name.
            ControllerCommandManagement.AddTimeZoneControllerCommand(New ControllerCommand With {.ControllerCommandContent = "data update timezone 1"}, Controllers, New ErrorObj)
            Dim Commands As DataView = Nothing
            ControllerCommandManagement.GetControllerCommands(Commands, New ErrorObj)
            Assert.Equal("Main", Commands(0)("ControllerName"))
        End Using
    End Sub

    <Fact>
    Public Sub AccessGroupIsListedAndDeleted()
        Using Db As New TestDatabase
            Dim ErrObj As New ErrorObj
            Dim Controller As New Controller With {.ControllerName = "Main", .DoorCount = 1}
            ControllerManagement.AddController(Controller, ErrObj)
            ' The group and its door link are written directly with SQL. Insert returns the new
            ' group's id.
            Dim GroupId As Integer = DatabaseConnection.Insert("INSERT INTO AccessGroups (AccessGroupName) VALUES ('Staff')")
            DatabaseConnection.ExecuteNonQuery("INSERT INTO AccessGroupDoors (AccessGroupId, ControllerId, ControllerDoorId) VALUES (@p0,@p1,@p2)", GroupId, Controller.ControllerId, Controller.DoorIdList(0))
            Dim Groups As DataView = Nothing
            AccessGroupManagement.GetAccessGroups(Groups, ErrObj)
            Assert.Equal("Staff", Groups(0)("AccessGroupName"))
            Dim Controllers As New ArrayList
            ' The group's controllers come back as RecordList items named after the controller.
            AccessGroupManagement.GetAccessGroupControllerlistInArraylist(Controllers, GroupId, ErrObj)
            Assert.Equal("Main", CType(Controllers(0), RecordList).Name)
            AccessGroupManagement.DeleteAccessGroup(GroupId, ErrObj)
            AccessGroupManagement.GetAccessGroups(Groups, ErrObj)
            Assert.Equal(0, Groups.Count)
        End Using
    End Sub

    <Fact>
    Public Sub UsbUserAndTemplateRecordsRoundTrip()
        ' A user record is a fixed 72-byte buffer, indices 0 to 71, matching the user.dat size
        ' checked in the USB export test.
        Dim User(71) As Byte
        ' The arguments are pin, privilege, password, name, card, group, an empty time zone text
        ' and a second pin. GetSSRUserInfoFromDat returns them in the same order.
        UDiskManagement.SetSSRUserInfoToDat(User, 12, 3, "1234", "Asha", 998877, 1, "", 12)
        Dim Pin, Privilege, Card, Group As Integer, Pass, Name, Zones, Pin2 As String
        UDiskManagement.GetSSRUserInfoFromDat(User, Pin, Privilege, Pass, Name, Card, Group, Zones, Pin2)
        Assert.Equal({"12", "3", "1234", "Asha", "998877", "1", "12"}, {CStr(Pin), CStr(Privilege), Pass, Name, CStr(Card), CStr(Group), Pin2})
        Dim Template() As Byte = Nothing
        ' The buffer starts as Nothing and SetTemplateToDat creates it. The fifth argument, 1, is
        ' read back into Flag but not asserted.
        UDiskManagement.SetTemplateToDat(Template, 608, 12, 6, 1, "TEMPLATEDATA")
        Dim Size, Finger, Flag As Integer, Data As String = ""
        ' Pin is reused from above and must now hold the template's pin, 12.
        UDiskManagement.GetTemplateFromDat(Template, Size, Pin, Finger, Flag, Data)
        Assert.Equal({"608", "12", "6", "TEMPLATEDATA"}, {CStr(Size), CStr(Pin), CStr(Finger), Data})
    End Sub

    '---------------------------------------------------------------- through the forms

    ''' <summary>A stand-in terminal at 127.0.0.1 in the test's own folder, with the lines given.</summary>
    Private Shared Sub Terminal(ByVal Db As TestDatabase, ByVal ParamArray Lines() As String)
        ' The terminal class reads one text file per address from this folder, so each test gets
        ' its own folder.
        zkemkeeper.TerminalFile.Folder = System.IO.Path.Combine(Db.Folder, "devices")
        System.IO.Directory.CreateDirectory(zkemkeeper.TerminalFile.Folder)
        ' The header gives the terminal's serial, product code and TFT setting, and any extra
        ' lines follow it.
        System.IO.File.WriteAllLines(System.IO.Path.Combine(zkemkeeper.TerminalFile.Folder, "127.0.0.1.txt"), {"SerialNumber=SN-Gate", "ProductCode=x 2008", "TFT=1"}.Concat(Lines).ToArray())
        ' The device screens below run under an admin user with company 1.
        eTimeTrackLite.Main.objLoginUser = New Data.Admin.User With {.UserId = 1, .CompanyIdList = "1", .IsAdmin = True}
    End Sub

    ''' <summary>What a device the activation service confirmed leaves: its code stored for its serial.</summary>
    Private Shared Sub Activate(ByVal DeviceId As Integer)
        ' The same code is stored both for the serial and on the device row. With both in place,
        ' the download screen gets past its activation check.
        DatabaseConnection.ExecuteNonQuery("INSERT INTO DeviceActivations (SerialNumber, ActivationCode) VALUES ('SN-Gate', 'CODE-1')")
        DatabaseConnection.ExecuteNonQuery("UPDATE Devices SET DeviceActivationCode='CODE-1' WHERE DeviceId=@p0", DeviceId)
    End Sub

    <Fact>
    Public Sub DownloadLogsStopsAtTheActivationCheckThenFetchesNewLogs()
        Using Db As New TestDatabase
            ' The terminal holds three logs, and user 7's 09:00 log is already in the database.
            Terminal(Db, "log|7|1|0|2026-01-05 09:00:00|0", "log|7|1|1|2026-01-05 18:00:00|0", "log|8|1|0|2026-01-06 09:00:00|0")
            Dim Id As Integer = AddDevice("Gate", "inout")
            Punch(Id, "7", "2026-01-05 09:00:00")
            Dim Driver As New FormDriver
            Dim Form As New eTimeTrackLite.frmDevices
            Driver.Run(Form, Sub() Form.Show())
            ' Ticks the first device row in the grid.
            Form.Dg_Devices("check", 0).Value = True
            Driver.Click(Form, "btn_Start_Click")
            ' Before activation the row reports a connection failure and nothing is downloaded, so
            ' the count stays at 1.
            Assert.Equal("W Device Error , Failed to Connect device.", Form.Dg_Devices("Status", 0).Value)
            Assert.Equal(1L, DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM DeviceLogs"))
            Form.Close()
            Activate(Id)
            ' A new form is opened, so the screen picks up the activation just stored.
            Form = New eTimeTrackLite.frmDevices
            Driver.Run(Form, Sub() Form.Show())
            Form.chk_DwonloadLogs.Checked = True
            Form.Dg_Devices("check", 0).Value = True
            Driver.Click(Form, "btn_Start_Click")
            Form.Close()
            ' Three rows: the existing 09:00 log is not duplicated, and the terminal's 18:00 log
            ' for user 7 and the log for user 8 are added.
            Assert.Equal(3L, DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM DeviceLogs"))
            Assert.Equal(1L, DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM DeviceLogs WHERE UserId='8'"))
        End Using
    End Sub

    <Fact>
    Public Sub WorkCodeIsAddedEditedAndDeletedByItsCode()
        Using Db As New TestDatabase
            Dim Driver As New FormDriver
            ' WorkCode -1 opens the form to add a new code.
            Dim Form As New eTimeTrackLite.frmWorkCode With {.ObjWorkCode = New WorkCode With {.WorkCode = -1}}
            Driver.Run(Form, Sub() Form.Show())
            Form.txt_WorkCode.Text = "5"
            Form.txt_WorkCodeName.Text = "Lunch"
            Form.chk_IsCanteen.Checked = True
            Driver.Click(Form, "btn_Save_Click")
            Form = New eTimeTrackLite.frmWorkCode With {.ObjWorkCode = New WorkCode With {.WorkCode = -1}}
            Driver.Run(Form, Sub() Form.Show())
            Form.txt_WorkCode.Text = "5"
            Form.txt_WorkCodeName.Text = "Other"
            ' Adding code 5 again is refused by its code, even with a different name.
            Driver.Click(Form, "btn_Save_Click")
            Form.Close()
            Assert.Equal({"Success|WorkCode Added Successfully. ", "Error|Work code 5 already exists."}, Driver.Shown)
            ' Opening with WorkCode 5 loads the saved record into the form.
            Form = New eTimeTrackLite.frmWorkCode With {.ObjWorkCode = New WorkCode With {.WorkCode = 5}}
            Driver.Run(Form, Sub() Form.Show())
            Assert.Equal("Lunch", Form.txt_WorkCodeName.Text)
            Form.txt_Description.Text = "Meal break"
            Driver.Click(Form, "btn_Save_Click")
            Dim View As DataView = Nothing
            ' Code 5 is in the canteen list because IsCanteen was ticked. The edit kept that flag
            ' and saved the new description.
            WorkCodeManagement.GetWorkCodeForCanteenList(View, New ErrorObj)
            Assert.Equal("Meal break", View(0)("Description"))
            ' The delete uses the code number, not a row id.
            WorkCodeManagement.DeleteWorkCode(5, New ErrorObj)
            Assert.Equal(0L, DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM WorkCodes"))
        End Using
    End Sub

    <Fact>
    Public Sub AccessGroupDetailsSaveDoorsMembersAndAuthorizations()
        Using Db As New TestDatabase
            Dim ErrObj As New ErrorObj
            Dim Zone As New TimeZone With {.TimeZoneName = "Day"}
            TimeZoneManagement.AddTimeZone(Zone, ErrObj)
            Dim Controller As New Controller With {.ControllerName = "Main", .DoorCount = 2}
            ' A two-door controller gives the form's door list two entries, and index 1 is the
            ' second door.
            ControllerManagement.AddController(Controller, ErrObj)
            Dim EmployeeId As Integer = DatabaseConnection.Insert("INSERT INTO Employees (EmployeeCode, EmployeeName, DeviceCode) VALUES ('E1','Asha','101')")
            Dim Driver As New FormDriver
            Dim Form As New eTimeTrackLite.frmAccessGroupDetails
            Driver.Run(Form, Sub() Form.Show())
            Form.txt_AccessGroupName.Text = "Staff"
            ' Only the second door is ticked.
            Form.chklst_Doors.SetItemChecked(1, True)
            Driver.Click(Form, "btn_Save_Click")
            ' After the add, IsDirty is set and Main.LastAddedId holds the new group's id.
            Assert.True(Form.IsDirty)
            Dim Group As New AccessGroup With {.AccessGroupId = eTimeTrackLite.Main.LastAddedId}
            Form = New eTimeTrackLite.frmAccessGroupDetails With {.objAccessGroup = Group}
            Driver.Run(Form, Sub() Form.Show())
            Assert.True(Form.chklst_Doors.GetItemChecked(1))
            ' The member is added through the management call, not the form, and then the open
            ' form saves again.
            Group.EmplyeeIdList = New ArrayList From {New Employee With {.EmployeeId = EmployeeId}}
            AccessGroupManagement.AddAccessGroupMembers(Group, "", ErrObj)
            Driver.Click(Form, "btn_Save_Click")
            Form.Close()
            Assert.Equal({"Success|Access Group Added Successfully. ", "Success|Access Group Updated Successfully. "}, Driver.Shown)
            ' The update queues one authorization command carrying the member's device code, the
            ' zone's id and door 2 (the ticked second door). It ends with a newline and a
            ' semicolon.
            Assert.Equal("data update userauthorize Pin=101" & vbTab & "AuthorizeTimezoneId=" & Zone.TimeZoneId & vbTab & "AuthorizeDoorId=2" & vbNewLine & ";",
                         DatabaseConnection.ExecuteScalar("SELECT ControllerCommandContent FROM ControllerCommands"))
        End Using
    End Sub

    <Fact>
    Public Sub ChangeIpAddressTakesOnlyANewValidAddress()
        Dim Driver As New FormDriver
        Dim Form As New eTimeTrackLite.frmChangeDeviceIpAddress With {.IpAddress = "127.0.0.1"}
        Driver.Run(Form, Sub() Form.Show())
        ' The three addresses are an octet out of range, the current address, and then a new valid
        ' one.
        For Each Address As String In {"127.0.0.300", "127.0.0.1", "127.0.0.2"}
            Form.txt_NewIpAddress.Text = Address
            Driver.Click(Form, "btn_Ok_Click")
        Next
        ' Only two messages appear: the third address is accepted without a message.
        Assert.Equal({"Error|Please enter a valid IP Address.", "Error|Please Set Different Ip Address"}, Driver.Shown)
        Assert.True(Form.IsDirty)
        ' The accepted address is stored in IpAddress, and IsDirty is set.
        Assert.Equal("127.0.0.2", Form.IpAddress)
    End Sub

    <Fact>
    Public Sub LogsAreClearedAfterTheirBackupAndRestoredFromIt()
        Using Db As New TestDatabase
            Dim Id As Integer = AddDevice("Gate", "inout")
            Punch(Id, "7", "2026-01-05 09:00:00")
            Punch(Id, "7", "2026-01-05 18:00:00", "out")
            Dim Driver As New FormDriver
            Dim Backup As New eTimeTrackLite.frmBackupLogs
            Driver.Run(Backup, Sub() Backup.Show())
            Backup.Dtp_FromDate.Value = #1/1/2026#
            Backup.Dtp_Todate.Value = #1/31/2026#
            Backup.txt_filepath.Text = Db.Folder
            ' With CheckBox1 ticked, the backed-up logs are removed from DeviceLogs, as the zero
            ' count shows.
            Backup.CheckBox1.Checked = True
            Driver.Click(Backup, "btn_save_Click")
            Assert.Equal({"Success|Backup of LogRecords created Successfully."}, Driver.Shown)
            Assert.Equal(0L, DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM DeviceLogs"))
            Dim Restore As New eTimeTrackLite.frmRestore
            Driver.Run(Restore, Sub() Restore.Show())
            ' The backup file is named from the date range as yyyy-MM-dd with a .bck extension, in
            ' the folder chosen.
            Restore.txt_filepath.Text = System.IO.Path.Combine(Db.Folder, "FromDate_2026-01-01ToDate_2026-01-31.bck")
            Driver.Click(Restore, "btn_save_Click")
            Assert.Equal("Success|Log Records Restore Successfully", Driver.Shown.Last())
            ' The restored rows keep each log's user, time to the minute and direction.
            Assert.Equal({"7|2026-01-05 09:00|in", "7|2026-01-05 18:00|out"}, DatabaseConnection.GetDataTable("SELECT UserId, LogDate, Direction FROM DeviceLogs ORDER BY LogDate").AsEnumerable().Select(Function(r) r("UserId") & "|" & CDate(r("LogDate")).ToString("yyyy-MM-dd HH:mm") & "|" & r("Direction")))
        End Using
    End Sub

    ''' <summary>A MariaDB server of the test's own in Folder, on a free port, with a database "att" that user "exp" may write.</summary>
    Private Shared Function StartMariaDb(ByVal Folder As String, ByRef Server As Process) As Integer
        ' StartMariaDb initialises a data directory in Folder and starts a server on the port
        ' StartLocal returns, which goes in {0}. It then creates the att database, the
        ' passwordless user exp and a punches table. The server process is returned through Server
        ' so the caller can kill it.
        Dim Data As String = System.IO.Path.Combine(Folder, "mariadb")
        ' The setup is waited for, so the data directory exists before the server starts on it.
        Process.Start(New ProcessStartInfo("mariadb-install-db", "--no-defaults --user=root --auth-root-authentication-method=normal --datadir=" & Data) With {.UseShellExecute = False, .RedirectStandardOutput = True}).WaitForExit()
        Dim Port As Integer = StartLocal(Folder, "mariadbd", "--no-defaults --user=root --datadir=" & Data & " --socket=" & Data & ".sock --port={0} --bind-address=127.0.0.1", Server)
        ' User exp has no password, which matches the empty password in the export's connection
        ' and in the ODBC read.
        Process.Start(New ProcessStartInfo("mariadb", "--no-defaults -u root -h 127.0.0.1 -P " & Port & " -e ""CREATE DATABASE att; CREATE USER 'exp'@'localhost'; GRANT ALL ON att.* TO 'exp'@'localhost'; CREATE TABLE att.punches (emp VARCHAR(20), logtime DATETIME, dir CHAR(1), device VARCHAR(30))""") With {.UseShellExecute = False}).WaitForExit()
        Return Port
    End Function

    <Fact>
    Public Sub LogsAreExportedToAParallelMySqlDatabaseOnce()
        Dim Server As Process = Nothing
        Using Db As New TestDatabase
            ' The Finally kills the server even when an assertion fails. Server is still Nothing
            ' if the start failed.
            Try
                Dim Port As Integer = StartMariaDb(Db.Folder, Server)
                Dim Id As Integer = AddDevice("Gate", "inout")
                Punch(Id, "7", "2026-01-05 09:00:00")
                Punch(Id, "7", "2026-01-05 18:00:00", "out")
                DatabaseConnection.ExecuteNonQuery("INSERT INTO ParallelDatabaseDetails (DatabaseType, ServerName, Port, DatabaseName, DatabaseUserName, TableName, EmployeeCode, LogDateTime, LogDateTimeFormat, Direction, InValue, OutValue, DeviceShortName) VALUES ('My Sql','127.0.0.1',@p0,'att','exp','punches','emp','logtime','yyyy-MM-dd HH:mm:ss','dir','I','O','device')", Port.ToString())
                Dim Driver As New FormDriver
                Dim Form As New eTimeTrackLite.frmManuallyExportToParallelDB
                Driver.Run(Form, Sub() Form.Show())
                Form.dtp_FromDate.Value = #1/1/2026#
                Form.dtp_ToDate.Value = #1/20/2026#
                Driver.Click(Form, "btn_Export_Click")
                ' A second export also reports success, but the table still holds two rows, so
                ' logs already exported are not written again.
                Driver.Click(Form, "btn_Export_Click")
                Assert.Equal({"Success|Exported Successfully ", "Success|Exported Successfully "}, Driver.Shown)
                Dim Rows As New List(Of String)
                ' The rows are read back with the MySQL ODBC 5.1 driver, as user exp.
                Using Connection As New System.Data.Odbc.OdbcConnection("DRIVER={MySQL ODBC 5.1 Driver};SERVER=127.0.0.1;Port=" & Port & ";DATABASE=att;UID=exp;PASSWORD=;"), Command As New System.Data.Odbc.OdbcCommand("SELECT emp, logtime, dir, device FROM punches ORDER BY logtime", Connection)
                    Connection.Open()
                    Using Reader = Command.ExecuteReader()
                        While Reader.Read()
                            Rows.Add(Reader(0) & "|" & CDate(Reader(1)).ToString("yyyy-MM-dd HH:mm") & "|" & Reader(2) & "|" & Reader(3))
                        End While
                    End Using
                End Using
                Assert.Equal({"7|2026-01-05 09:00|I|Gate", "7|2026-01-05 18:00|O|Gate"}, Rows)
            Finally
                If Server IsNot Nothing Then Server.Kill()
            End Try
        End Using
    End Sub

    Private Shared Function AddEmployee() As Integer
        ' This class's employee has device code 101 and card 998877, the values the terminal and
        ' USB tests check.
        Return DatabaseConnection.Insert("INSERT INTO Employees (EmployeeCode, EmployeeName, DeviceCode, EmployeeRFIDNumber) VALUES ('E1','Asha','101','998877')")
    End Function

    <Fact>
    Public Sub UsersAreUploadedToATerminalAndDeletedFromIt()
        Using Db As New TestDatabase
            Terminal(Db)
            Activate(AddDevice("Gate", "inout"))
            AddEmployee()
            ' The upload screen refuses a terminal whose product code is "x 2008", the delete screen takes only that one.
            Dim Model = Sub(Was As String, Code As String) System.IO.File.WriteAllText(zkemkeeper.TerminalFile.PathOf("127.0.0.1"), System.IO.File.ReadAllText(zkemkeeper.TerminalFile.PathOf("127.0.0.1")).Replace("ProductCode=" & Was, "ProductCode=" & Code))
            Model("x 2008", "K40")
            ' Answer Yes answers the screens' confirmation prompts.
            Dim Driver As New FormDriver With {.Answer = DialogResult.Yes}
            Dim Upload As New eTimeTrackLite.frmUploadUsersToMultipleDevice
            Driver.Run(Upload, Sub() Upload.Show())
            Upload.dgEmployeeBiometricDetails("Check", 0).Value = True
            Upload.Dg_Devices("Check1", 0).Value = True
            ' With Cards ticked, the card number is uploaded along with the user.
            Upload.chk_Cards.Checked = True
            Driver.Click(Upload, "btn_Upload_Click")
            Upload.Close()
            ' Users re-reads the terminal's file on each call and lists its user records.
            Dim Users = Function() zkemkeeper.TerminalFile.Open("127.0.0.1").Kind("user")
            ' The uploaded record carries device code 101, the name and the card number, with an
            ' empty field between name and card.
            Assert.Equal("user|101|Asha||998877", String.Join("|", Users()(0).Take(5)))
            Model("K40", "x 2008")
            Dim Delete As New eTimeTrackLite.frmDeleteUsersFromMultipleDevice
            Driver.Run(Delete, Sub() Delete.Show())
            Delete.dgEmployeeBiometricDetails("Check", 0).Value = True
            Delete.Dg_Devices("Check1", 0).Value = True
            Driver.Click(Delete, "btn_Delete_Click")
            Delete.Close()
            ' After the delete, the terminal holds no user records.
            Assert.Empty(Users())
        End Using
    End Sub

    <Fact>
    Public Sub ATickedUserThatFailsToSyncIsReported()
        Using Db As New TestDatabase
            Terminal(Db)
            Dim Users As New DataTable
            ' Eight columns are defined but the row fills only the first four. Privilege is DBNull
            ' and the fingerprint columns are empty.
            For Each Name As String In {"DeviceEmployeeCode", "DeviceEmployeeName", "DevicePrivilege", "DeviceCardNumber", "DevicePassword", "EmployeePassword", "DeviceFingerprint", "DeviceFingerprintId"}
                Users.Columns.Add(Name)
            Next
            Users.Rows.Add("101", "Asha", DBNull.Value, "998877")
            Dim Driver As New FormDriver
            Dim Form As New eTimeTrackLite.frmEmployeesInDevice With {.objEmployeeInDeviceDataView = Users.DefaultView, .IpAddress = "127.0.0.1", .ConnectionType = "Tcp/IP"}
            Driver.Run(Form, Sub() Form.Show())
            Form.dgEmployeeBiometricDetails("check", 0).Value = True
            Driver.Click(Form, "btn_SyncToServer_Click")
            Form.Close()
            ' Only the prefix naming user 101 is asserted; the text after it comes from the
            ' failure.
            Assert.StartsWith("Error|101: ", Driver.Shown(0))
            ' A summary of zero templates sent still follows the error.
            Assert.Equal({"Success|0 Finger prints Template Send to Database Successfully."}, Driver.Shown.Skip(1))
        End Using
    End Sub

    <Fact>
    Public Sub UsersExportedToUsbAreImportedBack()
        Using Db As New TestDatabase
            eTimeTrackLite.Main.objLoginUser = New Data.Admin.User With {.UserId = 1, .CompanyIdList = "1", .IsAdmin = True}
            Dim Id As Integer = AddEmployee()
            DatabaseConnection.ExecuteNonQuery("INSERT INTO EmployeesBio (EmployeeId, EmployeeCodeInDevice, Bio, BioType, BioVersion, FingerIndex) VALUES (@p0,'101','FPDATA','Fingerprint','9',6)", Id)
            ' Driver.Folder is where the export writes user.dat and the import reads it.
            Dim Driver As New FormDriver With {.Folder = Db.Folder}
            Dim Export As New eTimeTrackLite.frmExportUsersToUSB
            Driver.Run(Export, Sub() Export.Show())
            Export.dgEmployeeBiometricDetails("Check", 0).Value = True
            Export.chk_Fingerprints.Checked = True
            Driver.Click(Export, "btn_Upload_Click")
            Export.Close()
            ' One employee gives 72 bytes, one record the size of the buffer in the round-trip
            ' test.
            Assert.Equal(72L, New System.IO.FileInfo(System.IO.Path.Combine(Db.Folder, "user.dat")).Length)
            ' Both tables are emptied, so the import has to recreate the employee and the
            ' fingerprint.
            DatabaseConnection.ExecuteNonQuery("DELETE FROM Employees")
            DatabaseConnection.ExecuteNonQuery("DELETE FROM EmployeesBio")
            Dim Import As New eTimeTrackLite.frmImportUsersFromUSB
            Driver.Run(Import, Sub() Import.Show())
            Import.chk_Fingerprints.Checked = True
            Driver.Click(Import, "btn_Download_Click")
            Import.Close()
            ' The name and card come back under device code 101, and the template comes back with
            ' finger index 6.
            Assert.Equal("Asha|998877", DatabaseConnection.ExecuteScalar("SELECT EmployeeName || '|' || EmployeeRFIDNumber FROM Employees WHERE DeviceCode='101'"))
            Assert.Equal("FPDATA", DatabaseConnection.ExecuteScalar("SELECT Bio FROM EmployeesBio WHERE FingerIndex=6"))
        End Using
    End Sub

    <Fact>
    Public Sub LogsAreExportedInTheCustomFormat()
        Using Db As New TestDatabase
            eTimeTrackLite.Main.objLoginUser = New Data.Admin.User With {.UserId = 1, .CompanyIdList = "1", .IsAdmin = True}
            AddEmployee()
            Dim Id As Integer = AddDevice("Gate", "inout")
            ' The punches use device code 101, so they link to employee E1.
            Punch(Id, "101", "2026-01-05 09:00:00")
            Punch(Id, "101", "2026-01-05 18:00:00", "out")
            Dim Driver As New FormDriver
            Dim Form As New eTimeTrackLite.frmCustomFormatLogs
            Driver.Run(Form, Sub() Form.Show())
            Form.dtp_FromDate.Value = #1/5/2026#
            Form.dtp_Todate.Value = #1/5/2026#
            Form.txt_filepath.Text = Db.Folder
            Form.drp_FileNameFormat.Text = "yyyyMMdd"
            Form.txt_FileExtension.Text = "txt"
            Form.drp_FieldSeperartor.Text = "Comma"
            Form.drp_DataFieldNo1.Text = "Employee code"
            ' Format 5 pads the employee code with zeros to five characters, so E1 becomes 000E1.
            Form.drp_Format1.Text = "5"
            Form.drp_DataFieldNo2.Text = "Punch DateTime"
            Form.drp_Format2.Text = "yyyy-MM-dd HH:mm"
            ' Direction with no symbols given writes 0 for in and 1 for out.
            Form.drp_DataFieldNo3.Text = "Direction"
            Driver.Click(Form, "btn_Save_Click")
            Form.Close()
            Assert.Equal({"Success|Log Records exported successfully."}, Driver.Shown)
            ' The file is in a Logs subfolder, named from the punch date by yyyyMMdd plus the
            ' extension. The Comma separator writes ",".
            Assert.Equal({"000E1,2026-01-05 09:00,0", "000E1,2026-01-05 18:00,1"}, System.IO.File.ReadAllLines(System.IO.Path.Combine(Db.Folder, "Logs", "20260105.txt")))
        End Using
    End Sub

End Class
