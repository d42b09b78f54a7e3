Imports System.IO
Imports System.Reflection
Imports eTimeTrackLiteLibrary
Imports Xunit

''' <summary>lorbeLia, the scheduler: its jobs through frmMain's own timer and handlers, its
''' settings in a copy of the program's App.config.</summary>
<Collection("Database")>
Public Class SchedulerTests

    ''' <summary>A fresh database, a copy of the shipped App.config as the settings the scheduler reads,
    ''' an export folder, and the scheduler window loaded on them.</summary>
    Private Class Scheduler
        Implements IDisposable
        Public ReadOnly Db As New TestDatabase
        ''' <summary>
        ''' Both export settings are pointed here in New, so JobNotYetDueDoesNotStart can check that
        ''' nothing at all was written.
        ''' </summary>
        Public ReadOnly Exports As String = Path.Combine(Db.Folder, "exports")
        Public ReadOnly Config As String = Path.Combine(Db.Folder, "lorbeLia.exe.config")
        Public ReadOnly Form As lorbeLia.frmMain
        Public ReadOnly Driver As New FormDriver
        ''' <summary>
        ''' The same reflection hook as the other scheduler fixture: changing ConfigurationFile on
        ''' the domain's private setup object makes ConfigurationManager read the copied config
        ''' after a refresh.
        ''' </summary>
        Private ReadOnly Setup As AppDomainSetup = CType(GetType(AppDomain).GetMethod("getSetup", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(AppDomain.CurrentDomain, Nothing), AppDomainSetup)
        ''' <summary>
        ''' Captured before New redirects the domain, so Dispose can restore the runner's own
        ''' config.
        ''' </summary>
        Private ReadOnly RunnerConfig As String = Setup.ConfigurationFile

        Public Sub New()
            Directory.CreateDirectory(Exports)
            ' Copies the program's App.config from two folders above the test assembly's folder
            ' into the database folder, so the tests' edits never touch the shipped file.
            File.Copy(Path.Combine(Path.GetDirectoryName(GetType(Scheduler).Assembly.Location), "..", "..", "lorbeLia", "App.config"), Config)
            Setup.ConfigurationFile = Config
            ' Without the refresh, ConfigurationManager keeps serving settings it already loaded
            ' from the runner's config.
            Utilities.CommonFunctions.RefreshAppSettings()
            ' The login user is set before frmMain is constructed, so anything the form reads from
            ' it finds user 1 and company list "1".
            lorbeLia.Main.objLoginUser = New Data.Admin.User With {.UserId = 1, .CompanyIdList = "1"}
            Form = New lorbeLia.frmMain
            Form.UpdateConfigFile("DeviceLogsDirectoryPath", Exports)
            Form.UpdateConfigFile("AttendanceLogsDirectoryPath", Exports)
            ' Shown here so every test starts with the saved settings loaded into the form's
            ' controls.
            Form.Show()
        End Sub

        ''' <summary>One tick of tmrMain, then waits until the job it started has stamped its link.</summary>
        Public Function Tick(ByVal Link As LinkLabel, Optional ByVal Seconds As Integer = 30) As Boolean
            Dim Before As String = Link.Text
            ' Driver.Click fires the private tmrMain_Tick handler once.
            Driver.Click(Form, "tmrMain_Tick")
            Dim Until As Date = Now.AddSeconds(Seconds)
            While Link.Text = Before AndAlso Now < Until
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            End While
            ' True only if the job stamped its link within Seconds. A job that is not due returns
            ' False after the full wait, which is why callers pass 3 for those cases.
            Return Link.Text <> Before
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Form.Dispose()
            Setup.ConfigurationFile = RunnerConfig
            Utilities.CommonFunctions.RefreshAppSettings()
            Db.Dispose()
        End Sub
    End Class

    ''' <summary>A stand-in terminal at 127.0.0.1 with two punches of yesterday, in a device row that
    ''' holds the activation code an activated device leaves.</summary>
    Private Shared Sub AddTerminal(ByVal Folder As String)
        ' Puts the terminal files inside this test's database folder, keeping each test's devices
        ' apart.
        zkemkeeper.TerminalFile.Folder = Path.Combine(Folder, "devices")
        Directory.CreateDirectory(zkemkeeper.TerminalFile.Folder)
        ' The two punches are dated yesterday, so the device-log job, which is due after a Last
        ' Run two days back, picks them up.
        Dim Day As String = Today.AddDays(-1).ToString("yyyy-MM-dd")
        File.WriteAllLines(zkemkeeper.TerminalFile.PathOf("127.0.0.1"), {"SerialNumber=T100", "ProductCode=x 2008", "TFT=1",
            "log|7|1|0|" & Day & " 08:58:00|0", "log|7|1|1|" & Day & " 17:32:00|0"})
        ' The activation row's code matches the Gate device's DeviceActivationCode, so the device
        ' passes the activation check.
        DatabaseConnection.ExecuteNonQuery("INSERT INTO DeviceActivations (SerialNumber, ActivationCode) VALUES ('T100','A-100')")
        DatabaseConnection.Insert("INSERT INTO Devices (DeviceFName, DeviceSName, IpAddress, SerialNumber, DeviceActivationCode) VALUES ('Gate','G1','127.0.0.1','T100','A-100')")
    End Sub

    <Fact>
    Public Sub DueDeviceLogsJobRunsOnceWritesItsDayFileAndStampsItsLastRun()
        Using S As New Scheduler
            AddTerminal(S.Db.Folder)
            S.Form.Chk_ExportDeviceLogs.Checked = True
            S.Form.lnkExportDeviceLogs.Text = "Last Run:" & Today.AddDays(-2).ToString("yyyy-MM-dd") & " 00:00"
            Assert.True(S.Tick(S.Form.lnkExportDeviceLogs))

            ' The day file is named after yesterday in ddMMyyyy form with a .txt extension.
            Dim Day As Date = Today.AddDays(-1)
            Dim DayFile As String = Path.Combine(S.Exports, Day.ToString("ddMMyyyy") & ".txt")
            ' The file check applies only when yesterday falls in the current month. On the first
            ' of a month it is skipped, while the row count and the stamp below are still checked.
            If Day.Month = Today.Month Then
                ' Lines come out in time order, user first and then the punch time, with 1 in the
                ' third column for the first punch and 2 for the second.
                Assert.Equal({"7," & Day.ToString("yyyy-MM-dd") & " 08:58:00,1,0", "7," & Day.ToString("yyyy-MM-dd") & " 17:32:00,2,0"}, File.ReadAllLines(DayFile))
            End If
            ' SQLite returns COUNT as a Long, hence 2L. Two rows show that each punch was stored
            ' exactly once.
            Assert.Equal(2L, DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM DeviceLogs"))
            Assert.StartsWith("Last Run:" & Now.ToString("yyyy-MM-dd"), S.Form.lnkExportDeviceLogs.Text)
            ' The stamp also reaches the config file's LastExportedDeviceLogsDataDate, not just
            ' the link text.
            Assert.StartsWith(Now.ToString("yyyy-MM-dd"), Configuration.ConfigurationManager.AppSettings("LastExportedDeviceLogsDataDate"))

            ' Stamped today, the job is not due again before tomorrow.
            Assert.False(S.Tick(S.Form.lnkExportDeviceLogs, 3))
        End Using
    End Sub

    <Fact>
    Public Sub JobNotYetDueDoesNotStart()
        Using S As New Scheduler
            ' A punch already exists, so an empty export folder afterwards shows the job did not
            ' run, rather than that it had nothing to write.
            DatabaseConnection.Insert("INSERT INTO DeviceLogs (DeviceId, UserId, LogDate, Direction) VALUES (1,'7',@p0,'in')", Now)
            S.Form.Chk_ExportDeviceLogs.Checked = True
            S.Form.lnkExportDeviceLogs.Text = "Last Run:" & Today.ToString("yyyy-MM-dd") & " 00:00"
            ' A Last Run of today at 00:00 is not due, so the link stays unchanged for the full 3
            ' seconds.
            Assert.False(S.Tick(S.Form.lnkExportDeviceLogs, 3))
            Assert.Empty(Directory.GetFiles(S.Exports))
        End Using
    End Sub

    <Fact>
    Public Sub AttendanceJobWritesTheDayFileAndTheSAPFile()
        Using S As New Scheduler
            Dim Day As Date = Today.AddDays(-1)
            Dim Employee As Integer = DatabaseConnection.Insert("INSERT INTO Employees (EmployeeCode, EmployeeName, DeviceCode, CompanyId, DOJ) VALUES ('E-7','Asha','7',1,'2020-01-01')")
            DatabaseConnection.Insert("INSERT INTO DeviceLogs (DeviceId, UserId, LogDate, Direction) VALUES (3,'7',@p0,'in')", Day.AddHours(9))
            DatabaseConnection.Insert("INSERT INTO DeviceLogs (DeviceId, UserId, LogDate, Direction) VALUES (3,'7',@p0,'out')", Day.AddHours(18))
            S.Form.Chk_ExportAttLogs.Checked = True
            S.Form.lnkExportAttLogs.Text = "Last Run:" & Today.AddDays(-1).ToString("yyyy-MM-dd") & " 00:00"
            ' A Last Run of yesterday at 00:00 makes the attendance job due on this tick.
            Assert.True(S.Tick(S.Form.lnkExportAttLogs))

            Dim Name As String = Day.ToString("ddMMyyyy") & ".txt"
            ' One line per employee: code, the date as dd-MMM-yyyy, then the in and out times from
            ' the 9:00 and 18:00 punches.
            Assert.Equal({"E-7," & Day.ToString("dd-MMM-yyyy") & ",09:00:00,18:00:00"}, File.ReadAllLines(Path.Combine(S.Exports, Name)))
            ' The SAP file, under a SAPExport subfolder with the same name, has a header line
            ' followed by one line per punch. Each line carries the date as yyyyMMdd, DeviceId 3
            ' as terminal ID, and P10 for the in punch or P20 for the out punch.
            Assert.Equal({"PS NO.,DATE,TIME,TERMINAL ID,P10/P20", "E-7," & Day.ToString("yyyyMMdd") & ",09:00:00,3,P10", "E-7," & Day.ToString("yyyyMMdd") & ",18:00:00,3,P20"},
                         File.ReadAllLines(Path.Combine(S.Exports, "SAPExport", Name)))
        End Using
    End Sub

    ''' <summary>A job's Last Run set back through the date picker and its hour list are saved to
    ''' App.config and loaded back by a new scheduler window.</summary>
    <Fact>
    Public Sub SettingsAreSavedToAppConfigAndReadBack()
        Using S As New Scheduler
            ' The picker writes into its target link. The time of day comes from HourMinuteValue,
            ' so 6:30 appears as 06:30 after the picked date.
            Dim Picker As New lorbeLia.frmDatePicker With {.mTargetlnkLabel = S.Form.lnkSyncUserInfo, .HourMinuteValue = "6:30"}
            Picker.Show()
            Picker.dtp_LastRun.Value = New Date(2026, 1, 2)
            ' OK writes "Last Run:" plus the picked date and time into lnkSyncUserInfo.
            S.Driver.Click(Picker, "btn_OK_Click")
            S.Form.drp_SyncUserInfoHour.SelectedItem = 6
            S.Form.Chk_SyncUserInfo.Checked = True
            ' The link text, hour and check box are all written to the copied App.config.
            S.Form.SaveSettings()

            ' A second window reads these values only from the saved config, which proves the
            ' round trip.
            Dim Reloaded As New lorbeLia.frmMain
            Reloaded.Show()
            Assert.Equal("Last Run:2026-01-02 06:30", Reloaded.lnkSyncUserInfo.Text)
            Assert.Equal(6, Reloaded.drp_SyncUserInfoHour.SelectedItem)
            Assert.True(Reloaded.Chk_SyncUserInfo.Checked)
            ' This window is not owned by the fixture, so it is disposed here.
            Reloaded.Dispose()
        End Using
    End Sub

    ''' <summary>The employee absent mail goes by its own Last Run and hour (the heads' absent mail,
    ''' unchecked here, was stamped today) and reaches the SMTP server.</summary>
    <Fact>
    Public Sub EmployeeAbsentMailReachesTheSmtpServer()
        Using S As New Scheduler
            Dim Sink As Process = Nothing
            ' StartLocal runs aiosmtpd on a port it picks, substituted for {0}, and hands the
            ' process back through Sink. aiosmtpd's default handler prints each received message
            ' to standard output, which is read after the kill.
            Dim Port As Integer = StartLocal(S.Db.Folder, "/usr/bin/python3", "-m aiosmtpd -n -l 127.0.0.1:{0}", Sink)
            Try
                DatabaseConnection.ExecuteNonQuery("INSERT INTO MailDetails (SMTPHost, Port, email) VALUES ('127.0.0.1', @p0, 'scheduler@example.com')", Port)
                DatabaseConnection.Insert("INSERT INTO Employees (EmployeeCode, EmployeeName, DeviceCode, CompanyId, DOJ, Email) VALUES ('E-9','Vijay','9',1,'2020-01-01','vijay@example.com')")
                ' The heads' link is set to today, so only the employee job's own Last Run and
                ' hour decide whether anything is sent.
                S.Form.lnkSendAbsentEmail.Text = "Last Run:" & Today.ToString("yyyy-MM-dd") & " 00:00"
                S.Form.lnkSendAbsentEmailEmployee.Text = "Last Run:" & Today.AddDays(-2).ToString("yyyy-MM-dd") & " 00:00"
                S.Form.chk_AbsentMailToEmp.Checked = True
                ' A Last Run two days back makes the employee job due.
                Assert.True(S.Tick(S.Form.lnkSendAbsentEmailEmployee))
            Finally
                ' Gives the server time to print the last message before it is killed and its
                ' output is read.
                Threading.Thread.Sleep(500)
                Sink.Kill()
            End Try
            Dim Received As String = DecodeBodies(Sink.StandardOutput.ReadToEnd())
            Assert.Contains("Subject: Absentees Notification", Received)
            Assert.Contains("To: vijay@example.com", Received)
            ' Even with a Last Run two days back, the reported attendance date is yesterday.
            Assert.Contains("Attendance date : " & Today.AddDays(-1).ToString("dd-MMM-yyyy"), Received)
        End Using
    End Sub

    ''' <summary>The heads' absent mail after a run early yesterday, which calculated yesterday before the
    ''' day's punches came in: yesterday is calculated again from them before it is reported.</summary>
    <Fact>
    Public Sub HeadsAbsentMailReportsTheDayOfTheLastRunFromItsPunches()
        Using S As New Scheduler
            Dim Sink As Process = Nothing
            Dim Port As Integer = StartLocal(S.Db.Folder, "/usr/bin/python3", "-m aiosmtpd -n -l 127.0.0.1:{0}", Sink)
            Dim Day As Date = Today.AddDays(-1)
            Try
                DatabaseConnection.ExecuteNonQuery("INSERT INTO MailDetails (SMTPHost, Port, email) VALUES ('127.0.0.1', @p0, 'scheduler@example.com')", Port)
                Dim Head As Integer = DatabaseConnection.Insert("INSERT INTO Employees (EmployeeCode, EmployeeName, DeviceCode, CompanyId, DOJ, Email, IsRecieveNotification) VALUES ('E-1','Ravi','1',1,'2020-01-01','ravi@example.com',1)")
                DatabaseConnection.ExecuteNonQuery("INSERT INTO EmployeeDepartments (EmployeeId, DepartmentId) VALUES (@p0, 1)", Head)
                Dim Employee As Integer = DatabaseConnection.Insert("INSERT INTO Employees (EmployeeCode, EmployeeName, DeviceCode, CompanyId, DOJ) VALUES ('E-7','Asha','7',1,'2020-01-01')")
                For Each Id As Integer In {Head, Employee}
                    ' Calculating yesterday before any punches exist records Asha as absent, which
                    ' is the stale result the job has to correct.
                    Manage.CalculateAttendenceManagement.CalculateEmployeeAttendance(Id, Day, Day, Nothing, "EmployeeId>0", True, False)
                Next
                ' Yesterday's punches arrive only after that first calculation.
                DatabaseConnection.Insert("INSERT INTO DeviceLogs (DeviceId, UserId, LogDate, Direction) VALUES (3,'7',@p0,'in')", Day.AddHours(9))
                DatabaseConnection.Insert("INSERT INTO DeviceLogs (DeviceId, UserId, LogDate, Direction) VALUES (3,'7',@p0,'out')", Day.AddHours(18))
                ' A Last Run early yesterday makes the job due and makes yesterday the day it
                ' reports.
                S.Form.lnkSendAbsentEmail.Text = "Last Run:" & Day.ToString("yyyy-MM-dd") & " 06:00"
                S.Form.Chk_SendAbsentNotification.Checked = True
                Assert.True(S.Tick(S.Form.lnkSendAbsentEmail))
            Finally
                Threading.Thread.Sleep(500)
                Sink.Kill()
            End Try
            Dim Received As String = DecodeBodies(Sink.StandardOutput.ReadToEnd())
            ' The closing div checks the date where the mail body prints it.
            Assert.Contains("Attendance date : " & Day.ToString("dd-MMM-yyyy") & "</div>", Received)
            ' Ravi has no punches, so he is still reported absent.
            Assert.Contains("E-1", Received)
            ' Asha must be absent from the mail, which holds only if the job recalculated
            ' yesterday from her punches.
            Assert.DoesNotContain("E-7", Received)
        End Using
    End Sub

    ''' <summary>With FTP upload set, the device-log job's day file reaches the FTP server's folder.</summary>
    <Fact>
    Public Sub DeviceLogsFileIsUploadedToTheFtpServer()
        Using S As New Scheduler
            Dim Root As String = Path.Combine(S.Db.Folder, "ftp")
            ' The upload folder must already exist inside the FTP root. The server is started with
            ' write access (-w) on the relative folder ftp, which matches Root.
            Directory.CreateDirectory(Path.Combine(Root, "devlogs"))
            Dim Server As Process = Nothing
            Dim Port As Integer = StartLocal(S.Db.Folder, "/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p {0} -w -d ftp", Server)
            Try
                ' These settings turn on FTP upload to the local server, with devlogs as the
                ' remote folder for device-log files.
                For Each Setting As String() In {({"IsFTPUpload", "True"}), ({"FtpServer", "127.0.0.1:" & Port}), ({"FtpUserName", "anonymous"}), ({"FtpPassword", "guest"}), ({"FtpDeviceLogsDirectory", "devlogs"})}
                    S.Form.UpdateConfigFile(Setting(0), Setting(1))
                Next
                ' A single punch at midnight today, so the uploaded file carries today's name and
                ' a time of 00:00:00.
                DatabaseConnection.Insert("INSERT INTO DeviceLogs (DeviceId, UserId, LogDate, Direction) VALUES (1,'7',@p0,'in')", Today)
                S.Form.Chk_ExportDeviceLogs.Checked = True
                ' A Last Run of yesterday makes the device-log job due.
                S.Form.lnkExportDeviceLogs.Text = "Last Run:" & Today.AddDays(-1).ToString("yyyy-MM-dd") & " 00:00"
                Assert.True(S.Tick(S.Form.lnkExportDeviceLogs))
            Finally
                ' Killed even if the tick fails, so the server does not outlive the test.
                Server.Kill()
            End Try
            ' The uploaded copy has the same layout as the local day file.
            Assert.Equal({"7," & Today.ToString("yyyy-MM-dd") & " 00:00:00,1,0"}, File.ReadAllLines(Path.Combine(Root, "devlogs", Today.ToString("ddMMyyyy") & ".txt")))
        End Using
    End Sub

    ''' <summary>Behind the activation check (the device row holds the code an activated device
    ''' leaves), Sync UserInfo brings the terminal's users, cards and templates into the database.</summary>
    <Fact>
    Public Sub SyncUserInfoReadsTheTerminalsUsersIntoTheDatabase()
        Using S As New Scheduler
            AddTerminal(S.Db.Folder)
            ' Appends user 7 with a name, the values 1234 and 1000007, and a template line whose
            ' finger field is 0.
            File.AppendAllLines(zkemkeeper.TerminalFile.PathOf("127.0.0.1"), {"user|7|Asha|1234|1000007|0|1", "fp|7|0|1|TEMPLATE-7"})
            S.Form.Chk_SyncUserInfo.Checked = True
            S.Form.lnkSyncUserInfo.Text = "Last Run:" & Today.AddDays(-1).ToString("yyyy-MM-dd") & " 00:00"
            Assert.True(S.Tick(S.Form.lnkSyncUserInfo))
            ' The terminal's 1000007 is expected to land in EmployeeRFIDNumber.
            Assert.Equal("Asha|1000007", DatabaseConnection.ExecuteScalar("SELECT EmployeeName || '|' || EmployeeRFIDNumber FROM Employees WHERE DeviceCode='7'"))
            Assert.Equal("TEMPLATE-7", DatabaseConnection.ExecuteScalar("SELECT b.Bio FROM EmployeesBio b JOIN Employees e ON e.EmployeeId=b.EmployeeId WHERE e.DeviceCode='7'"))
        End Using
    End Sub
End Class
