Imports System.Reflection
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Imports Xunit

''' <summary>Mail bodies with long lines, and the company on a new visitor log's badge.</summary>
<Collection("Database")>
Public Class LongStatusMailAndVisitorBadgeTests

    ''' <summary>alraFen's device-status table for three devices is one line of well over 1,000
    ''' characters; it reaches an SMTP server that keeps the line limit.</summary>
    <Fact>
    Public Sub StatusMailOfThreeDevicesReachesTheSmtpServer()
        ' TestDatabase is disposed when the Using block ends, and its Folder is handed to
        ' StartLocal below as the directory for the SMTP sink process.
        Using Db As New TestDatabase
            ' All three devices carry C1 'True', so the status table gets three rows on one HTML
            ' line. CG3 is the short name of the last row, so finding it below shows the tail of
            ' that long line arrived and not only its start.
            DatabaseConnection.ExecuteNonQuery("INSERT INTO Devices (DeviceFName, DeviceSName, IpAddress, C1) VALUES ('Front Door','FD1','127.0.0.1','True'), ('Back Door','BD2','127.0.0.2','True'), ('Canteen Gate','CG3','127.0.0.3','True')")
            ' The user and the recipient address are set on the shared alraFen.Main module before
            ' the form exists, so they are in place whenever the form or SendStatusMail reads
            ' them.
            alraFen.Main.objLoginUser = New Data.Admin.User With {.UserId = 1, .PermissionNameList = New List(Of String) From {"OnlineDownloader"}}
            alraFen.Main.MailSettings_ToEmail = "admin@example.com"
            Dim Form As New alraFen.frmOnlineDownloader
            ' The driver's Answer is Cancel, so any dialog the form raises while it is shown gets
            ' that reply.
            Dim Driver As New FormDriver With {.Answer = DialogResult.Cancel}
            Driver.Run(Form, Sub() Form.Show())
            Dim Sink As Process = Nothing
            ' Sink starts as Nothing and is used afterwards, so StartLocal must fill it by
            ' reference. The port it returns is the one substituted into the {0} of the listen
            ' argument.
            Dim Port As Integer = StartLocal(Db.Folder, "/usr/bin/python3", "-m aiosmtpd -n -l 127.0.0.1:{0}", Sink)
            Try
                ' The MailDetails row can only be written once the sink's port is known.
                ' SendStatusMail then sends to that host and port.
                DatabaseConnection.ExecuteNonQuery("INSERT INTO MailDetails (SMTPHost, Port, email) VALUES ('127.0.0.1', @p0, 'downloader@example.com')", Port)
                Form.SendStatusMail()
            Finally
                ' The pause lets the sink finish printing the message before it is killed. Ending
                ' the process also ends its standard output, so ReadToEnd below can return.
                Threading.Thread.Sleep(500)
                Sink.Kill()
                Form.Dispose()
            End Try
            Dim Received As String = DecodeBodies(Sink.StandardOutput.ReadToEnd())
            Assert.Contains("Subject: Biometric Device Status Dated", Received)
            Assert.Contains("<td style="" background-color: #cbe0f4;"">CG3</td>", Received)
        End Using
    End Sub

    ''' <summary>Generate Badge right after a new log is added shows the chosen visitor's company.</summary>
    <Fact>
    Public Sub BadgeOfANewLogShowsTheVisitorsCompany()
        Using Db As New TestDatabase
            ' VisitorId is read after AddVisitors, which gives the new visitor its stored id.
            Dim Visitor As New Visitors With {.VisitorName = "Gus", .VisitorCompany = "Initech"}
            VisitorManagement.AddVisitors(Visitor, New ErrorObj)
            eVisitorTrack.Main.ObjMasterSettings = New Data.Admin.MasterSettings
            Dim Form As New eVisitorTrack.frmAddVisirorLogs
            Dim Driver As New FormDriver
            Driver.Run(Form, Sub() Form.Show())
            ' The visitor is taken as Select Existing Visitor takes the one its dialog returns.
            Dim Chosen As Visitors = CType(GetType(eVisitorTrack.frmAddVisirorLogs).GetField("objVisitors", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Form), Visitors)
            ' Only the id is set on the form's own private objVisitors object, and that same
            ' object is then passed into LoadVisitorsDetails. The parameter-type array makes
            ' GetMethod pick the overload that takes a Visitors.
            Chosen.VisitorId = Visitor.VisitorId
            GetType(eVisitorTrack.frmAddVisirorLogs).GetMethod("LoadVisitorsDetails", BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {GetType(Visitors)}, Nothing).Invoke(Form, {Chosen})
            Form.drp_Purpose.Text = "Meeting"
            ' The form is closed after the click. The badge viewer it opened is still captured in
            ' Driver.Forms.
            Driver.Click(Form, "btn_generateBadge_Click")
            Form.Close()
            ' Single fails the test if the click opened no viewer or more than one.
            Dim Badge As eVisitorTrack.frmrptViewer = Driver.Forms.OfType(Of eVisitorTrack.frmrptViewer)().Single()
            Dim Report = CType(GetType(eVisitorTrack.frmrptViewer).GetField("rptViewer", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Badge), Microsoft.Reporting.WinForms.ReportViewer)
            ' The report's first data source is a DataTable, and its first row carries the company
            ' stored with the visitor.
            Assert.Equal("Initech", CType(Report.LocalReport.DataSources(0).Value, DataTable).Rows(0)("VisitorCompany"))
        End Using
    End Sub

End Class
