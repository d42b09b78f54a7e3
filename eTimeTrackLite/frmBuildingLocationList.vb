' Shows building locations as a tree and lets the user pick one. On load, every location row is
' fetched into the shared DataView, and each row is nested recursively under the node whose tag
' equals the row's ParentId, starting from a root tagged "0". Double-clicking a node stores its
' id, its text and its parent's tag in public fields and then closes the form, so the caller reads
' those fields after the form closes.
Imports eTimeTrackLiteLibrary.Data.Common
Imports System.Windows.Forms

Imports eTimeTrackLiteLibrary.Manage
Public Class frmBuildingLocationList

    ''' <summary>
    ''' Nothing shown changes this from 0, so the root is always expanded after loading.
    ''' </summary>
    Dim mCurrentId As Integer = 0
    Public mPassParentId As Integer
    Public mPassParentName As String
    Public ParentBuildingAreaId As Integer
    Public objdataview As New DataView


    Private Sub frmBuildingAreaList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TV_BuildingAreaList.Nodes.Clear()
        TV_BuildingAreaList.Nodes.Add("Building Locations")
        TV_BuildingAreaList.Nodes(0).Tag = "0"
        ListDepartmentsInTreeView(TV_BuildingAreaList.Nodes)
    End Sub


    Private Sub TV_BuildingAreaList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TV_BuildingAreaList.DoubleClick
        ' Tags set here hold only the id, so Split returns it whole; the string is then converted
        ' implicitly to Integer.
        mPassParentId = CStr(TV_BuildingAreaList.SelectedNode.Tag).Split(","c)(0)
        mPassParentName = TV_BuildingAreaList.SelectedNode.Text
        ' The root has no parent, so choosing it leaves ParentBuildingAreaId at its previous
        ' value.
        If Not TV_BuildingAreaList.SelectedNode.Parent Is Nothing Then
            ParentBuildingAreaId = TV_BuildingAreaList.SelectedNode.Parent.Tag
        End If

        Me.Close()

    End Sub

    Private Sub ListDepartmentsInTreeView(ByVal Nodes As TreeNodeCollection)
        Dim objError As New ErrorObj
        BuildingLocationManagement.GetBuildingLocationDetails(objdataview, objError)
        ' An empty message means the fetch succeeded; otherwise only the root node remains.
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message)
        Else
            fillNodes(Nodes)
        End If
        If mCurrentId = 0 Then
            TV_BuildingAreaList.Nodes(0).Expand()
        End If
    End Sub


    Private Sub fillNodes(ByRef Nodes As TreeNodeCollection)
        Dim childNodes As TreeNode
        Dim Found As Boolean
        Dim ctr As Integer
        Dim objnode As New TreeNode
        ' Each row is attached under any node at this level whose tag matches its ParentId. For
        ' example, a row with Id 5 and ParentId 0 goes under the root, and the recursion then
        ' looks for rows whose ParentId is 5.
        For ctr = 0 To objdataview.Count - 1
            Found = True

            For Each objnode In Nodes
                childNodes = New TreeNode
                If objnode.Tag = CStr(objdataview(ctr)("ParentId")) Then

                    childNodes.Text = objdataview(ctr)("BuildingLocationName")
                    childNodes.Tag = CStr(objdataview(ctr)("BuildingLocationId"))
                    ' Maps Type to an icon, from Zone (0) through Room (5); any other type keeps
                    ' the default image.
                    If CStr(objdataview(ctr)("Type")) = "Zone" Then
                        childNodes.ImageIndex = 0
                        childNodes.SelectedImageIndex = 0
                    ElseIf CStr(objdataview(ctr)("Type")) = "Sector" Then
                        childNodes.ImageIndex = 1
                        childNodes.SelectedImageIndex = 1
                    ElseIf CStr(objdataview(ctr)("Type")) = "Area" Then
                        childNodes.ImageIndex = 2
                        childNodes.SelectedImageIndex = 2
                    ElseIf CStr(objdataview(ctr)("Type")) = "Building" Then
                        childNodes.ImageIndex = 3
                        childNodes.SelectedImageIndex = 3
                    ElseIf CStr(objdataview(ctr)("Type")) = "Floor" Then
                        childNodes.ImageIndex = 4
                        childNodes.SelectedImageIndex = 4
                    ElseIf CStr(objdataview(ctr)("Type")) = "Room" Then
                        childNodes.ImageIndex = 5
                        childNodes.SelectedImageIndex = 5

                    End If

                    ' Highlights the location last recorded in Main.LastAddedId.
                    If childNodes.Tag = CStr(Main.LastAddedId) Then
                        TV_BuildingAreaList.SelectedNode = childNodes

                    End If
                    objnode.Nodes.Add(childNodes)
                    objnode.Expand()



                    If childNodes.Tag = CStr(mCurrentId) Then childNodes.EnsureVisible()
                    ' Setting ParentId to -1 marks the row as placed, since no tag equals "-1", so
                    ' later scans never attach it again.
                    objdataview(ctr)("ParentId") = -1

                    fillNodes(objnode.Nodes)
                End If
            Next
        Next
    End Sub


End Class
