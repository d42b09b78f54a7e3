' Shows access-controller logs in a grid as a live view that reloads on a timer until the user
' stops it. On load, a tree is built with a single "Controllers" root and one child per
' controller. Start reads which controllers are checked and fills the grid from
' ControllerManagement.GetControllerLogs, then hands repeated reloads to Timer1. StopFlag is
' shared by the Stop and Exit handlers and by the loading loops. Those loops call
' Application.DoEvents, so a Stop click can be handled and end a load part-way. CheckedCount, set
' by Start, decides whether each load fetches all logs at once or one controller at a time.
Imports System.Data.SqlClient
Imports eTimeTrackLiteLibrary.Data
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.General
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.DBase
Imports System.Text

Public Class frmOnlineDownloader
    Dim objError As New ErrorObj
    ''' <summary>
    ''' Filled in PopulateDatagrid, then reduced in fillNodes to distinct controller columns, so
    ''' each controller gets one tree node however many rows it has here.
    ''' </summary>
    Dim objControllerAndDoorsDataview As New DataView
    Dim SelectedNode As String
    Dim SelectedParentNode As String
    Dim mCurrentId As Integer = 0
    Dim enc As System.Text.UTF8Encoding
    ''' <summary>
    ''' Receives one Controller object for every controller node fillNodes creates.
    ''' </summary>
    Dim ArrDevice As New ArrayList
    Dim LastDownloadedDate As String = ""
    Dim ArrSelectedDevices As New ArrayList
    Dim RowNumber As Integer = 0
    Public ds1 As DataSet
    ''' <summary>
    ''' Non-zero only when the root node was checked at Start; both Start and Timer1_Tick then load
    ''' every log in a single query instead of going controller by controller.
    ''' </summary>
    Dim CheckedCount As Integer = 0
    ''' <summary>
    ''' Set by Stop and Exit and checked by Start, by the row loop in PopulateDeviceLogsGrid and by
    ''' Timer1_Tick, so a stop takes effect during a load and prevents the timer from being
    ''' re-enabled.
    ''' </summary>
    Public StopFlag As Boolean
#Region "Form Events"
    Private Sub frmOnlineDownloader_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Builds the controller tree rather than the grid; the grid columns are defined on the
        ' form, so auto-generation is turned off.
        PopulateDatagrid(tv_Controller.Nodes)
        tv_Controller.Select()
        dg_OnlineDownloader.AutoGenerateColumns = False
    End Sub

    ''' <summary>
    ''' Validates the selection, locks the tree, does a first load at once and then leaves reloading
    ''' to the timer.
    ''' </summary>
    Private Sub btn_Start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Start.Click
        dg_OnlineDownloader.Rows.Clear()
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim TotalColumn As Integer = 0
        StopFlag = False
        CheckedCount = 0
        ' Counts the selected controllers. A checked root counts all of its children; otherwise
        ' each checked child adds one. For example, with three controllers and two of them
        ' checked, TotalColumn is 2 and CheckedCount stays 0.
        If tv_Controller.Nodes.Count > 0 Then
            While i < tv_Controller.Nodes.Count
                ' Assigns rather than adds, which is enough because the tree has only the one root
                ' node.
                If tv_Controller.Nodes(i).Checked = True Then
                    TotalColumn = tv_Controller.Nodes(i).Nodes.Count
                    CheckedCount = tv_Controller.Nodes(i).Nodes.Count
                Else
                    j = 0
                    While j < tv_Controller.Nodes(i).Nodes.Count
                        If tv_Controller.Nodes(i).Nodes(j).Checked = True Then
                            TotalColumn = TotalColumn + 1
                        End If
                        j = j + 1
                    End While
                End If
                i = i + 1
            End While
        End If

        ' Also triggers when the root is checked but has no children, because the count is then 0.
        If TotalColumn = 0 Then
            MessageBox.Show("Please Select atleast Single Device to start", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The tree stays disabled while the timer runs, so the check states Timer1_Tick reads
        ' again stay the same as at Start.
        tv_Controller.Enabled = False
        btn_Start.Enabled = False
        btn_StopAll.Enabled = True
        i = 0
        j = 0
        If StopFlag = False Then
            ' A ControllerId of 0 makes PopulateDeviceLogsGrid fetch every log, not just one
            ' controller's.
            If CheckedCount > 0 Then
                PopulateDeviceLogsGrid(0)
            Else
                While i < tv_Controller.Nodes.Count
                    While j < tv_Controller.Nodes(i).Nodes.Count
                        If tv_Controller.Nodes(i).Nodes(j).Checked = True Then
                            ' Lets pending UI events, such as a Stop click, run between
                            ' controllers; a stop then ends the remaining loads.
                            Application.DoEvents()
                            PopulateDeviceLogsGrid(tv_Controller.Nodes(i).Nodes(j).Tag)
                            Application.DoEvents()
                        End If
                        j += 1
                    End While
                    i += 1
                End While
            End If

        End If
        If StopFlag = False Then
            ' Skipped when a stop arrived during the first load, so no reloads are scheduled.
            Timer1.Start()
        End If

    End Sub
    ''' <summary>
    ''' Appends rows to the grid for one controller, or for all controllers when ControllerId is 0.
    ''' Callers clear the grid first, so rows from several calls within one load collect together.
    ''' </summary>
    Private Sub PopulateDeviceLogsGrid(ByVal ControllerId As Integer)
        Dim dataview As New DataView
        Dim filter As String = " "
        ' 0 selects every log row (ControllerLogId>0). Any other value filters on that controller,
        ' e.g. 5 gives "Controllers.ControllerId=5".
        If ControllerId = 0 Then
            filter = " ControllerLogs.ControllerLogId>0"
        Else
            filter = "  Controllers.ControllerId=" & ControllerId
        End If
        Dim sort As String = ""
        ControllerManagement.GetControllerLogs(dataview, sort, filter, objError)
        Dim i As Integer = 0
        If dataview.Count > 0 Then
            While i < dataview.Count
                ' Checked before each row, so a stop leaves a partly filled grid rather than
                ' waiting for the query's full result.
                If StopFlag = True Then
                    Exit Sub
                End If
                Dim row As Integer = dg_OnlineDownloader.Rows.Add()
                ' Takes the grid's row count right after the add, so serial numbers keep counting
                ' across controllers in one load and restart after each clear.
                dg_OnlineDownloader.Rows(row).Cells("SlNo").Value = dg_OnlineDownloader.Rows.Count
                dg_OnlineDownloader.Rows(row).Cells("LogDateTime").Value = CDate(dataview(i)("LogDate")).ToString("dd MMM yyyy HH:mm:ss")
                ' A null UserId shows as "0"; null InOutState, EventType and VerifyType show as
                ' empty text.
                dg_OnlineDownloader.Rows(row).Cells("EmployeeCode").Value = IIf(IsDBNull(dataview(i)("UserId")), "0", dataview(i)("UserId"))

                dg_OnlineDownloader.Rows(row).Cells("InOutState").Value = IIf(IsDBNull(dataview(i)("InOutState")), "", dataview(i)("InOutState"))
                dg_OnlineDownloader.Rows(row).Cells("DeviceName").Value = dataview(i)("ControllerName")
                dg_OnlineDownloader.Rows(row).Cells("DownloadDate").Value = CDate(dataview(i)("DownloadDate")).ToString("dd MMM yyyy HH:mm:ss")
                dg_OnlineDownloader.Rows(row).Cells("Eventdescription").Value = IIf(IsDBNull(dataview(i)("EventType")), "", dataview(i)("EventType"))
                ' An event text with no colour mapping gets neither branch below and keeps the
                ' grid's default colour.
                Dim Str As String = GetEventTypeStatusColour(IIf(IsDBNull(dataview(i)("EventType")), "", dataview(i)("EventType")))

                If Str = "Orange" Then
                    dg_OnlineDownloader.Rows(row).Cells("Eventdescription").Style.ForeColor = Color.Orange
                ElseIf Str = "Green" Then
                    dg_OnlineDownloader.Rows(row).Cells("Eventdescription").Style.ForeColor = Color.Green
                End If

                dg_OnlineDownloader.Rows(row).Cells("VerifyType").Value = IIf(IsDBNull(dataview(i)("VerifyType")), "", dataview(i)("VerifyType"))
                ' Moving the current cell to the last row scrolls the grid so the newest row stays
                ' visible as rows arrive.
                dg_OnlineDownloader.CurrentCell = dg_OnlineDownloader.Rows(dg_OnlineDownloader.Rows.Count - 1).Cells(0)
                Application.DoEvents()
                i += 1
            End While
        End If


    End Sub
    ''' <summary>
    ''' Setting StopFlag lets a load that is still in progress end at its next row check. The
    ''' buttons are then reset so Start can be used again with a new selection.
    ''' </summary>
    Private Sub btn_StopAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_StopAll.Click
        Timer1.Stop()
        StopFlag = True
        btn_Start.Enabled = False
        btn_StopAll.Enabled = False
        btn_StopAll.Text = "Stoping.."
        StopDownLoading()
        btn_StopAll.Text = "Stop"
        btn_Start.Enabled = True
        btn_StopAll.Enabled = False
        tv_Controller.Enabled = True
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Stops the timer and signals any running load to end before the form is disposed and closed.
    ''' </summary>
    Private Sub btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Exit.Click
        Timer1.Stop()
        StopFlag = True
        StopDownLoading()
        Dispose()
        Close()
    End Sub
    ''' <summary>
    ''' Keeps parent and child check states consistent whenever a node is clicked.
    ''' </summary>
    Private Sub tv_Controller_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tv_Controller.NodeMouseClick
        CheckUncheckMouseClick(e.Node)
    End Sub
#End Region
#Region "Private Function"
    ''' <summary>
    ''' Rebuilds the tree from scratch. A fresh ErrorObj is used so an old message cannot block
    ''' filling the nodes.
    ''' </summary>
    Private Sub PopulateDatagrid(ByVal Nodes As TreeNodeCollection)
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj()
        tv_Controller.Nodes.Clear()
        tv_Controller.Nodes.Add("Controllers")
        ' Tag "0" on the root matches the ControllerId value that PopulateDeviceLogsGrid treats as
        ' "all controllers".
        tv_Controller.Nodes(0).Tag = "0"
        tv_Controller.Nodes(0).Name = "Controllers"
        ControllerManagement.GetControllerDoorsByControllerId(objControllerAndDoorsDataview, objError)
        ' If the controller query reports an error, only the empty root node is left.
        If objError.Message = "" Then
            fillNodes(Nodes)
        End If

        Dim colNames As String()
        Dim objDataViewControllerCount As New DataView
        colNames = New String() {"ControllerId", "ControllerName", "IpAddress", "PortNumber"}
        objDataViewControllerCount = objControllerAndDoorsDataview.Table.DefaultView.ToTable(True, colNames).DefaultView
    End Sub
    ''' <summary>
    ''' Adds one child under the root for each distinct controller and records a matching Controller
    ''' object in ArrDevice. The Nodes argument is not used; nodes always go under
    ''' tv_Controller.Nodes(0).
    ''' </summary>
    Private Sub fillNodes(ByRef Nodes As TreeNodeCollection)
        Dim ColNames As String()
        Dim i As Integer
        Dim TrnParentNode As New TreeNode
        Dim TrnDoorNode As New TreeNode
        Dim TrnAllDoorNode As New TreeNode
        i = 0
        Dim objController As Controller
        Dim objdataview As DataView
        Dim filter As String = ""
        objdataview = New DataView
        ColNames = New String() {"ControllerId", "ControllerName", "IpAddress", "PortNumber"}
        ' ToTable with distinct = True keeps one row per unique combination of the four columns,
        ' removing the repeats in the controller-and-doors view.
        objdataview = objControllerAndDoorsDataview.Table.DefaultView.ToTable(True, ColNames).DefaultView
        objController = New Controller
        While i < objdataview.Count
            TrnParentNode = New TreeNode
            ' The Tag holds the ControllerId as text; Start passes it to PopulateDeviceLogsGrid,
            ' which converts it to an Integer.
            TrnParentNode.Tag = CStr(objdataview(i)("ControllerId"))
            TrnParentNode.Text = objdataview(i)("ControllerName")
            TrnParentNode.ToolTipText = objdataview(i)("ControllerName")
            TrnParentNode.Name = objdataview(i)("ControllerName")
            TrnParentNode.ImageIndex = 0
            TrnParentNode.SelectedImageIndex = 0
            tv_Controller.Nodes(0).Nodes.Add(TrnParentNode)
            objController = New Controller()
            objController.ControllerId = CInt(CStr(objdataview(i)("ControllerId")))
            objController.ControllerName = objdataview(i)("ControllerName")
            objController.IPAddress = objdataview(i)("IPAddress")
            objController.IPPortNo = objdataview(i)("PortNumber")
            ArrDevice.Add(objController)
            objController = Nothing
            ' Preselects the controller whose id matches Main.LastAddedId.
            If TrnParentNode.Tag = CStr(Main.LastAddedId) Then
                tv_Controller.SelectedNode = TrnParentNode
            End If

            tv_Controller.ExpandAll()
            i += 1
        End While
    End Sub
    ''' <summary>
    ''' Maps an event description to "Green" or "Orange" for the grid's text colour, and returns
    ''' Nothing for any text not listed.
    ''' </summary>
    Private Function GetEventTypeStatusColour(ByVal strval As String) As String

        ' Matches the whole string exactly, so the trailing spaces in some of the entries below
        ' must also be present in the stored EventType for them to match.
        If strval = "Normal Punch Open" Then
            Return "Green"
        ElseIf strval = "Punch in the normal-open time segment " Then
            Return "Green"
        ElseIf strval = "First-card normal open by punch" Then
            Return "Green"
        ElseIf strval = "Multi-card opening" Then
            Return "Green"
        ElseIf strval = "Open the door by the emergency password " Then
            Return "Green"
        ElseIf strval = "Open the door in the normal-open time segment " Then
            Return "Green"
        ElseIf strval = "Linkage Event Triggered" Then
            Return "Green"
        ElseIf strval = "Remote control event for communication (open/close the door and output the extensions remotely)" Then
            Return "Green"
        ElseIf strval = "Too Short Punch Interval" Then
            Return "Orange"
        ElseIf strval = "Punch during Invalid Time Zone" Then
            Return "Orange"
        ElseIf strval = "Illegal time zone" Then
            Return "Orange"
        ElseIf strval = "Illegal access" Then
            Return "Orange"
        ElseIf strval = "Anti-passback" Then
            Return "Orange"
        ElseIf strval = "Fail to interlock" Then
            Return "Orange"
        ElseIf strval = "Authenticate by multiple cards" Then
            Return "Green"
        ElseIf strval = "Unregistered Card" Then
            Return "Orange"
        ElseIf strval = "The opening state times out" Then
            Return "Orange"
        ElseIf strval = "The card has expired" Then
            Return "Orange"
        ElseIf strval = "Open the door by the duress password" Then
            Return "Orange"
        ElseIf strval = "Open the door accidentally" Then
            Return "Orange"
        ElseIf strval = "The door has been opened" Then
            Return "Orange"
        ElseIf strval = "The door has been closed" Then
            Return "Orange"
        ElseIf strval = "Open the door by a button upon leaving" Then
            Return "Orange"
        ElseIf strval = "The auxiliary input point is off" Then
            Return "Orange"
        ElseIf strval = "The auxiliary input point is short-circuited " Then
            Return "Orange"
        End If
    End Function
    ''' <summary>
    ''' Empties the selected-device list; any exception from doing so is ignored.
    ''' </summary>
    Private Sub StopDownLoading()
        Try
            ArrSelectedDevices.Clear()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Pushes the clicked node's check state down to its children and grandchildren. It then checks
    ''' the parent, and the grandparent, only when all of that level's children are checked.
    ''' </summary>
    Private Sub CheckUncheckMouseClick(ByVal e As System.Windows.Forms.TreeNode)
        Dim node As TreeNode
        Dim states As Boolean
        ' Two levels deep are enough for this tree: a click on the root reaches the controllers
        ' and any nodes under them.
        For Each node In e.Nodes
            node.Checked = e.Checked
            Dim cNode As TreeNode
            For Each cNode In node.Nodes
                cNode.Checked = e.Checked
            Next
        Next
        states = True
        ' Example: with three controllers, checking two leaves the root unchecked; checking the
        ' third checks the root, and Start then takes the all-logs path.
        If Not e.Parent Is Nothing Then
            Dim pNode As TreeNode
            For Each pNode In e.Parent.Nodes
                If Not pNode.Checked Then
                    states = False
                    Exit For
                End If
            Next
            e.Parent.Checked = states
            ' Starts as checked and is cleared as soon as any child is found unchecked.
            If Not e.Parent.Parent Is Nothing Then
                e.Parent.Parent.Checked = True
                Dim gpNode As TreeNode
                For Each gpNode In e.Parent.Parent.Nodes
                    If Not gpNode.Checked Then
                        e.Parent.Parent.Checked = False
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim i As Integer = 0
        Dim j As Integer = 0
        i = 0
        j = 0
        ' The timer is off while the grid reloads, because the DoEvents calls inside the load
        ' would otherwise let further ticks start a second reload. It is switched back on at the
        ' end unless downloading was stopped, so the next reload comes one minute after this one
        ' finishes.
        Timer1.Enabled = False
        ' Each tick rebuilds the grid completely instead of adding to it, using the same selection
        ' logic as Start.
        dg_OnlineDownloader.Rows.Clear()
        If StopFlag = False Then
            ' CheckedCount still holds the value Start computed, so each reload uses the same
            ' choice between all logs and per-controller loads.
            If CheckedCount > 0 Then
                PopulateDeviceLogsGrid(0)
            Else
                While i < tv_Controller.Nodes.Count
                    While j < tv_Controller.Nodes(i).Nodes.Count
                        If tv_Controller.Nodes(i).Nodes(j).Checked = True Then
                            Application.DoEvents()
                            PopulateDeviceLogsGrid(tv_Controller.Nodes(i).Nodes(j).Tag)
                            Application.DoEvents()
                        End If
                        j += 1
                    End While
                    i += 1
                End While
            End If

        End If
        If StopFlag = False Then
            Timer1.Enabled = True
        End If
    End Sub
#End Region
End Class
