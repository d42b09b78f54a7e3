Imports System.Net
Imports eTimeTrackLiteLibrary
Imports Xunit

''' <summary>eTimeTrackLite's online downloader of controller logs and its SMS settings, seen through their handlers.</summary>
<Collection("Database")>
Public Class ControllerDownloaderStopAndTestSmsTests

    <Fact>
    Public Sub DownloaderListsALogWithoutEventAndStaysStoppedWhenStoppedOrClosedMidLoad()
        Using Db As New TestDatabase
            ' Builds the panel with AccessControlScreensTests' helper.
            Dim Panel As Integer = AccessControlScreensTests.AddPanel("Panel 1")
            ' Both logs share one time. The log with a NULL EventType must still be listed next to
            ' the one that has an event.
            DatabaseConnection.ExecuteNonQuery("INSERT INTO ControllerLogs (ControllerId, DoorNumber, UserId, EventType, LogDate, DownloadDate) VALUES (@p0,1,'7',NULL,@p1,@p1), (@p0,1,'8','Illegal access',@p1,@p1)", Panel, #1/5/2026 9:01:00 AM#)
            Dim Driver As New FormDriver
            Dim Form As New eTimeTrackLite.frmOnlineDownloader
            Driver.Run(Form, Sub() Form.Show())
            ' Checking the root node selects every controller under it.
            Form.tv_Controller.Nodes(0).Checked = True
            ' Stop is clicked while the first load pumps events, again while a tick reloads, and Exit while a load runs;
            ' the next Start runs the timer again.
            Form.BeginInvoke(Sub() Form.btn_StopAll.PerformClick())
            ' The queued Stop click runs only when the message loop is pumped, so it lands while
            ' Start is loading. The timer must then stay off.
            Driver.Click(Form, "btn_Start_Click")
            Assert.False(Form.Timer1.Enabled)
            ' A second Start with no queued Stop runs the timer again and lists both logs.
            Driver.Click(Form, "btn_Start_Click")
            Assert.True(Form.Timer1.Enabled)
            Assert.Equal({"7", "8"}, Form.dg_OnlineDownloader.Rows.Cast(Of DataGridViewRow).Select(Function(R) CStr(R.Cells("EmployeeCode").Value)))
            Form.BeginInvoke(Sub() Form.btn_StopAll.PerformClick())
            ' Stop is queued again before a tick's reload, and the timer must again end up
            ' disabled.
            Driver.Click(Form, "Timer1_Tick")
            Assert.False(Form.Timer1.Enabled)
            Form.BeginInvoke(Sub() Form.btn_Exit.PerformClick())
            ' Exit is queued before Start. The form must be disposed once the load that was
            ' running returns.
            Driver.Click(Form, "btn_Start_Click")
            Assert.True(Form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub TestSmsGoesOutUnderTheGatewaysNumberAndTextNames()
        Using Db As New TestDatabase
            Dim Port As Integer = FreePort()
            Dim Gateway As New HttpListener
            Gateway.Prefixes.Add("http://127.0.0.1:" & Port & "/")
            Gateway.Start()
            Dim Asked As New List(Of String)
            ' The background thread answers exactly one request, records its raw URL, and closes
            ' the response. The list is read only after Join.
            Dim Server As New Threading.Thread(Sub()
                                                   Dim Context As HttpListenerContext = Gateway.GetContext()
                                                   Asked.Add(Context.Request.RawUrl)
                                                   Context.Response.Close()
                                               End Sub)
            Server.Start()
            Dim Driver As New FormDriver
            Dim Form As New eTimeTrackLite.frmSMSSettings
            Driver.Run(Form, Sub() Form.Show())
            ' The configured URL already has to and msgtxt parameters with values of its own.
            Form.txt_URLName.Text = "http://127.0.0.1:" & Port & "/send?to=111&token=abc&msgtxt=hi"
            Form.txt_SMSTextFormat.Text = "<<<EmployeeCode>>>"
            Form.txt_SMSMobNo.Text = "98765"
            Driver.Click(Form, "btn_testSMS_Click")
            ' Join waits at most 5 seconds for the request. If none arrives, Asked.Single() below
            ' fails.
            Server.Join(5000)
            Gateway.Stop()
            Assert.Equal("Sms sent.", Form.lbl_error.Text)
            ' The configured to and msgtxt parameters come back renamed with an "old" suffix. The
            ' test number and text are appended under the original names, with TESTID in place of
            ' the employee code placeholder.
            Assert.Equal("/send?toold=111&token=abc&msgtxtold=hi&to=98765&msgtxt=TESTID", Asked.Single())
            Form.Close()
        End Using
    End Sub
End Class
