Imports System.IO
Imports eTimeTrackLiteLibrary
Imports Xunit

''' <summary>The online downloader's timer, text export, auto clear and mailer settings (alraFen), and
''' the visitor import (eVisitorTrack).</summary>
<Collection("Database")>
Public Class DownloaderCyclesAndVisitorImportTests

    ''' <summary>Ticked stand-in terminals, named after their address, each with its punch lines, and
    ''' the downloader window past its login.</summary>
    Private Shared Function OpenDownloader(ByVal Db As TestDatabase, ByVal Driver As FormDriver, ByVal ParamArray Terminals As String()()) As alraFen.frmOnlineDownloader
        zkemkeeper.TerminalFile.Folder = Path.Combine(Db.Folder, "devices")
        Directory.CreateDirectory(zkemkeeper.TerminalFile.Folder)
        For Each Terminal As String() In Terminals
            File.WriteAllLines(zkemkeeper.TerminalFile.PathOf(Terminal(0)), {"SerialNumber=T200", "ProductCode=x 2008", "TFT=1"}.Concat(Terminal.Skip(2)))
            DatabaseConnection.ExecuteNonQuery("INSERT INTO Devices (DeviceFName, DeviceSName, IpAddress, C1) VALUES (@p0, @p0, @p1, 'True')", Terminal(1), Terminal(0))
        Next
        alraFen.Main.objLoginUser = New Data.Admin.User With {.UserId = 1, .PermissionNameList = New List(Of String) From {"OnlineDownloader"}}
        alraFen.Main.IsDownloadToWeb = False
        alraFen.Main.DownloadText = False
        Dim Form As New alraFen.frmOnlineDownloader
        Driver.Answer = DialogResult.Cancel
        Driver.Run(Form, Sub() Form.Show())
        Return Form
    End Function

    Private Shared ReadOnly FrontDoor As String() = {"127.0.0.1", "FD1", "log|7|1|0|2026-03-02 08:59:00|0", "log|8|1|0|2026-03-02 09:05:00|0", "log|7|1|1|2026-03-02 17:31:00|0"}

    ''' <summary>Stop halts the periodic download (the timer stops with it), and Start sets it going again.</summary>
    <Fact>
    Public Sub StopHaltsTheDownloadTimerAndStartResumesIt()
        Using Db As New TestDatabase
            Dim Driver As New FormDriver
            Using Form As alraFen.frmOnlineDownloader = OpenDownloader(Db, Driver, FrontDoor)
                Driver.Click(Form, "btn_Start_Click")
                Assert.True(Form.Timer1.Enabled)
                Driver.Click(Form, "Timer1_Tick")
                Assert.Equal(3L, DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM DeviceLogs"))
                Driver.Click(Form, "btn_Stop_Click")
                Assert.False(Form.Timer1.Enabled)
                Assert.True(Form.btn_StartDownload.Enabled)
                Driver.Click(Form, "btn_Start_Click")
                Assert.True(Form.Timer1.Enabled)
                Assert.Equal(1, Form.Timer1.Interval)
                Form.Timer1.Stop()
            End Using
        End Using
    End Sub

    ''' <summary>Text export: with a file name prefix each punch is written once however many cycles
    ''' run; and where the export folder can't be made, the punches still reach the database and the
    ''' device's status tells the error.</summary>
    <Fact>
    Public Sub TextExportWritesEachPunchOnceAndItsFailureIsReported()
        Using Db As New TestDatabase
            Dim Driver As New FormDriver
            Using Form As alraFen.frmOnlineDownloader = OpenDownloader(Db, Driver, FrontDoor)
                Try
                    alraFen.Main.DownloadText = True
                    alraFen.Main.DownLoadPath = Db.Folder
                    alraFen.Main.Separator = "Comma"
                    alraFen.Main.FileName = "yyyyMMdd"
                    alraFen.Main.FileExtension = "txt"
                    alraFen.Main.PrefixFileName = "FD1_"
                    alraFen.Main.DataField1 = "Employee Device Code" : alraFen.Main.Format1 = "4"
                    alraFen.Main.DataField2 = "Punch DateTime" : alraFen.Main.Format2 = "dd-MMM-yyyy HH:mm"
                    Driver.Click(Form, "Timer1_Tick")
                    Driver.Click(Form, "Timer1_Tick")
                    Assert.Equal({"0007,02-Mar-2026 08:59", "0008,02-Mar-2026 09:05", "0007,02-Mar-2026 17:31"},
                                 File.ReadAllLines(Path.Combine(Db.Folder, "Logs", "FD1_20260302.txt")))

                    ' The export folder is a plain file: no Logs folder can be made in it.
                    DatabaseConnection.ExecuteNonQuery("DELETE FROM DeviceLogs")
                    alraFen.Main.DownLoadPath = Path.Combine(Db.Folder, "Logs", "FD1_20260302.txt")
                    Driver.Click(Form, "Timer1_Tick")
                    Assert.Equal(3L, DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM DeviceLogs"))
                    Assert.DoesNotContain("Last Download", CStr(Form.Dg_Devices("Status", 0).Value))
                Finally
                    alraFen.Main.DownloadText = False
                    alraFen.Main.PrefixFileName = ""
                End Try
            End Using
        End Using
    End Sub

    ''' <summary>Auto clear with two devices, web upload on: the server knows only the first, so the
    ''' second stores nothing; its older punches must stay on the terminal, not be cleared by the
    ''' first device's last log date.</summary>
    <Fact>
    Public Sub AutoClearKeepsTheUnsavedPunchesOfALaterDevice()
        Using Db As New TestDatabase
            Dim Driver As New FormDriver
            Using Form As alraFen.frmOnlineDownloader = OpenDownloader(Db, Driver, FrontDoor, {"127.0.0.2", "BD2", "log|9|1|0|2026-03-01 09:00:00|0"})
                Dim Server As Process = Nothing
                Dim Folder As String = Path.Combine(Db.Folder, "web")
                Directory.CreateDirectory(Folder)
                File.Copy(Path.Combine(Path.GetDirectoryName(GetType(DownloaderCyclesAndVisitorImportTests).Assembly.Location), "..", "..", "bin", "StubServer.exe"), Path.Combine(Folder, "StubServer.exe"))
                File.WriteAllLines(Path.Combine(Folder, "StubServer.data.txt"), {"login|web|pw", "device|FD1"})
                Dim Port As Integer = StartLocal(Folder, "mono", "StubServer.exe {0}", Server)
                Try
                    alraFen.Main.ObjMasterSettings.IsAutoClearLogs = True
                    alraFen.Main.IsDownloadToWeb = True
                    alraFen.Main.WebServer = "http://127.0.0.1:" & Port & "/eTimeTrackWeb"
                    alraFen.Main.WebServerUserName = "web"
                    alraFen.Main.WebServerPassword = "pw"
                    Driver.Click(Form, "Timer1_Tick")
                Finally
                    alraFen.Main.ObjMasterSettings.IsAutoClearLogs = False
                    alraFen.Main.IsDownloadToWeb = False
                    Server.Kill()
                End Try
                Assert.Equal(3L, DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM DeviceLogs"))
                Assert.DoesNotContain(File.ReadAllLines(zkemkeeper.TerminalFile.PathOf("127.0.0.1")), Function(L) L.StartsWith("log|"))
                Assert.Contains("log|9|1|0|2026-03-01 09:00:00|0", File.ReadAllLines(zkemkeeper.TerminalFile.PathOf("127.0.0.2")))
            End Using
        End Using
    End Sub

    ''' <summary>Mailer settings saved with the log-count mail off and its count left empty.</summary>
    <Fact>
    Public Sub MailSettingsSaveWithAnEmptyRecordCount()
        Dim Saved As String = AppDomain.CurrentDomain.BaseDirectory & "\MailerSettings.txt"
        Using Form As New alraFen.Frm_MailSettings
            Dim Driver As New FormDriver
            Driver.Run(Form, Sub() Form.Show())
            Form.chk_DeviceStatusMail.Checked = False
            Form.Chk_LogCountStatusMail.Checked = False
            Form.Msk_Txt_LogRecordCount.Text = ""
            Form.txt_ToMail.Text = "admin@example.com"
            Try
                Driver.Click(Form, "btn_Save_Click")
            Finally
                File.Delete(Saved)
            End Try
            Assert.Equal({"Sucess|Mailer Settings Saved Sucessfully"}, Driver.Shown)
            Assert.Equal("admin@example.com", alraFen.Main.MailSettings_ToEmail)
        End Using
    End Sub

    ''' <summary>A visitor row holding only the name (no comma) is imported with the others.</summary>
    <Fact>
    Public Sub ImportTakesARowWithTheNameAlone()
        Using Db As New TestDatabase
            Dim Csv As String = Path.Combine(Db.Folder, "Visitors.csv")
            File.WriteAllLines(Csv, {"VisitorName,VisitorCompany,IsRegularVisitor,IsVIPVisitor,VisitorType,VisitorLocation,VisitorDesignation,VisitorPhoneNo,VisitorMobileNo,VisitorEmail,VisitorAddress,Remarks",
                "Dan", "Eve,Acme,True,False,Guest,Pune,,,,,,"})
            Dim Form As New eVisitorTrack.frmImportVisitors
            Form.txt_Path.Text = Csv
            Dim Driver As New FormDriver
            Driver.Click(Form, "btn_Import_Click")
            Assert.Equal({"Success|Total 2 Visitor Imported Successfully."}, Driver.Shown)
            Assert.Equal({"Dan", "Eve"}, DatabaseConnection.GetDataTable("SELECT VisitorName FROM Visitors ORDER BY VisitorName").Rows.Cast(Of DataRow)().Select(Function(R) CStr(R(0))).ToArray())
            Assert.True(Form.btn_Import.Enabled)
        End Using
    End Sub
End Class
