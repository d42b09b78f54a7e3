Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Imports Xunit

''' <summary>eTimeTrackLite's access control: the online downloader lists the controllers' logs; editing a controller keeps its interlock.</summary>
<Collection("Database")>
Public Class ControllerLogsAndInterlockTests

    ''' <summary>A row as the controllers' own service writes it.</summary>
    Private Shared Sub AddLog(ByVal ControllerId As Integer, ByVal UserId As String, ByVal EventType As String)
        ' The row is on door 1, with In state and Card verification, and has fixed log and
        ' download times. Rows therefore differ only by controller, user and event, and the first
        ' test's expected grid texts rely on those fixed values.
        DatabaseConnection.ExecuteNonQuery("INSERT INTO ControllerLogs (ControllerId, DoorNumber, UserId, InOutState, EventType, VerifyType, LogDate, DownloadDate) VALUES (@p0,1,@p1,'In',@p2,'Card',@p3,@p4)",
                                           ControllerId, UserId, EventType, #1/5/2026 9:01:00 AM#, #1/5/2026 9:05:00 AM#)
    End Sub

    <Fact>
    Public Sub OnlineDownloaderListsTheTickedControllersLogs()
        Using Db As New TestDatabase
            ' Panel 1 gets user 7 and Panel 2 gets users 8 and 9. Ticking only the second panel
            ' should then list two rows, and ticking everything should list all three.
            AddLog(AccessControlScreensTests.AddPanel("Panel 1"), "7", "Normal Punch Open")
            Dim Second As Integer = AccessControlScreensTests.AddPanel("Panel 2")
            AddLog(Second, "8", "Illegal access")
            AddLog(Second, "9", "Normal Punch Open")
            Dim Driver As New FormDriver
            ' The driver collects forms opened by the handler, so the downloader opened from the
            ' main menu is its first entry.
            Driver.Click(New eTimeTrackLite.frmMain, "ToolStripMenuItem21_Click")
            Dim Form As eTimeTrackLite.frmOnlineDownloader = Driver.Forms(0)
            ' Nodes(0) is the tree's root and Nodes(1) under it is the second panel added, Panel
            ' 2. Only that controller is ticked for the first start.
            Form.tv_Controller.Nodes(0).Nodes(1).Checked = True
            Driver.Click(Form, "btn_Start_Click")
            Dim Grid As DataGridView = Form.dg_OnlineDownloader
            ' The expected texts fix the grid's date format as day, short month name, year and
            ' 24-hour time. They also show that the EmployeeCode column carries the log's UserId
            ' and DeviceName carries the controller's name.
            Assert.Equal({"8", "Panel 2", "Illegal access", "05 Jan 2026 09:01:00", "05 Jan 2026 09:05:00", "In", "Card"},
                         {"EmployeeCode", "DeviceName", "Eventdescription", "LogDateTime", "DownloadDate", "InOutState", "VerifyType"}.Select(Function(C) CStr(Grid.Rows(0).Cells(C).Value)))
            ' Users 8 and 9 both come from Panel 2, and user 7 on Panel 1 is left out.
            Assert.Equal(2, Grid.Rows.Count)
            ' The root is ticked, then the test starts again and fires one timer tick by hand, so
            ' the grid's contents come from those two calls.
            Form.tv_Controller.Nodes(0).Checked = True
            Driver.Click(Form, "btn_Start_Click")
            Driver.Click(Form, "Timer1_Tick")
            ' Stopped so that no tick runs after the one the test fired itself.
            Form.Timer1.Stop()
            ' All three users, in the order their logs were added.
            Assert.Equal({"7", "8", "9"}, Grid.Rows.Cast(Of DataGridViewRow).Select(Function(R) CStr(R.Cells("EmployeeCode").Value)))
        End Using
    End Sub

    <Fact>
    Public Sub EditedControllerKeepsItsInterlock()
        Using Db As New TestDatabase
            ' The test treats the second argument as turning the interlock on, since the details
            ' dialog below is expected to show it ticked.
            AccessControlScreensTests.AddPanel("Panel 1", 1)
            Dim Driver As New FormDriver
            Driver.Click(New eTimeTrackLite.frmMain, "ToolStripMenuItem15_Click")
            Dim Form As eTimeTrackLite.frmControllers = Driver.Forms(0)
            ' Edit works on the first panel under the root, which is selected here.
            Form.Treevw_Controller.SelectedNode = Form.Treevw_Controller.Nodes(0).Nodes(0)
            Driver.Click(Form, "btn_Edit_Click")
            ' The details dialog opened by Edit is the driver's second form, after the controllers
            ' list.
            Dim Details As eTimeTrackLite.frmControllerDetails = Driver.Forms(1)
            Assert.True(Details.chk_Door12InterLock.Checked)
            ' Only the name changes, so the interlock value stored on save comes from the form's
            ' own state.
            Details.txt_ControllerName.Text = "Panel East"
            Driver.Click(Details, "btn_save_Click")
            ' Compared as 1L because the stored value comes back as a Long, and a boxed Integer 1
            ' would not equal it.
            Assert.Equal(1L, DatabaseConnection.ExecuteScalar("SELECT InterLock FROM Controllers"))
            ' The save also queues exactly one command string, setting anti-passback off and then
            ' interlock on.
            Assert.Equal("option set AntiPassback=0;option set InterLock=1;", DatabaseConnection.ExecuteScalar("SELECT ControllerCommandContent FROM ControllerCommands"))
        End Using
    End Sub
End Class
