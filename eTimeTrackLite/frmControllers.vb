' Manages a tree of access controllers and their doors, letting the user add, edit or delete them
' through detail dialogs. PopulateDatagrid rebuilds the tree: it puts a root node with tag "0",
' loads one flat row set of controller and door rows into a shared DataView, then lets fillNodes
' build a node for each distinct controller with its doors under it. The add, edit and delete
' handlers read ids from node tags and call PopulateDatagrid again once data has changed.
' AfterSelect enables the buttons according to which kind of node is selected.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data

Public Class frmControllers

    ''' <summary>
    ''' Replaced with a fresh instance before each library call, so a non-empty Message reflects
    ''' only the call that just ran.
    ''' </summary>
    Private objError As New Common.ErrorObj
    ''' <summary>
    ''' Filled by PopulateDatagrid and then read by fillNodes; it holds one row per controller and
    ''' door pair.
    ''' </summary>
    Private objControllerAndDoorsDataview As New DataView
    Private SelectedNode As String
    Private SelectedParentNode As String

    Private mCurrentId As Integer = 0

    Private Sub frmControllers_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        PopulateDatagrid(Treevw_Controller.Nodes)
        ' Gives the tree focus so the selection set in fillNodes is shown.
        Treevw_Controller.Select()
    End Sub

    Private Sub btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        Dim objController As Master.Controller
        Dim objControllerDialog As New frmControllerDetails

        objController = New Master.Controller
        ' An id of 0 tells the details dialog that this is a new controller.
        objController.ControllerId = 0
        objControllerDialog.objController = objController
        objControllerDialog.ShowDialog()
        ' The tree is rebuilt only when the dialog reports a change, which avoids a needless
        ' reload after a cancel.
        If objControllerDialog.IsDirty = True Then
            PopulateDatagrid(Treevw_Controller.Nodes)
            Treevw_Controller.Select()
        End If
    End Sub

    Private Sub btn_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Edit.Click
        If Treevw_Controller.SelectedNode.Name = "Door" Then
            Dim frm As New frmDoorDetails
            ' The Tag of a door node holds its ControllerDoorId, and its parent's Tag holds the
            ' ControllerId.
            frm.ControllerDoorId = CInt(Treevw_Controller.SelectedNode.Tag)
            frm.DoorName = Treevw_Controller.SelectedNode.Text
            ' fillNodes sets a controller node's Name to the controller name, so Parent.Name gives
            ' the name to show.
            frm.ControllerName = Treevw_Controller.SelectedNode.Parent.Name
            frm.ControllerId = CInt(Treevw_Controller.SelectedNode.Parent.Tag)
            frm.ShowDialog()
        Else
            Dim objControllerDialog As New frmControllerDetails
            Dim objController As Master.Controller
            objController = New Master.Controller

            ' The root node's Tag is "0", so this catches the case where the root is selected
            ' rather than a controller.
            If CInt(Treevw_Controller.SelectedNode.Tag) = 0 Then
                MessageBox.Show("Please select a controller before edit.")
                Exit Sub
            Else
                objController.ControllerId = CInt(Treevw_Controller.SelectedNode.Tag)
                objControllerDialog.btn_save.Text = "Save"
                objControllerDialog.objController = objController
                Dim index As Integer = 0
                Dim DoorIds As New ArrayList
                ' Collects the ControllerDoorId of every child door so the dialog can work with
                ' the doors already on this controller.
                If Treevw_Controller.SelectedNode.Nodes.Count > 0 Then
                    While index < Treevw_Controller.SelectedNode.Nodes.Count
                        DoorIds.Add(Treevw_Controller.SelectedNode.Nodes(index).Tag)
                        index += 1
                    End While
                End If
                objControllerDialog.DoorIdList = DoorIds

                objControllerDialog.ShowDialog()
                If objControllerDialog.IsDirty = True Then
                    PopulateDatagrid(Treevw_Controller.Nodes)
                    Treevw_Controller.Select()
                End If
            End If
        End If
        Treevw_Controller.Select()
    End Sub

    Private Sub btn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        objError = New Common.ErrorObj
        ' As in edit, a tag of 0 means the root node and not a controller.
        If CInt(Treevw_Controller.SelectedNode.Tag) = 0 Then
            MessageBox.Show("Please select a controller before delete.")
            Exit Sub
        End If

        If MessageBox.Show("Are you sure you want to delete?", "Delete Controller", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim Id As Integer = CInt(Treevw_Controller.SelectedNode.Tag)
            Dim DoorIds As New ArrayList
            Dim index As Integer = 0
            ' The door ids go along with the controller so the delete can cover its doors as well.
            If Treevw_Controller.SelectedNode.Nodes.Count > 0 Then
                While index < Treevw_Controller.SelectedNode.Nodes.Count
                    DoorIds.Add(Treevw_Controller.SelectedNode.Nodes(index).Tag)
                    index += 1
                End While
            End If
            Dim objController As New Master.Controller
            objController.ControllerId = Id
            objController.DoorIdList = DoorIds

            Manage.ControllerManagement.DeleteController(objController, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Controller Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                PopulateDatagrid(Treevw_Controller.Nodes)
                Treevw_Controller.Select()
            End If

            ' A fresh error object stops the message from the controller delete from being read as
            ' a failure of the command cleanup.
            objError = New Common.ErrorObj

            Manage.ControllerCommandManagement.DeleteControllerCommandByContrlllerId(objController.ControllerId, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Treevw_Controller.Select()
        End If

    End Sub

    Private Sub Treevw_Controller_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles Treevw_Controller.AfterSelect
        ' Door nodes allow only edit. The root allows only add. Any other node is a controller and
        ' allows all three.
        If Treevw_Controller.SelectedNode.Name = "Door" Then
            btn_Add.Enabled = False
            btn_Delete.Enabled = False
            btn_Edit.Enabled = True

            Exit Sub
        End If
        If Treevw_Controller.SelectedNode.Name = "Controllers" Then
            btn_Add.Enabled = True
            btn_Edit.Enabled = False
            btn_Delete.Enabled = False
            Exit Sub
        End If

        btn_Add.Enabled = True
        btn_Edit.Enabled = True
        btn_Delete.Enabled = True
    End Sub

    Sub PopulateDatagrid(ByVal Nodes As TreeNodeCollection)
        objError = New Common.ErrorObj
        ' The whole tree is cleared and rebuilt each time, so node objects from earlier loads do
        ' not survive a refresh.
        Treevw_Controller.Nodes.Clear()
        Treevw_Controller.Nodes.Add("Controllers")
        ' The root's tag of "0" is the value the edit and delete handlers check against.
        Treevw_Controller.Nodes(0).Tag = "0"
        Treevw_Controller.Nodes(0).Name = "Controllers"
        Manage.ControllerManagement.GetControllerDoorsByControllerId(objControllerAndDoorsDataview, objError)
        If objError.Message = "" Then
            ' fillNodes adds its nodes under Treevw_Controller.Nodes(0) rather than using the
            ' collection passed in.
            fillNodes(Nodes)
        End If
        Dim fields() As String
        Dim dv As New DataView
        ReDim fields(1)
        fields(0) = "ControllerId"
        fields(1) = "ControllerName"
        ' ToTable with distinct set to True keeps one row per controller. For example, rows
        ' (1,A,Door1), (1,A,Door2) and (2,B,Door3) give a count of 2.
        dv = objControllerAndDoorsDataview.Table.DefaultView.ToTable(True, fields).DefaultView
        lbl_TotalRecords.Text = "Total Records :  " & dv.Count
    End Sub

    Private Sub fillNodes(ByRef Nodes As TreeNodeCollection)
        Dim fields() As String
        Dim i As Integer = 0
        Dim dv As New DataView
        Dim objControllerNode As New TreeNode
        Dim objDoorNode As New TreeNode
        Dim objControllerNameNode As New TreeNode
        Dim objControllerId As Integer
        Dim objControllerName As String = ""

        ReDim fields(1)
        fields(0) = "ControllerId"
        fields(1) = "ControllerName"
        ' This uses the same distinct projection as PopulateDatagrid, so each controller gets
        ' exactly one node.
        dv = objControllerAndDoorsDataview.Table.DefaultView.ToTable(True, fields).DefaultView
        While i < dv.Count
            objControllerNode = New TreeNode
            objDoorNode = New TreeNode

            objControllerNode.Text = CStr(dv(i)("ControllerName"))
            objControllerNode.ToolTipText = CStr(dv(i)("ControllerName"))
            ' The Tag holds the id as a string, and the edit and delete handlers read it back with
            ' CInt.
            objControllerNode.Tag = CStr(dv(i)("ControllerId"))
            objControllerId = CInt(dv(i)("ControllerId"))
            objControllerNode.Name = CStr(dv(i)("ControllerName"))
            objControllerNode.ImageIndex = 0
            objControllerNode.SelectedImageIndex = 0
            objControllerName = CStr(dv(i)("ControllerName"))
            Treevw_Controller.Nodes(0).Nodes.Add(objControllerNode)

            Dim j As Integer = 0
            ' The full row set is scanned once for each controller. With the three example rows,
            ' controller 1 picks up Door1 and Door2, and controller 2 picks up Door3.
            While j < objControllerAndDoorsDataview.Count
                If objControllerAndDoorsDataview(j)("Controllerid") = objControllerId Then
                    objDoorNode = New TreeNode
                    objDoorNode.Text = CStr(objControllerAndDoorsDataview(j)("DoorName"))
                    objDoorNode.Tag = objControllerAndDoorsDataview(j)("ControllerDoorId")
                    ' The fixed name "Door" is how AfterSelect and the edit handler tell door
                    ' nodes apart from controller nodes.
                    objDoorNode.Name = "Door"
                    objDoorNode.ImageIndex = 1
                    objDoorNode.SelectedImageIndex = 1
                    ' Door nodes are added directly under the controller node built above, so
                    ' controllers that share a name each keep their own doors.
                    objControllerNode.Nodes.Add(objDoorNode)
                End If

                j += 1
            End While

            ' Both sides are compared as strings, so the node with the matching id becomes the
            ' selected node.
            If objControllerNode.Tag = CStr(Main.LastAddedId) Then
                Treevw_Controller.SelectedNode = objControllerNode
            End If

            Treevw_Controller.ExpandAll()

            i += 1
        End While

        ' A count of 1 means only the root is present, so there is no controller to edit or
        ' delete.
        If Treevw_Controller.GetNodeCount(True) = 1 Then
            btn_Edit.Enabled = False
            btn_Delete.Enabled = False
        Else
            btn_Edit.Enabled = True
            btn_Delete.Enabled = True
        End If

    End Sub
End Class
