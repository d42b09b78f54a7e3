' Lists access groups in a grid and lets the user add, edit or delete them. Add and Edit pass an
' AccessGroup to the details dialog. Add passes Id 0, and Edit passes the selected row's Id. If
' the dialog reports IsDirty, the grid is reloaded and the row for Main.LastAddedId is reselected.
' Delete confirms first, deletes the group, then sends a controller delete command. The shared
' objError is reset before data calls, and an empty Message means success.
Imports eTimeTrackLiteLibrary.Data
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Utilities

Public Class frmAccessGroups
    Dim objError As New ErrorObj

    Dim ObjControllerCommand As New ControllerCommand


    Private Sub frmAccessGroups_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only designer-defined columns appear, so the grid must keep an "Id" column for Edit and
        ' Delete to read.
        Dg_AccessGroup.AutoGenerateColumns = False
        'Access the database 
        PopulateDatagrid()
    End Sub

    Private Sub btn_Add_Click(sender As System.Object, e As System.EventArgs) Handles btn_Add.Click
        Dim dlg As New frmAccessGroupDetails
        Dim ObjAccessGroup As New AccessGroup
        ObjAccessGroup.AccessGroupId = 0
        dlg.objAccessGroup = ObjAccessGroup
        dlg.ShowDialog()
        If dlg.IsDirty Then
            PopulateDatagrid()

            ' Selects the row whose id equals Main.LastAddedId and then gives the grid focus.
            CommonFunctions.SelectItemRowInDatagrid(Dg_AccessGroup, Main.LastAddedId)
            Dg_AccessGroup.Select()
        End If
    End Sub

    Private Sub btn_Edit_Click(sender As System.Object, e As System.EventArgs) Handles btn_Edit.Click
        Dim dlg As New frmAccessGroupDetails
        Dim ObjAccessGroup As New AccessGroup
        ' Takes the row of the first selected cell. PopulateDatagrid disables this button when the
        ' grid is empty.
        ObjAccessGroup.AccessGroupId = CInt(Dg_AccessGroup.Rows(Dg_AccessGroup.SelectedCells(0).RowIndex).Cells("Id").Value)

        dlg.objAccessGroup = ObjAccessGroup

        dlg.ShowDialog()
        If dlg.IsDirty Then
            PopulateDatagrid()

            CommonFunctions.SelectItemRowInDatagrid(Dg_AccessGroup, Main.LastAddedId)
            Dg_AccessGroup.Select()
        End If
    End Sub

    Private Sub btn_Delete_Click(sender As System.Object, e As System.EventArgs) Handles btn_Delete.Click
        objError = New ErrorObj

        Dim decision As DialogResult
        decision = MessageBox.Show("Are you sure you want to delete?", "Delete Access Group", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If decision = DialogResult.Yes Then

            Dim AccessGroupId As Integer = CInt(Dg_AccessGroup.Rows(Dg_AccessGroup.SelectedCells(0).RowIndex).Cells("Id").Value)
            Dim arraylist As New ArrayList
            ' The group's controllers are read into arraylist before DeleteAccessGroup runs, and
            ' this list later feeds the controller delete command.
            AccessGroupManagement.GetAccessGroupControllerlistInArraylist(arraylist, AccessGroupId, objError)
            If objError.Message = "" Then
                AccessGroupManagement.DeleteAccessGroup(AccessGroupId, objError)
            End If
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Access Group Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                PopulateDatagrid()
            End If
            ' At this point objError holds the result of the last call, which includes the
            ' PopulateDatagrid reload after a successful delete.
            If objError.Message = "" Then
                ObjControllerCommand.ControllerCommandContent = "data delete userauthorize "
                ControllerCommandManagement.DeleteAccessGroupCommand(ObjControllerCommand, arraylist, objError)
            End If
        End If
    End Sub

    Private Sub PopulateDatagrid()
        Dim DvAG As New DataView
        objError = New ErrorObj

        AccessGroupManagement.GetAccessGroups(DvAG, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dg_AccessGroup.DataSource = DvAG
            lbl_TotalRecords.Text = "Total Records :  " & DvAG.Count
            ' An empty view disables Edit and Delete because both read SelectedCells(0).
            If DvAG.Count = 0 Then
                btn_Edit.Enabled = False
                btn_Delete.Enabled = False
            Else
                btn_Edit.Enabled = True
                btn_Delete.Enabled = True
            End If
        End If
    End Sub

End Class
