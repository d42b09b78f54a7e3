Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Admin
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Imports Xunit

''' <summary>
''' Collection("Database") puts this class into one xUnit collection with the other database test
''' classes. xUnit runs a collection's tests one at a time, which these tests need because they
''' share DatabaseConnection and the static Main fields.
''' </summary>
<Collection("Database")>
Public Class MastersAndAdministrationTests

    ''' <summary>
    ''' Builds an employee tied to company, department and category id 1, with joining and
    ''' confirmation dates equal. The name is "Name " plus the code, so NewEmployee("55") gives
    ''' "Name 55", which the export test expects. An empty code yields an employee that AddEmployee
    ''' rejects.
    ''' </summary>
    Private Shared Function NewEmployee(ByVal Code As String) As Employee
        Return New Employee With {.EmployeeCode = Code, .EmployeeName = "Name " & Code, .CompanyId = 1, .DepartmentId = 1, .CategoryId = 1, .Status = "Working", .DOJ = #1/2/2026#, .DOC = #1/2/2026#}
    End Function

    <Fact>
    Public Sub CompanyAddEditDeleteAndDuplicate()
        Using Db As New TestDatabase
            Dim Err As New ErrorObj, C As New Company With {.CompanyFName = "Acme Ltd", .CompanySName = "ACME", .IsVisible = True}
            ' Success leaves Err.Message as "", and every check in this class relies on that.
            ' AddCompany writes the new id back into C, which the Select below filters on.
            CompanyManagement.AddCompany(C, 1, Err)
            Assert.Equal("", Err.Message)
            C.CompanyFName = "Acme Limited"
            CompanyManagement.UpdateCompany(C, Err)
            Dim View As New DataView
            CompanyManagement.GetCompanyDetails(View, True, "", Err)
            Assert.Equal("Acme Limited", View.ToTable().Select("CompanyId=" & C.CompanyId)(0)("CompanyFName"))
            ' The full name differs, so the duplicate is caught on the short name ACME alone.
            CompanyManagement.AddCompany(New Company With {.CompanyFName = "Other", .CompanySName = "ACME"}, 1, Err)
            Assert.Equal("Company name already exists.", Err.Message)
            ' Err still holds the duplicate message. A fresh ErrorObj keeps that text from
            ' reaching later checks.
            Err = New ErrorObj
            CompanyManagement.DeleteCompany(C.CompanyId, Err)
            ' One company remains after adding and deleting one, so the test database starts with
            ' exactly one company of its own.
            Assert.Equal(1L, DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Companies"))
        End Using
    End Sub

    <Fact>
    Public Sub DepartmentWithEmployeesIsKeptAndHeadsListed()
        Using Db As New TestDatabase
            Dim Err As New ErrorObj, D As New Department With {.DepartmentFullName = "Sales", .DepartmentShortName = "SL"}
            DepartmentManagement.AddDepartment(D, Err)
            Dim E As Employee = NewEmployee("7")
            E.DepartmentId = D.DepartmentId
            EmployeeManagement.AddEmployee(E, Err)
            ' The employee saved into department D is recorded as its head, so GetDepartmentHeads
            ' lists one row.
            DepartmentManagement.AddEditDepartmentHeads(D.DepartmentId, E.EmployeeId, Err)
            Dim Heads As New DataView
            DepartmentManagement.GetDepartmentHeads(D.DepartmentId, Heads, Err)
            Assert.Equal(1, Heads.Count)
            DepartmentManagement.DeleteDepartment(D.DepartmentId, Err)
            ' Deleting a department that still has an employee reports an error. Only a non-empty
            ' message is required, not its wording.
            Assert.NotEqual("", Err.Message)
        End Using
    End Sub

    <Fact>
    Public Sub CategoryRulesSavedAndDeleted()
        Using Db As New TestDatabase
            ' WhichSaturday is a plain string, and "2,4" must come back verbatim.
            Dim Err As New ErrorObj, C As New Category With {.CategoryFName = "Staff", .CategorySName = "ST", .GraceTime = 10, .WhichSaturday = "2,4"}
            CategoryManagement.AddCategory(C, Err)
            ' GetCategoryDetailsById fills the object it is given using the id it carries, so only
            ' CategoryId is set beforehand.
            Dim Loaded As New Category With {.CategoryId = C.CategoryId}
            CategoryManagement.GetCategoryDetailsById(Loaded, Err)
            Assert.Equal(10, Loaded.GraceTime)
            Assert.Equal("2,4", Loaded.WhichSaturday)
            CategoryManagement.DeleteCategoryById(C.CategoryId, Err)
            Assert.Equal("", Err.Message)
            ' The count returns to 1, so the database held one category before the test.
            Assert.Equal(1L, DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Categories"))
        End Using
    End Sub

    <Fact>
    Public Sub EmployeeAddEditFilterDeleteAndValidation()
        Using Db As New TestDatabase
            Dim Err As New ErrorObj, E As Employee = NewEmployee("100")
            EmployeeManagement.AddEmployee(E, Err)
            Assert.Equal("", Err.Message)
            E.Designation = "Clerk"
            EmployeeManagement.UpdateEmployeeById(E, Err)
            Dim View As New DataView
            ' The LIKE pattern '%10%' matches the code "100" anywhere in the string. Together with
            ' the Working status and a positive id, it leaves one row.
            EmployeeManagement.GetEmployeeDetailsWithFilterExperession(View, "1", False, " EmployeeCode Like '%10%' and EmployeesStatus = 'Working' And  EmployeeId >0 ", Err)
            Assert.Equal(1, View.Count)
            Assert.Equal("Clerk", View(0)("Designation"))
            ' EmployeeCodeInDevice comes back equal to the code, although NewEmployee sets no
            ' device code.
            Assert.Equal("100", View(0)("EmployeeCodeInDevice"))
            EmployeeManagement.AddEmployee(NewEmployee("100"), Err)
            Assert.Equal("Employee Code already exists.", Err.Message)
            Err = New ErrorObj
            ' An empty code is rejected with its own message. Err is reset before each attempt, so
            ' each message belongs to that call alone.
            EmployeeManagement.AddEmployee(NewEmployee(""), Err)
            Assert.Equal("Please enter Employee Code.", Err.Message)
            Err = New ErrorObj
            EmployeeManagement.DeleteEmployeeById(E.EmployeeId, "admin", Err)
            ' Deleting the one added employee leaves none, so the database starts with no
            ' employees.
            Assert.Equal(0L, DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Employees"))
        End Using
    End Sub

    <Fact>
    Public Sub UserWithoutPermissionLosesIt()
        Using Db As New TestDatabase
            Dim Err As New ErrorObj
            ' The password is stored already encrypted, and the login below passes the same
            ' encrypted string. Permissions go in as numbered entries of PermissionList.
            Dim U As New User With {.Login = "clerk", .Password = Utilities.EncryptPassword.getEncryptedPassword("pw"), .RoleName = "Clerk", .CompanyList = New ArrayList From {1}, .PermissionList = New ArrayList From {"38", "39"}}
            UserManagement.AddUser(U, Err)
            Assert.Equal("", Err.Message)
            Dim Login As New User With {.Login = "clerk", .Password = U.Password}
            ' GetLoginDetails fills the Login object in place. The assertions expect its
            ' PermissionNameList to include ViewEmployees and to exclude Users.
            UserManagement.GetLoginDetails(Login, Err)
            Assert.Contains("ViewEmployees", Login.PermissionNameList)
            Assert.DoesNotContain("Users", Login.PermissionNameList)
            ' The login name alone makes it a duplicate; the password does not matter.
            UserManagement.AddUser(New User With {.Login = "clerk", .Password = "x"}, Err)
            Assert.Equal("Login name already exists.", Err.Message)
            Err = New ErrorObj
            UserManagement.DeleteUser(U.UserId, Err)
            Dim Users As New DataView
            UserManagement.GetUsersList(Users, True, Err)
            ' After the delete, one user remains: the one the database held before the test.
            Assert.Equal(1, Users.Count)
        End Using
    End Sub

    <Fact>
    Public Sub AuditLogListedForItsMonth()
        Using Db As New TestDatabase
            ' The two entries fall in consecutive months. Only the one inside the bounds of the
            ' filter expression passed below may come back.
            AuditLogManagement.AddAuditLogDetails(New AuditLogs With {.AuditLogType = "AdminAuditLogs", .UserName = "admin", .OperationType = "Add Company X", .LogDateTime = "2026-03-05 10:00:00"})
            AuditLogManagement.AddAuditLogDetails(New AuditLogs With {.AuditLogType = "AdminAuditLogs", .UserName = "admin", .OperationType = "Old", .LogDateTime = "2026-02-05 10:00:00"})
            Dim View As New DataView, Err As New ErrorObj
            AuditLogManagement.GetAuditLogList(View, "3", "2026", "AdminAuditLogs", Err, "100000", " dl.LogDateTime >= #2026-03-01 00:00 # And  dl.LogDateTime <= #2026-03-31 23:59:59 #  ")
            Assert.Equal("", Err.Message)
            Assert.Equal(1, View.Count)
            Assert.Equal("Add Company X", View(0)("OperationType"))
        End Using
    End Sub

    <Fact>
    Public Sub MasterSettingsSavedAndReadBack()
        Using Db As New TestDatabase
            Dim S As New MasterSettings, Err As New ErrorObj
            ' The current settings are read first, so the update writes every other field back
            ' unchanged.
            MasterSettingsManagement.GetMasterSettingsDetails(S, Err)
            S.shiftBeginTime = "08:30"
            S.BackUpdays = 3
            S.IsAutoBackUp = True
            MasterSettingsManagement.UpdateMasterDetails(S, Err)
            ' A new object is read back, so the assertions prove the values came from the store
            ' and not from S.
            Dim Read As New MasterSettings
            MasterSettingsManagement.GetMasterSettingsDetails(Read, Err)
            Assert.Equal("08:30", Read.shiftBeginTime)
            Assert.Equal(3, Read.BackUpdays)
            Assert.True(Read.IsAutoBackUp)
        End Using
    End Sub

    <Fact>
    Public Sub EmployeesExportedAndImported()
        Using Db As New TestDatabase
            Dim Err As New ErrorObj
            Dim E As Employee = NewEmployee("55")
            E.CompanySName = "NEWCO" : E.DepartmentSName = "HR" : E.CategorySName = "Default"
            ' ImportEmployee returns "" on success or else the message. The first call passes
            ' False as its third argument and accepts company NEWCO, which the export line below
            ' shows. The second passes True and rejects the unknown NOPE.
            Assert.Equal("", EmployeeManagement.ImportEmployee(E, 1, False, False))
            Assert.Equal("Company NOPE does not exist.", EmployeeManagement.ImportEmployee(New Employee With {.EmployeeCode = "56", .EmployeeName = "N", .CompanySName = "NOPE", .DepartmentSName = "HR"}, 1, True, False))
            Dim Ds As New DataSet
            EmployeeManagement.GetEmployeeDetailsForExport(Ds, "", True, Err)
            Dim FileName As String = Path.Combine(Db.Folder, "Employeelist.csv")
            ' The call with "New" writes the header line. The second call adds the formatted rows,
            ' so two lines mean one stored employee: the rejected row was never saved.
            Utilities.ExportImport.ExportToExcel("EmployeeCode,EmployeeName", FileName, "New")
            Utilities.ExportImport.ExportToExcel(Utilities.ExportImport.FormatEmployeeRecordDeskTop(Ds.Tables(0), 0, "yyyy-MM-dd"), FileName, "")
            Dim Lines() As String = File.ReadAllLines(FileName)
            Assert.Equal(2, Lines.Length)
            Assert.StartsWith("55,Name 55,55,NEWCO,HR,", Lines(1))
            ' The "yyyy-MM-dd" format passed to FormatEmployeeRecordDeskTop appears twice, for the
            ' equal joining and confirmation dates.
            Assert.Contains(",2026-01-02,2026-01-02,", Lines(1))
        End Using
    End Sub

    <Fact>
    Public Sub TestMailReachesTheSmtpServer()
        Using Db As New TestDatabase
            ' Port 0 lets the operating system pick a free port, which is then read back from
            ' LocalEndpoint.
            Dim Listener As New TcpListener(IPAddress.Loopback, 0)
            Listener.Start()
            Dim Port As Integer = CType(Listener.LocalEndpoint, IPEndPoint).Port
            Dim Received As String = ""
            ' A one-client SMTP sink. It greets with 220, answers EHLO and other commands with
            ' 250, replies 354 to DATA, and collects body lines until a lone "." before answering
            ' 250. QUIT gets 221 and ends the loop, as does the client closing the stream.
            Dim Server As New Threading.Thread(Sub()
                                                  Using Client As TcpClient = Listener.AcceptTcpClient(), Stream As NetworkStream = Client.GetStream()
                                                      Dim Reader As New StreamReader(Stream), Writer As New StreamWriter(Stream) With {.AutoFlush = True, .NewLine = vbCrLf}
                                                      Writer.WriteLine("220 sink")
                                                      Dim InData As Boolean = False
                                                      Do
                                                          Dim Line As String = Reader.ReadLine()
                                                          If Line Is Nothing Then Exit Do
                                                          If InData Then
                                                              ' Body lines are joined with vbLf, and the
                                                              ' terminating "." is not kept.
                                                              If Line = "." Then InData = False : Writer.WriteLine("250 ok") Else Received &= Line & vbLf
                                                          ElseIf Line.StartsWith("DATA") Then
                                                              InData = True : Writer.WriteLine("354 go")
                                                          ElseIf Line.StartsWith("QUIT") Then
                                                              Writer.WriteLine("221 bye") : Exit Do
                                                          ElseIf Line.StartsWith("EHLO") Then
                                                              Writer.WriteLine("250 sink")
                                                          Else
                                                              Writer.WriteLine("250 ok")
                                                          End If
                                                      Loop
                                                  End Using
                                              End Sub)
            Server.Start()
            Dim Err As New ErrorObj
            ' The host and port are saved through MailManagement, and Sendmail reads them from
            ' there.
            MailManagement.UpdateMailDetails(New MailDetails With {.SMTPHost = "127.0.0.1", .Port = Port, .email = "from@example.com"}, Err)
            Assert.Equal("", MailManagement.Sendmail("to@example.com", "Hi", "Hi,This is test Mail.", True, False))
            ' The join waits at most five seconds. Received is read only after it, so it holds
            ' whatever the thread collected by then.
            Server.Join(5000)
            Listener.Stop()
            Assert.Contains("This is test Mail.", DecodeBodies(Received))
        End Using
    End Sub

    ' == Jobs whose logic lives in the forms, and the members the other parts call

    <Fact>
    Public Sub EmployeesAndLogsImportedFromAnotherDatabaseFile()
        Using Db As New TestDatabase
            eTimeTrackLite.Main.objLoginUser = New User With {.UserId = 1, .Login = "admin"}
            Dim Other As String = Path.Combine(Db.Folder, "other.mdb")
            ' A SQLite file with an .mdb name is built with an Employees table, a Devices table
            ' and a log table named for one month. These are the tables the import reads.
            Using Connection As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Other & ";Version=3;"), Command As Mono.Data.Sqlite.SqliteCommand = Connection.CreateCommand()
                Connection.Open()
                ' The source employee is marked 'Left'. Of the three log rows, one is for UserId
                ' '0' and two are for '9', which gives the "2 Logs imported" expected below.
                Command.CommandText = "CREATE TABLE Employees (EmployeeCode, EmployeeName, Gender, Status, DOJ DATETIME, DOC DATETIME, DOR DATETIME, DOB DATETIME, EmployeeCodeInDevice, EmployeeDeviceGroup, BioPassword, CardNumber);" &
                    "INSERT INTO Employees VALUES ('E9', 'Ravi', 'Male', 'Left', '2025-01-02', '2025-01-02', '2030-01-01', '1990-05-06', '9', 2, '1234', '5555');" &
                    "CREATE TABLE Devices (DeviceId INTEGER PRIMARY KEY, DeviceFName, DeviceSName, ConnectionType, IpAddress, SerialNumber, DeviceLocation, TimeZone);" &
                    "INSERT INTO Devices VALUES (4, 'Gate', 'G1', 'Tcp\IP', '10.0.0.9', 'SN9', 'Gate', '330');" &
                    "CREATE TABLE DeviceLogs_3_2026 (DeviceLogId INTEGER, DeviceId INTEGER, UserId, LogDate DATETIME);" &
                    "INSERT INTO DeviceLogs_3_2026 VALUES (1, 4, '9', '2026-03-02 09:01:00'), (2, 4, '0', '2026-03-02 09:02:00'), (3, 4, '9', '2026-03-02 18:01:00');"
                Command.ExecuteNonQuery()
            End Using
            Dim Form As New eTimeTrackLite.frmImportFromOtherDatabase, Driver As New FormDriver
            Form.drp_dataType.SelectedItem = "MS Access"
            Form.txt_filepath.Text = Other
            ' The connection test must pass first. A failed test leaves btnImport disabled, as the
            ' end of this test shows.
            Driver.Click(Form, "btn_TestConnection_Click")
            Driver.Click(Form, "btnImport_Click")
            ' Each Shown entry pairs a message kind with its text, separated by "|".
            Assert.Equal({"Success|Connection established Successfully.", "Success|1 Employees imported. 2 Logs imported."}, Driver.Shown.ToArray())
            Dim Row As DataRow = DatabaseConnection.GetDataTable("SELECT * FROM Employees WHERE EmployeeCode='E9'").Rows(0)
            ' The mapping runs EmployeeCodeInDevice to DeviceCode, CardNumber to
            ' EmployeeRFIDNumber, BioPassword to EmployeeDevicePassword, and EmployeeDeviceGroup
            ' to itself. Status comes back Working although the source row says Left.
            Assert.Equal({"9", "Working", "5555", "1234", "2"}, {Row("DeviceCode"), Row("Status"), Row("EmployeeRFIDNumber"), Row("EmployeeDevicePassword"), Row("EmployeeDeviceGroup")})
            ' Both imported logs join to a device with the source device's IP. So the source
            ' device 4 was carried over and the logs point at it.
            Assert.Equal("10.0.0.9,10.0.0.9", DatabaseConnection.ExecuteScalar("SELECT GROUP_CONCAT(d.IpAddress) FROM DeviceLogs l JOIN Devices d ON d.DeviceId=l.DeviceId WHERE l.UserId='9'"))
            Form.txt_filepath.Text = Path.Combine(Db.Folder, "missing.mdb")
            Driver.Click(Form, "btn_TestConnection_Click")
            Assert.StartsWith("Error|Error: The file ", Driver.Shown.Last())
            Assert.False(Form.btnImport.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub LeaveEntryApprovedWithRemarksOnly()
        Using Db As New TestDatabase
            eTimeTrackLite.Main.objLoginUser = New User With {.UserId = 1, .Login = "admin"}
            ' Insert returns the new row's id, which is handed to the form as the entry to update.
            Dim Id As Integer = DatabaseConnection.Insert("INSERT INTO LeaveEntries (EmployeeId, LeaveTypeId, FromDate, ToDate) VALUES (1, 1, '2026-03-02', '2026-03-02')")
            Dim Form As New eTimeTrackLite.frmUpdateEmployeeEntryStatus With {.UpdateName = "Leave", .EmployeeEntryList = New ArrayList From {Id}}
            Form.chk_IsApproved.Checked = True
            Dim Driver As New FormDriver
            Driver.Click(Form, "btn_update_Click")
            ' Approval without remarks is refused. The kind before "|" is empty for this message.
            Assert.Equal("|Enter Remarks.", Driver.Shown.Single())
            Form.Txt_Remarks.Text = "ok"
            Driver.Click(Form, "btn_update_Click")
            Assert.True(Form.IsDirty)
            Dim Row As DataRow = DatabaseConnection.GetDataTable("SELECT * FROM LeaveEntries").Rows(0)
            ' IsApproved reads back as "-1", the integer form of VB's True. ApprovedBy comes from
            ' the Login of Main.objLoginUser.
            Assert.Equal({"-1", "ok", "admin"}, {CStr(Row("IsApproved")), Row("Remarks"), Row("ApprovedBy")})
        End Using
    End Sub

    <Fact>
    Public Sub BiometricListsCountTemplatesAndKeepOnlyHoldersWhenAsked()
        Using Db As New TestDatabase
            Dim Err As New ErrorObj, A As Employee = NewEmployee("1"), B As Employee = NewEmployee("2")
            EmployeeManagement.AddEmployee(A, Err)
            EmployeeManagement.AddEmployee(B, Err)
            ' Only employee A gets a fingerprint template, at finger index 6.
            DatabaseConnection.ExecuteNonQuery("INSERT INTO EmployeesBio (EmployeeId, Bio, BioType, BioVersion, FingerIndex) VALUES (@p0, 'T', 'Fingerprint', '10', 6)", A.EmployeeId)
            Dim View As New DataView
            ' The same DataView is refilled by each call. With False and "All", both employees are
            ' listed. With True and "Finger", only A is listed, with an FPCount of 1.
            EmployeeManagement.GetEmployeeBioDetailsWithFilterExperession(View, "1", True, "", Err, False, "All", " ASC")
            Assert.Equal(2, View.Count)
            EmployeeManagement.GetEmployeeBioDetailsWithFilterExperession(View, "1", True, "", Err, True, "Finger", " ASC")
            Assert.Equal({A.EmployeeId, 1}, {CInt(View(0)("EmployeeId")), CInt(View(0)("FPCount"))})
            Assert.Equal(1, View.Count)
            EmployeeManagement.GetEmployeeBioWithFilterExperession(View, "EmployeeId in (" & A.EmployeeId & ") and BioVersion='10'", Err)
            ' The BioId column carries the inserted FingerIndex, 6.
            Assert.Equal(6, CInt(View(0)("BioId")))
            Assert.Equal("", Err.Message)
        End Using
    End Sub

    <Fact>
    Public Sub AbsenteeSmsGoesToTheGatewayForEachAbsentEmployee()
        Using Db As New TestDatabase
            Dim Err As New ErrorObj, E As Employee = NewEmployee("7")
            EmployeeManagement.AddEmployee(E, Err)
            ' Every employee gets this contact number, which replaces the "to" value of the URL
            ' template below.
            DatabaseConnection.ExecuteNonQuery("UPDATE Employees SET ContactNo='98765'")
            ' One absent day and one present day fall in the requested range, so exactly one SMS
            ' is expected.
            DatabaseConnection.ExecuteNonQuery("INSERT INTO AttendanceLogs (AttendanceDate, EmployeeId, Absent) VALUES (@p0, @p1, 1), (@p2, @p1, 0)", #3/2/2026#, E.EmployeeId, #3/3/2026#)
            Dim Port As Integer = FreePort()
            Dim Gateway As New HttpListener
            Gateway.Prefixes.Add("http://127.0.0.1:" & Port & "/")
            Gateway.Start()
            Dim Asked As New List(Of String)
            ' The thread serves a single request. Asked.Single fails if none arrived, or if a
            ' second one was recorded.
            Dim Server As New Threading.Thread(Sub()
                                                   Dim Context As HttpListenerContext = Gateway.GetContext()
                                                   Asked.Add(Context.Request.RawUrl)
                                                   Context.Response.Close()
                                               End Sub)
            Server.Start()
            ' $$SMSTextMessage$$ is replaced by the formatted text, with <<<EmployeeCode>>> and
            ' <<<LogDate>>> filled in. The spaces in "7 absent" and before the date arrive
            ' URL-encoded as %20.
            Dim Sms As New SMSDetails With {.SMSURL = "http://127.0.0.1:" & Port & "/send?to=1717171717&text=$$SMSTextMessage$$", .AbsentTextFormat = "<<<EmployeeCode>>> absent <<<LogDate>>>"}
            SMSManagement.SendAbsenteeSMS(Err, Sms, "2026-03-02", "2026-03-03")
            Server.Join(5000)
            Gateway.Stop()
            Assert.Equal("", Err.Message)
            Assert.Equal("/send?to=98765&text=7%20absent%202026-03-02", Asked.Single())
        End Using
    End Sub

    ' == Backup, employee import and export through their forms

    <Fact>
    Public Sub BackupWritesNumberedCopiesOfTheDatabase()
        Using Db As New TestDatabase
            Dim Err As New ErrorObj
            ' The database settings are switched to an Access file named eTimeTrackLite1.mdb in
            ' the test folder.
            SettingsManagement.SaveDBSettings("Access", "", Path.Combine(Db.Folder, "eTimeTrackLite1.mdb"), "", False, "", "", "", "", Err)
            ' A query runs through the new settings before the database is unloaded.
            DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Companies")
            DatabaseConnection.UnloadDB(True)
            Dim Target As String = Directory.CreateDirectory(Path.Combine(Db.Folder, "backup")).FullName
            Dim Form As New eTimeTrackLite.frmBackupDB, Driver As New FormDriver
            Form.txt_filepath.Text = Target
            ' The first save copies the database as eTimeTrackLite1.mdb, byte for byte. The second
            ' finds that name taken and writes eTimeTrackLite2.mdb.
            Driver.Click(Form, "btn_save_Click")
            Driver.Click(Form, "btn_save_Click")
            Assert.Equal({"Success|Backup Created Successfully.", "Success|Backup Created Successfully."}, Driver.Shown.ToArray())
            Assert.Equal(File.ReadAllBytes(DatabaseConnection.DatabasePath()), File.ReadAllBytes(Path.Combine(Target, "eTimeTrackLite1.mdb")))
            Assert.True(File.Exists(Path.Combine(Target, "eTimeTrackLite2.mdb")))
        End Using
    End Sub

    <Fact>
    Public Sub EmployeeSheetImportedAndItsBadRowReported()
        Using Db As New TestDatabase
            eTimeTrackLite.Main.objLoginUser = New User With {.UserId = 1, .CompanyIdList = "1"}
            Dim Excel As New Microsoft.Office.Interop.Excel.Application
            Dim Book As Microsoft.Office.Interop.Excel.Workbook = Excel.Workbooks.Add()
            Dim Sheet As Microsoft.Office.Interop.Excel.Worksheet = Book.ActiveSheet
            Sheet.Name = "EmployeeList"
            ' A header row is followed by two data rows. The second data row names company NOPE,
            ' so it is rejected once company validation is on.
            Dim Rows()() As String = {"EmployeeCode,EmployeeName,DeviceCode,Company,Department,Location,Designation,Grade,Team,Category,EmploymentType,Gender,DOJ,DOC,CardNumber,ShiftRoaster,Status,DOR".Split(","c),
                                      "301,Asha,,DC,Default,Pune,,,,,,female,2026-01-05,2026-01-05,9001,,Working,".Split(","c),
                                      "302,Bad,,NOPE,Default,,,,,,,,,,,,,".Split(","c)}
            For R As Integer = 0 To Rows.Length - 1
                For C As Integer = 0 To Rows(R).Length - 1
                    ' Excel cells are 1-based, hence R + 1 and C + 1.
                    Excel.Cells(R + 1, C + 1) = Rows(R)(C)
                Next
            Next
            Dim FileName As String = Path.Combine(Db.Folder, "EmployeeList.xls")
            ' xlExcel8 saves in the .xls workbook format that the import form reads from txt_Path.
            Book.SaveAs(FileName, Microsoft.Office.Interop.Excel.XlFileFormat.xlExcel8)
            Dim Form As New eTimeTrackLite.frmImportEmployees, Driver As New FormDriver
            Form.txt_Path.Text = FileName
            Form.chkValidateCompanyDepartment.Checked = True
            Driver.Click(Form, "btn_Import_Click")
            ' The one good row is imported and the message also reports errors.
            Assert.StartsWith("Success|Total 1 Employee Imported Successfully.Some error occured", Driver.Shown.Single())
            Dim Row As DataRow = DatabaseConnection.GetDataTable("SELECT * FROM Employees").Rows.Cast(Of DataRow)().Single()
            ' The gender "female" is stored as "Female", and the card number lands in
            ' EmployeeRFIDNumber.
            Assert.Equal({"301", "Female", "9001", "Pune"}, {Row("EmployeeCode"), Row("Gender"), Row("EmployeeRFIDNumber"), Row("Location")})
            ' The handler only needs an event argument, so one with no link is passed.
            Driver.Click(Form, "lbl_DisplayError_LinkClicked", New LinkLabelLinkClickedEventArgs(Nothing))
            Assert.Equal("frmDisplayError|Display Error", Driver.Shown.Last())
            ' The private msgstr field holds the error text. The rejected row is the second data
            ' row, so it is reported as Rownumber 2: data rows are counted from 1, with the header
            ' not counted.
            Assert.Contains("Rownumber 2  Company NOPE does not exist.", CStr(GetType(eTimeTrackLite.frmImportEmployees).GetField("msgstr", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Form)))
        End Using
    End Sub

    <Fact>
    Public Sub EmployeesExportedToAWorkbook()
        Using Db As New TestDatabase
            eTimeTrackLite.Main.objLoginUser = New User With {.UserId = 1, .CompanyIdList = "1", .AccessInvisible = True}
            Dim Err As New ErrorObj
            EmployeeManagement.AddEmployee(NewEmployee("77"), Err)
            Dim Form As New eTimeTrackLite.frmExportEmployees, Driver As New FormDriver
            ' Both the folder browser's path and the text box point at the test folder before the
            ' export.
            Form.FBD.SelectedPath = Db.Folder
            Form.txt_Path.Text = Db.Folder
            Form.rdo_Excel.Checked = True
            Driver.Click(Form, "btn_Export_Click")
            Assert.StartsWith("Success|Employee details exported sucessfully", Driver.Shown.Single())
            Dim Sheet As DataTable = ExcelStandIn.ExcelSheetReader.ReadSheet(Path.Combine(Db.Folder, "Employeelist.xls"), "EmployeeList$")
            ' Company id 1 exports under its short name DC, and DOJ comes out as yyyy-MM-dd.
            Assert.Equal({"77", "Name 77", "77", "DC", "2026-01-02"}, {Sheet.Rows(0)("EmployeeCode"), Sheet.Rows(0)("EmployeeName"), Sheet.Rows(0)("DeviceCode"), Sheet.Rows(0)("Company"), Sheet.Rows(0)("DOJ")})
        End Using
    End Sub
End Class
