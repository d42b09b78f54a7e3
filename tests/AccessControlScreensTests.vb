Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Imports Xunit

''' <summary>eTimeTrackLite's access control screens: building locations, their lookup, controllers with their doors and
''' the online downloader, each opened from its own handler.</summary>
<Collection("Database")>
Public Class AccessControlScreensTests

    ''' <summary>
    ''' Inserts one building location through the management layer and returns the id it was given.
    ''' ParentId 0 makes it a top-level entry, and any id returned here can be passed back in as the
    ''' parent of the next one.
    ''' </summary>
    Private Shared Function AddLocation(ByVal Name As String, ByVal Type As String, ByVal ParentId As Integer) As Integer
        Dim Location As New BuildingLocation With {.BuildingLocationName = Name, .BuildingLocationType = Type, .ParentBuildingLocationId = ParentId}
        Dim ErrObj As New ErrorObj
        BuildingLocationManagement.AddBuildingLocation(Location, ErrObj)
        ' AddBuildingLocation reports failure through ErrObj rather than by throwing, so this
        ' empty message is the only check that the row was saved before its id is used as a
        ' parent.
        Assert.Equal("", ErrObj.Message)
        Return Location.BuildingLocationId
    End Function

    ''' <summary>
    ''' Adds a two-door panel reached over TCP/IP, so the controller screens have doors to list.
    ''' InterLock is passed through unchanged. It is Friend because
    ''' ControllerDownloaderStopAndTestSmsTests builds its panel with it too.
    ''' </summary>
    Friend Shared Function AddPanel(ByVal Name As String, Optional ByVal InterLock As Integer = 0) As Integer
        Dim Panel As New Controller With {.ControllerName = Name, .Type = "2 Door Panel", .DoorCount = 2, .IsTCTIP = True, .IPAddress = "127.0.0.1", .IPPortNo = "4370", .InterLock = InterLock}
        Dim ErrObj As New ErrorObj
        ControllerManagement.AddController(Panel, ErrObj)
        Assert.Equal("", ErrObj.Message)
        Return Panel.ControllerId
    End Function

    ''' <summary>Opens the screen of the main window's handler; the driver closes it once it has shown.</summary>
    Private Shared Function Open(ByVal Driver As FormDriver, ByVal Handler As String) As Form
        ' A fresh main window is built for each call and the named handler is invoked on it. The
        ' screen it opens is read from Forms(0), which holds only while the driver has recorded no
        ' earlier form.
        Driver.Click(New eTimeTrackLite.frmMain, Handler)
        Return Driver.Forms(0)
    End Function

    <Fact>
    Public Sub BuildingLocationsShowTheZoneWithItsBuildingAndFloor()
        Using Db As New TestDatabase
            ' The nested calls run inner-first. The zone is added with parent 0, its id becomes
            ' the building's parent, and the building's id becomes the floor's parent.
            AddLocation("Level 1", "Floor", AddLocation("Block B", "Building", AddLocation("Site A", "Zone", 0)))
            Dim Form As eTimeTrackLite.frmBuildingLocation = Open(New FormDriver, "ToolStripMenuItem14_Click")
            ' Nodes(0) is the "Building Locations" root. Each further Nodes(0) steps one level
            ' down, through zone and building, to the floor.
            Dim Floor As TreeNode = Form.treevw_BuildingLocation.Nodes(0).Nodes(0).Nodes(0).Nodes(0)
            ' FullPath joins the node texts with the tree's default backslash separator, so this
            ' one string proves the whole nesting order.
            Assert.Equal("Building Locations\Site A\Block B\Level 1", Floor.FullPath)
            Assert.Equal({0, 3, 4}, {Floor.Parent.Parent.ImageIndex, Floor.Parent.ImageIndex, Floor.ImageIndex})
            ' Three locations were added, so the label reads 3. The two spaces after the colon are
            ' part of the text the form builds.
            Assert.Equal("Total Records :  3", Form.lbl_TotalRecords.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ParentLookupHandsBackThePickedLocation()
        Using Db As New TestDatabase
            Dim Zone As Integer = AddLocation("Site A", "Zone", 0)
            Dim Building As Integer = AddLocation("Block B", "Building", Zone)
            Dim Driver As New FormDriver
            ' The parent button of the details screen opens the location lookup, which is the
            ' first form this new driver records.
            Driver.Click(New eTimeTrackLite.frmBuildingLocationDetails, "btn_ParentBuildingLocation_Click")
            Dim List As eTimeTrackLite.frmBuildingLocationList = Driver.Forms(0)
            ' The path goes root, then zone, then building, so the picked node is the building
            ' added with the zone as its parent.
            List.TV_BuildingAreaList.SelectedNode = List.TV_BuildingAreaList.Nodes(0).Nodes(0).Nodes(0)
            Driver.Click(List, "TV_BuildingAreaList_DoubleClick")
            ' mPassParentId receives the picked building's own id. ParentBuildingAreaId holds that
            ' building's parent, the zone.
            Assert.Equal({Building, Zone}, {List.mPassParentId, List.ParentBuildingAreaId})
            Assert.Equal("Block B", List.mPassParentName)
        End Using
    End Sub

    <Fact>
    Public Sub ControllerIsListedWithItsDoorsAndEdited()
        Using Db As New TestDatabase
            AddPanel("Panel 1")
            Dim Driver As New FormDriver
            Dim Form As eTimeTrackLite.frmControllers = Open(Driver, "ToolStripMenuItem15_Click")
            Dim Panel As TreeNode = Form.Treevw_Controller.Nodes(0).Nodes(0)
            ' One door node is listed under the panel for each of its DoorCount of 2, named by
            ' number.
            Assert.Equal({"Panel 1", "Door 1", "Door 2"}, {Panel.Text, Panel.Nodes(0).Text, Panel.Nodes(1).Text})
            Form.Treevw_Controller.SelectedNode = Panel
            ' With the panel node selected, Edit opens the controller details, the second form the
            ' driver records.
            Driver.Click(Form, "btn_Edit_Click")
            Dim Details As eTimeTrackLite.frmControllerDetails = Driver.Forms(1)
            Assert.Equal("Panel 1", Details.txt_ControllerName.Text)
            Details.txt_ControllerName.Text = "Panel East"
            Driver.Click(Details, "btn_save_Click")
            ' Panel still refers to the node captured before the save, and its second child is
            ' door 2. Edit on a door node opens the door details instead.
            Form.Treevw_Controller.SelectedNode = Panel.Nodes(1)
            Driver.Click(Form, "btn_Edit_Click")
            Dim Door As eTimeTrackLite.frmDoorDetails = Driver.Forms(3)
            Door.txt_DoorName.Text = "Exit"
            Door.drp_DoorSensorType.Text = "Normal Close"
            Driver.Click(Door, "btn_save_Click")
            ' Only messages starting with Success are compared, so other recorded messages do not
            ' affect the check. The order shows the controller was saved before the door.
            Assert.Equal({"Success|Controller Updated Successfully. ", "Success|Door Updated Successfully. "}, Driver.Shown.Where(Function(S) S.StartsWith("Success")).ToArray())
            Assert.Equal("Panel East", DatabaseConnection.ExecuteScalar("SELECT ControllerName FROM Controllers"))
            Assert.Equal("Exit", DatabaseConnection.ExecuteScalar("SELECT DoorName FROM Doors WHERE DoorNumber=2"))
            ' Changing the sensor type also queues a command for the panel. Only the text up to
            ' the first comma is checked, so the rest of the command is not tested.
            Assert.StartsWith("option set Door2SensorType=2,", CStr(DatabaseConnection.ExecuteScalar("SELECT ControllerCommandContent FROM ControllerCommands WHERE ControllerCommandContent LIKE '%SensorType%'")))
        End Using
    End Sub

    <Fact>
    Public Sub OnlineDownloaderListsTheControllers()
        Using Db As New TestDatabase
            AddPanel("Panel 1")
            AddPanel("Panel 2")
            Dim Form As eTimeTrackLite.frmOnlineDownloader = Open(New FormDriver, "ToolStripMenuItem21_Click")
            Dim Root As TreeNode = Form.tv_Controller.Nodes(0)
            ' The downloader's tree has one root named Controllers, with one child per panel in
            ' the order the panels were added.
            Assert.Equal({"Controllers", "Panel 1", "Panel 2"}, {Root.Text, Root.Nodes(0).Text, Root.Nodes(1).Text})
        End Using
    End Sub
End Class
