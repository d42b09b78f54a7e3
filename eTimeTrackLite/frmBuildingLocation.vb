''' <summary>
''' Shows building locations as a tree under a fixed root node whose Tag is "0", and lets the user
''' add, edit or delete them. Each node's Tag holds its location id as a string, and each button
''' handler reads the selected node's Tag. The add and edit handlers work through the details
''' dialog, and the delete handler calls the management library. After a change, the handler
''' rebuilds the whole tree through PopulateDatagrid, which fetches every row into objdataview and
''' passes it to the recursive fillNodes. An empty objError.Message is treated as success.
''' </summary>
Public Class frmBuildingLocation
    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    Dim objdataview As New DataView
    Dim mCurrentId As Integer = 0
    Private Sub frmBuildingLocation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateDatagrid(treevw_BuildingLocation.Nodes)
        treevw_BuildingLocation.Select()
    End Sub
    Private Sub btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        Dim dtl As New frmBuildingLocationDetails
        Dim Entity As New eTimeTrackLiteLibrary.Data.Master.BuildingLocation
        Entity.BuildingLocationId = 0
        ' The root's Tag compares equal to 0, so with the root selected no parent is set;
        ' otherwise the selected node becomes the parent.
        If treevw_BuildingLocation.SelectedNode.Tag <> 0 Then
            Entity.ParentBuildingLocationId = treevw_BuildingLocation.SelectedNode.Tag
            Entity.ParentBuildingLocationName = treevw_BuildingLocation.SelectedNode.Text
        End If
        dtl.objBuildingLocation = Entity
        dtl.ShowDialog()
        If dtl.IsDirty Then
            PopulateDatagrid(treevw_BuildingLocation.Nodes)
            treevw_BuildingLocation.Select()
        End If
        dtl.Dispose()
    End Sub
    Private Sub btn_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Edit.Click
        Dim dtl As New frmBuildingLocationDetails
        Dim Entity As New eTimeTrackLiteLibrary.Data.Master.BuildingLocation
        ' Editing the root is refused, so past this check the selected node always has a parent to
        ' read below.
        If treevw_BuildingLocation.SelectedNode.Tag = 0 Then
            MessageBox.Show("Please select a location before edit.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Entity.BuildingLocationId = treevw_BuildingLocation.SelectedNode.Tag
        Dim mParentVal As Integer = treevw_BuildingLocation.SelectedNode.Parent.Tag
        Dim mParentName As String = treevw_BuildingLocation.SelectedNode.Parent.Text
        ' The same details dialog serves editing, with its caption switched and the parent passed
        ' on the dialog rather than the entity.
        dtl.btn_save.Text = "Save"
        dtl.ParentBuildingLocationId = mParentVal
        dtl.ParentBuildingLocationName = mParentName
        dtl.objBuildingLocation = Entity
        dtl.ShowDialog()
        If dtl.IsDirty Then
            PopulateDatagrid(treevw_BuildingLocation.Nodes)
            treevw_BuildingLocation.Select()
        End If
        treevw_BuildingLocation.Select()
        dtl.Dispose()
    End Sub
    Private Sub btn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        If treevw_BuildingLocation.SelectedNode.Tag = 0 Then
            MessageBox.Show("Please select a location before delete.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If MessageBox.Show("Are you sure you want to delete?", "Delete Building Location", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' Leftover text in objError.Message means the delete failed, and the tree is then left
            ' unchanged.
            eTimeTrackLiteLibrary.Manage.BuildingLocationManagement.DeleteBuildingLocation((treevw_BuildingLocation.SelectedNode.Tag), objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Building Location Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                PopulateDatagrid(treevw_BuildingLocation.Nodes)
                treevw_BuildingLocation.Select()
            End If
        Else
            treevw_BuildingLocation.Select()
        End If
    End Sub
    Private Sub PopulateDatagrid(ByVal Nodes As TreeNodeCollection)
        ' Nodes is this same root collection, so it is emptied and the root re-added before
        ' fillNodes attaches rows whose ParentId is "0".
        treevw_BuildingLocation.Nodes.Clear()
        treevw_BuildingLocation.Nodes.Add("Building Locations")
        treevw_BuildingLocation.Nodes(0).Tag = "0"
        treevw_BuildingLocation.Nodes(0).Name = "Building Locations"
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        eTimeTrackLiteLibrary.Manage.BuildingLocationManagement.GetBuildingLocationDetails(objdataview, objError)
        If objError.Message = "" Then fillNodes(Nodes)

        ' The label is updated whether or not the fetch reported an error.
        lbl_TotalRecords.Text = "Total Records :  " & objdataview.Count
    End Sub
    Private Sub fillNodes(ByRef Nodes As TreeNodeCollection)
        Dim IsAvailable As Boolean
        Dim myTreeNode As New TreeNode
        ' Each call scans all rows and attaches any whose ParentId matches a node in the given
        ' collection, then recurses, so row order does not matter. For example, row A (id 5,
        ' parent 7) before row B (id 7, parent 0): A misses the root, B attaches under it, and the
        ' recursion attaches A under B.
        For i As Integer = 0 To objdataview.Count - 1
            IsAvailable = True
            For Each myTreeNode In Nodes
                Dim NewNode As New TreeNode

                If myTreeNode.Tag = CStr(objdataview(i)("ParentId")) Then
                    NewNode.Text = CStr(objdataview(i)("BuildingLocationName"))
                    NewNode.Tag = CStr(objdataview(i)("BuildingLocationId"))
                    ' Zone through Room map to image indexes 0 to 5; other types keep the default
                    ' image.
                    If CStr((objdataview(i)("Type"))) = "Zone" Then
                        NewNode.ImageIndex = 0
                        NewNode.SelectedImageIndex = 0
                    ElseIf CStr((objdataview(i)("Type"))) = "Sector" Then
                        NewNode.ImageIndex = 1
                        NewNode.SelectedImageIndex = 1
                    ElseIf CStr((objdataview(i)("Type"))) = "Area" Then
                        NewNode.ImageIndex = 2
                        NewNode.SelectedImageIndex = 2
                    ElseIf CStr((objdataview(i)("Type"))) = "Building" Then
                        NewNode.ImageIndex = 3
                        NewNode.SelectedImageIndex = 3
                    ElseIf CStr((objdataview(i)("Type"))) = "Floor" Then
                        NewNode.ImageIndex = 4
                        NewNode.SelectedImageIndex = 4
                    ElseIf CStr((objdataview(i)("Type"))) = "Room" Then
                        NewNode.ImageIndex = 5
                        NewNode.SelectedImageIndex = 5
                    End If
                    myTreeNode.Nodes.Add(NewNode)
                    ' Reselects the id recorded in Main, highlighting it after a rebuild.
                    If NewNode.Tag = CStr(Main.LastAddedId) Then treevw_BuildingLocation.SelectedNode = NewNode
                    myTreeNode.Expand()
                    If NewNode.Tag = CStr(mCurrentId) Then NewNode.EnsureVisible()
                    ' Setting ParentId to -1 consumes the row so later and recursive scans never
                    ' add it twice.
                    objdataview(i)("ParentId") = -1
                    fillNodes(myTreeNode.Nodes)
                End If

            Next
        Next
        ' With only the root left there is nothing to edit or delete; the outermost call's result
        ' is the one that remains.
        If treevw_BuildingLocation.GetNodeCount(True) = 1 Then
            btn_Edit.Enabled = False
            btn_Delete.Enabled = False
        Else
            btn_Edit.Enabled = True
            btn_Delete.Enabled = True
        End If
    End Sub
End Class
