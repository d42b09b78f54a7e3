Imports System.IO
Imports System.Reflection
Imports eTimeTrackLiteLibrary
Imports Xunit

''' <summary>The scheduler lorbeLia's saved attendance slots, its user sync and its employee
''' mails.</summary>
<Collection("Database")>
Public Class SchedulerSlotsSyncAndMailFailureTests

    ''' <summary>A fresh database, a copy of the shipped App.config as the program's settings, and the
    ''' scheduler window on them (shown by the test).</summary>
    Private Class Scheduler
        Implements IDisposable
        Public ReadOnly Db As New TestDatabase
        Public ReadOnly Form As lorbeLia.frmMain
        Public ReadOnly Driver As New FormDriver
        Private ReadOnly Setup As AppDomainSetup = CType(GetType(AppDomain).GetMethod("getSetup", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(AppDomain.CurrentDomain, Nothing), AppDomainSetup)
        Private ReadOnly RunnerConfig As String = Setup.ConfigurationFile

        Public Sub New()
            Dim Config As String = Path.Combine(Db.Folder, "lorbeLia.exe.config")
            File.Copy(Path.Combine(Path.GetDirectoryName(GetType(Scheduler).Assembly.Location), "..", "..", "lorbeLia", "App.config"), Config)
            Setup.ConfigurationFile = Config
            Utilities.CommonFunctions.RefreshAppSettings()
            lorbeLia.Main.objLoginUser = New Data.Admin.User With {.UserId = 1, .CompanyIdList = "1"}
            Form = New lorbeLia.frmMain
        End Sub

        ''' <summary>One tick of tmrMain; waits, answering the windows the job opens, until it stamps its link.</summary>
        Public Sub Tick(ByVal Link As LinkLabel, Optional ByVal Seconds As Integer = 30)
            ' Jobs report that they have finished only by rewriting their link's Last Run text, so
            ' the text from before the tick is the baseline the wait loop compares against.
            Dim Before As String = Link.Text
            ' Driver.Run drives the form and answers any message windows the job opens. What those
            ' windows showed is collected in Driver.Shown, which the mail-failure tests then
            ' inspect.
            Driver.Run(Form, Sub()
                                 ' tmrMain_Tick is private, so it is invoked by reflection with
                                 ' the form as sender. This fires it once, as a single timer tick
                                 ' would.
                                 Form.GetType().GetMethod("tmrMain_Tick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Form, {Form, EventArgs.Empty})
                                 Dim Until As Date = Now.AddSeconds(Seconds)
                                 ' Polls every 20 ms and pumps messages so that work posted back
                                 ' to the UI thread can run, giving up after Seconds. When a
                                 ' failing job leaves its link alone, the loop runs the whole
                                 ' timeout, which is why the mail-failure tests pass 10.
                                 While Link.Text = Before AndAlso Now < Until
                                     Application.DoEvents()
                                     Threading.Thread.Sleep(20)
                                 End While
                             End Sub)
        End Sub

        ''' <summary>
        ''' The order matters: the form is disposed while its config is still in place, then the
        ''' runner's config path is restored and reloaded, and only then is the database removed.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Form.Dispose()
            Setup.ConfigurationFile = RunnerConfig
            Utilities.CommonFunctions.RefreshAppSettings()
            Db.Dispose()
        End Sub
    End Class

    ''' <summary>A save of the settings keeps the second and third attendance slots' own last runs.</summary>
    <Fact>
    Public Sub SavingSettingsKeepsEachAttendanceSlotsLastRun()
        Using S As New Scheduler
            ' UpdateConfigFile writes into the copied config. The three slots get distinct values,
            ' so a save that copied the first slot's value over the others would fail the asserts.
            S.Form.UpdateConfigFile("LastExportedAttendanceLogsDataDate", "2026-01-01 10:00")
            S.Form.UpdateConfigFile("LastExportedAttendanceLogsDataDate2", "2026-01-05 14:00")
            S.Form.UpdateConfigFile("LastExportedAttendanceLogsDataDate3", "2026-01-05 18:00")
            ' Showing the form loads the saved settings into its controls, which SaveSettings then
            ' writes back to the file.
            S.Form.Show()
            S.Form.SaveSettings()
            ' The refresh makes the asserts read what SaveSettings wrote to the file rather than
            ' settings ConfigurationManager had already cached.
            Utilities.CommonFunctions.RefreshAppSettings()
            Assert.Equal("2026-01-05 14:00", Configuration.ConfigurationManager.AppSettings("LastExportedAttendanceLogsDataDate2"))
            Assert.Equal("2026-01-05 18:00", Configuration.ConfigurationManager.AppSettings("LastExportedAttendanceLogsDataDate3"))
        End Using
    End Sub

    ''' <summary>Sync UserInfo on a terminal (not TFT) whose user is enrolled on finger 1 only, and on a
    ''' second device that is off.</summary>
    <Fact>
    Public Sub SyncUserInfoTakesALaterFingerAndMarksADeviceThatIsOff()
        Using S As New Scheduler
            ' Terminals are looked up by IP in this folder. Placing it inside the database folder
            ' keeps each test's devices apart.
            zkemkeeper.TerminalFile.Folder = Path.Combine(S.Db.Folder, "devices")
            Directory.CreateDirectory(zkemkeeper.TerminalFile.Folder)
            ' Serial T100, user 7 and a single template line whose finger field is 1. Unlike
            ' AddTerminal in the other fixture, there is no TFT=1 line.
            File.WriteAllLines(zkemkeeper.TerminalFile.PathOf("127.0.0.1"), {"SerialNumber=T100", "ProductCode=x 2008", "user|7|Asha||0|0|1", "fp|7|1|1|FINGER-1"})
            ' The activation row's code matches the Gate device's DeviceActivationCode, so that
            ' device passes the activation check.
            DatabaseConnection.ExecuteNonQuery("INSERT INTO DeviceActivations (SerialNumber, ActivationCode) VALUES ('T100','A-100')")
            DatabaseConnection.Insert("INSERT INTO Devices (DeviceFName, DeviceSName, IpAddress, SerialNumber, DeviceActivationCode) VALUES ('Gate','G1','127.0.0.1','T100','A-100')")
            Dim Off As Integer = DatabaseConnection.Insert("INSERT INTO Devices (DeviceFName, DeviceSName, IpAddress, SerialNumber) VALUES ('Store','S1','127.0.0.2','T200')")
            S.Form.Show()
            S.Form.Chk_SyncUserInfo.Checked = True
            ' A Last Run a day back makes the sync due on this tick.
            S.Form.lnkSyncUserInfo.Text = "Last Run:" & Today.AddDays(-1).ToString("yyyy-MM-dd") & " 00:00"
            S.Tick(S.Form.lnkSyncUserInfo)
            Assert.Equal("1|FINGER-1", DatabaseConnection.ExecuteScalar("SELECT b.FingerIndex || '|' || b.Bio FROM EmployeesBio b JOIN Employees e ON e.EmployeeId=b.EmployeeId WHERE e.DeviceCode='7'"))
            ' GROUP_CONCAT joins every status row logged for the device, so the assert also fails
            ' if more than one row, or any status other than offline, was written.
            Assert.Equal("offline", DatabaseConnection.ExecuteScalar("SELECT GROUP_CONCAT(DeviceStatus) FROM DeviceStatusLogs WHERE DeviceId=@p0", Off))
        End Using
    End Sub

    ''' <summary>The employee absent mail, with no mail server listening: the user is told, and the
    ''' last run stays, so the next run sends the notices again.</summary>
    <Fact>
    Public Sub EmployeeMailTheServerRefusesIsReported()
        Using S As New Scheduler
            ' The mail settings point at a local port from FreePort. The test relies on nothing
            ' listening there, so the SMTP connection is refused.
            DatabaseConnection.ExecuteNonQuery("INSERT INTO MailDetails (SMTPHost, Port, email) VALUES ('127.0.0.1', @p0, 'scheduler@example.com')", FreePort())
            DatabaseConnection.Insert("INSERT INTO Employees (EmployeeCode, EmployeeName, DeviceCode, CompanyId, DOJ, Email) VALUES ('E-9','Vijay','9',1,'2020-01-01','vijay@example.com')")
            S.Form.Show()
            ' The heads' mail link is set to today, as in the passing employee-mail test, so only
            ' the employee job's link is in play.
            S.Form.lnkSendAbsentEmail.Text = "Last Run:" & Today.ToString("yyyy-MM-dd") & " 00:00"
            Dim LastRun As String = "Last Run:" & Today.AddDays(-2).ToString("yyyy-MM-dd") & " 00:00"
            S.Form.lnkSendAbsentEmailEmployee.Text = LastRun
            S.Form.chk_AbsentMailToEmp.Checked = True
            ' Success would restamp the link, so here the wait is expected to run the full 10
            ' seconds.
            S.Tick(S.Form.lnkSendAbsentEmailEmployee, 10)
            ' Single() also requires that exactly one window was shown during the tick.
            Assert.StartsWith("Error|", S.Driver.Shown.Single())
            Assert.Contains("notice(s) could not be built or sent", S.Driver.Shown.Single())
            ' An unchanged Last Run leaves the job due, so the next tick tries the notices again.
            Assert.Equal(LastRun, S.Form.lnkSendAbsentEmailEmployee.Text)
        End Using
    End Sub

    ''' <summary>The department heads' absent mail, with no mail server listening: the user is told,
    ''' and the last run stays.</summary>
    <Fact>
    Public Sub HeadsAbsentMailTheServerRefusesKeepsTheLastRun()
        Using S As New Scheduler
            DatabaseConnection.ExecuteNonQuery("INSERT INTO MailDetails (SMTPHost, Port, email) VALUES ('127.0.0.1', @p0, 'scheduler@example.com')", FreePort())
            ' IsRecieveNotification=1, together with the department row below, sets Ravi up as the
            ' head the heads' mail is addressed to.
            Dim Head As Integer = DatabaseConnection.Insert("INSERT INTO Employees (EmployeeCode, EmployeeName, DeviceCode, CompanyId, DOJ, Email, IsRecieveNotification) VALUES ('E-1','Ravi','1',1,'2020-01-01','ravi@example.com',1)")
            DatabaseConnection.ExecuteNonQuery("INSERT INTO EmployeeDepartments (EmployeeId, DepartmentId) VALUES (@p0, 1)", Head)
            S.Form.Show()
            Dim LastRun As String = "Last Run:" & Today.AddDays(-1).ToString("yyyy-MM-dd") & " 00:00"
            S.Form.lnkSendAbsentEmail.Text = LastRun
            S.Form.Chk_SendAbsentNotification.Checked = True
            ' The failure is expected to leave the link alone, so this waits the full 10 seconds.
            S.Tick(S.Form.lnkSendAbsentEmail, 10)
            Assert.StartsWith("Error|Error in SendNotification: ", S.Driver.Shown.Single())
            Assert.Equal(LastRun, S.Form.lnkSendAbsentEmail.Text)
        End Using
    End Sub
End Class
