Imports System.IO
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Manage
Imports Xunit

''' <summary>alraFen, the online downloader: its jobs through frmOnlineDownloader's own timer, over a
''' stand-in terminal, a local copy of the logs web server and a local SMTP sink.</summary>
<Collection("Database")>
Public Class OnlineDownloaderTests

    ''' <summary>A fresh database with a ticked device at 127.0.0.1 whose stand-in terminal holds three
    ''' punches, and the downloader window past its login.</summary>
    Private Class Downloader
        Implements IDisposable
        Public ReadOnly Db As New TestDatabase
        Public ReadOnly Form As alraFen.frmOnlineDownloader
        Public ReadOnly Driver As New FormDriver

        Public Sub New()
            zkemkeeper.TerminalFile.Folder = Path.Combine(Db.Folder, "devices")
            Directory.CreateDirectory(zkemkeeper.TerminalFile.Folder)
            File.WriteAllLines(zkemkeeper.TerminalFile.PathOf("127.0.0.1"), {"SerialNumber=T200", "ProductCode=x 2008", "TFT=1",
                "log|7|1|0|2026-03-02 08:59:00|0", "log|8|1|0|2026-03-02 09:05:00|0", "log|7|1|1|2026-03-02 17:31:00|0"})
            DatabaseConnection.Insert("INSERT INTO Devices (DeviceFName, DeviceSName, IpAddress, C1) VALUES ('Front Door','FD1','127.0.0.1','True')")
            alraFen.Main.objLoginUser = New Data.Admin.User With {.UserId = 1, .PermissionNameList = New List(Of String) From {"OnlineDownloader"}}
            alraFen.Main.IsDownloadToWeb = False
            alraFen.Main.DownloadText = False
            Form = New alraFen.frmOnlineDownloader
            ' The login the window opens is closed unanswered: the user set above stays logged in.
            Driver.Answer = DialogResult.Cancel
            Driver.Run(Form, Sub() Form.Show())
        End Sub

        Public Sub Tick()
            Driver.Click(Form, "Timer1_Tick")
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Form.Dispose()
            Db.Dispose()
        End Sub
    End Class

    <Fact>
    Public Sub DownloadTickSavesTheNewPunchesOnce()
        Using D As New Downloader
            D.Tick()
            Assert.Equal(3L, DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM DeviceLogs"))
            Assert.Equal({"7|in", "8|in", "7|out"}, DatabaseConnection.GetDataTable("SELECT UserId, Direction FROM DeviceLogs ORDER BY LogDate").Rows.Cast(Of DataRow)().Select(Function(R) R(0) & "|" & R(1)).ToArray())
            Assert.Equal("online", DatabaseConnection.ExecuteScalar("SELECT DeviceStatus FROM DeviceStatusLogs"))
            Assert.Equal(3, D.Form.Dg_Logs.Rows.Count)
            D.Tick()
            Assert.Equal(3L, DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM DeviceLogs"))
        End Using
    End Sub

    <Fact>
    Public Sub TextExportWritesEachConfiguredLineOnce()
        Using D As New Downloader
            alraFen.Main.DownloadText = True
            alraFen.Main.DownLoadPath = D.Db.Folder
            alraFen.Main.Separator = "Comma"
            alraFen.Main.FileName = "yyyyMMdd"
            alraFen.Main.FileExtension = "txt"
            alraFen.Main.PrefixFileName = ""
            alraFen.Main.DataField1 = "Employee Device Code" : alraFen.Main.Format1 = "4"
            alraFen.Main.DataField2 = "Punch DateTime" : alraFen.Main.Format2 = "dd-MMM-yyyy HH:mm"
            alraFen.Main.DataField3 = "Device Name" : alraFen.Main.Format3 = "0"
            D.Tick()
            D.Tick()
            Assert.Equal({"0007,02-Mar-2026 08:59,Front Door", "0008,02-Mar-2026 09:05,Front Door", "0007,02-Mar-2026 17:31,Front Door"},
                         File.ReadAllLines(Path.Combine(D.Db.Folder, "Logs", "20260302.txt")))
        End Using
    End Sub

    ''' <summary>The punches reach a copy of the logs web server stand-in, which answers 1 (stored) and
    ''' then 2 (duplicate); the grid records the answers.</summary>
    <Fact>
    Public Sub WebUploadReachesTheLogsServerAndRecordsItsAnswer()
        Using D As New Downloader
            Dim Server As Process = Nothing
            Dim Folder As String = Path.Combine(D.Db.Folder, "web")
            Directory.CreateDirectory(Folder)
            File.Copy(Path.Combine(Path.GetDirectoryName(GetType(OnlineDownloaderTests).Assembly.Location), "..", "..", "bin", "StubServer.exe"), Path.Combine(Folder, "StubServer.exe"))
            File.WriteAllLines(Path.Combine(Folder, "StubServer.data.txt"), {"login|web|pw", "device|FD1"})
            Dim Port As Integer = StartLocal(Folder, "mono", "StubServer.exe {0}", Server)
            Try
                alraFen.Main.IsDownloadToWeb = True
                alraFen.Main.WebServer = "http://127.0.0.1:" & Port & "/eTimeTrackWeb"
                alraFen.Main.WebServerUserName = "web"
                alraFen.Main.WebServerPassword = "pw"
                D.Tick()
                D.Tick()
            Finally
                Server.Kill()
            End Try
            Dim Received As String() = File.ReadAllLines(Path.Combine(Folder, "StubServer.logs.csv"))
            Assert.Equal(4, Received.Length)
            Assert.StartsWith("FD1,7,2026-03-02 08:59:00,0,0,", Received(1))
            Assert.Equal({"Sucess", "Sucess", "Sucess", "Duplicate", "Duplicate", "Duplicate"}, D.Form.Dg_Logs.Rows.Cast(Of DataGridViewRow)().Select(Function(R) CStr(R.Cells("UploadedStatus").Value)).ToArray())
            Assert.Equal(3L, DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM DeviceLogs"))
        End Using
    End Sub

    <Fact>
    Public Sub StatusMailReachesTheSmtpServer()
        Using D As New Downloader
            Dim Sink As Process = Nothing
            Dim Port As Integer = StartLocal(D.Db.Folder, "/usr/bin/python3", "-m aiosmtpd -n -l 127.0.0.1:{0}", Sink)
            Try
                DatabaseConnection.ExecuteNonQuery("INSERT INTO MailDetails (SMTPHost, Port, email) VALUES ('127.0.0.1', @p0, 'downloader@example.com')", Port)
                alraFen.Main.MailSettings_ToEmail = "admin@example.com"
                D.Tick()
                Assert.True(D.Form.SendStatusMail())
            Finally
                Threading.Thread.Sleep(500)
                Sink.Kill()
            End Try
            Dim Received As String = Sink.StandardOutput.ReadToEnd()
            Assert.Contains("Subject: Biometric Device Status Dated", Received)
            Assert.Contains("To: admin@example.com", Received)
        End Using
    End Sub

    <Fact>
    Public Sub DownloaderSettingsAreSavedAndReadBack()
        Using Db As New TestDatabase
            DatabaseConnection.SaveDownloaderSettings(5, True, "/tmp/logs", True, "admin", "secret")
            Dim Interval As Integer, Text As Boolean, Folder As String = "", AutoLogin As Boolean, User As String = "", Password As String = ""
            DatabaseConnection.GetDownloaderSettings(Interval, Text, Folder, AutoLogin, User, Password)
            Assert.Equal(New Object() {5, True, "/tmp/logs", True, "admin", "secret"}, New Object() {Interval, Text, Folder, AutoLogin, User, Password})
            Assert.NotEqual("secret", DatabaseConnection.ExecuteScalar("SELECT Password FROM DownloaderSettings"))
        End Using
    End Sub

    <Fact>
    Public Sub GridTickIsKeptPerDevice()
        Using Db As New TestDatabase
            Dim First As Integer = DatabaseConnection.Insert("INSERT INTO Devices (DeviceSName) VALUES ('A')")
            Dim Second As Integer = DatabaseConnection.Insert("INSERT INTO Devices (DeviceSName) VALUES ('B')")
            Dim ErrObj As New ErrorObj
            DeviceManagement.UpdateDeviceCheckStateById("True", Second, ErrObj)
            Assert.Equal("", ErrObj.Message)
            Assert.Equal("True", DatabaseConnection.ExecuteScalar("SELECT C1 FROM Devices WHERE DeviceId=@p0", Second))
            Assert.Equal("False", DatabaseConnection.ExecuteScalar("SELECT C1 FROM Devices WHERE DeviceId=@p0", First))
        End Using
    End Sub

    <Fact>
    Public Sub PunchCodeFindsItsEmployeeOrRaisesTheAlert()
        Using Db As New TestDatabase
            Dim Id As Integer = DatabaseConnection.Insert("INSERT INTO Employees (EmployeeCode, DeviceCode, CompanyId) VALUES ('E-7', '7', 1)")
            Dim Code As String = "", ErrObj As New ErrorObj
            EmployeeManagement.GetEmployeeCodeByEmployeeDeviceCode("7", Code, ErrObj)
            Assert.Equal("E-7", Code)

            Dim EmployeeId As Integer, ErrorMsg As String = "", IsPlaySound As Integer
            EmployeeManagement.GetEmployeeIdbyDeviceCodeForWeb("7", 1, EmployeeId, ErrObj, ErrorMsg, IsPlaySound)
            Assert.Equal(New Object() {Id, "", 0}, New Object() {EmployeeId, ErrorMsg, IsPlaySound})
            EmployeeManagement.GetEmployeeIdbyDeviceCodeForWeb("8", 1, EmployeeId, ErrObj, ErrorMsg, IsPlaySound)
            Assert.Equal(New Object() {0, 1}, New Object() {EmployeeId, IsPlaySound})
            Assert.NotEqual("", ErrorMsg)
            Assert.Equal("", ErrObj.Message)
        End Using
    End Sub
End Class
