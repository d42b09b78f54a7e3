' Edits one multi group record and its member list. A nonzero MultiGroupId on load puts the form
' in edit mode, so the group's name and description are fetched into the text boxes; the member
' grid is filled in both modes. Saving either inserts or updates, depending on whether the id is
' still zero. Members can be added only once the group has an id. Deleting a member removes it
' from the store, refreshes the grid, and then passes a reset command for that card, along with
' the controller list, to the command layer.
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Base
Imports eTimeTrackLiteLibrary.Data.Common

Public Class frmMultiGroupDetails
    Dim ObjError As New ErrorObj
    ''' <summary>
    ''' Set to True after a successful add or update so the calling form can tell that data changed.
    ''' </summary>
    Public IsDirty As Boolean = False
    Private flag As Boolean = False
    ''' <summary>
    ''' Shared by every handler; the caller may set MultiGroupId before showing the form, and zero
    ''' means a group not yet stored.
    ''' </summary>
    Public objMultiGroup As New MultiGroup
    Dim objdataview As New DataView
    Dim ObjControllerCommand As New ControllerCommand


    Private Sub frmMultiGroupDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If objMultiGroup.MultiGroupId <> 0 Then
            btn_Save.Text = "Save"
            LoadDetails()
        End If
        ' Only designer-defined columns are shown. The grid is filled even for a new group, using
        ' id 0.
        Dg_MultiGroupMembers.AutoGenerateColumns = False
        PopulateDatagrid()
    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click

        ObjError = New ErrorObj
        objMultiGroup.MultiGroupName = Trim(txt_MultiGroupName.Text)
        objMultiGroup.Description = txt_Description.Text
        ' After AddMultiGroup succeeds, MultiGroupId is read straight away for Main.LastAddedId,
        ' so the add call is relied on to fill in the new id.
        If objMultiGroup.MultiGroupId = 0 Then
            MultiGroupManagement.AddMultiGroup(objMultiGroup, ObjError)
            If ObjError.Message <> "" Then
                MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Multi Group Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Main.LastAddedId = objMultiGroup.MultiGroupId
                ' Only the add path closes the form; after an update the form stays open for
                ' further edits.
                Me.Close()
            End If
        Else
            MultiGroupManagement.UpdateMultiGroup(objMultiGroup, ObjError)
            If ObjError.Message <> "" Then
                MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Multi Group Updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Main.LastAddedId = objMultiGroup.MultiGroupId
            End If
        End If
    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub

    Private Sub btn_SelectEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SelectEmployee.Click
        Dim ErrorMessage As String = ""
        ' Members are stored against the group id, so a new group must be saved first.
        If objMultiGroup.MultiGroupId <> 0 Then
            Dim frm As New frmSelectEmployees
            frm.Owner = Me
            frm.ShowDialog()
            If frm.IsDirty = True Then
                objMultiGroup.EmplyeeIdList = frm.Employeelist
                ObjError = New ErrorObj
                ' Errors can come back on two channels: ErrorMessage is checked first, then
                ' ObjError.
                MultiGroupManagement.AddMultiGroupMembers(objMultiGroup, ErrorMessage, ObjError)
                If ErrorMessage <> "" Then
                    MessageBox.Show(ErrorMessage, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ElseIf ObjError.Message = "" Then
                    MessageBox.Show("Multi Group members added successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                ' The grid is reloaded whatever the outcome, so it always reflects the store.
                PopulateDatagrid()
            End If
        Else
            MessageBox.Show("Please First Add Multi Group.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        ObjError = New ErrorObj
        Dim EmployeeId As Integer
        Dim CardNumber, DeviceCode As String
        If MessageBox.Show("Are you sure you want to delete?", "Delete Multi Group Member", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = MsgBoxResult.Yes Then
            ' Takes the row of the first selected cell. These values are read before
            ' PopulateDatagrid rebinds the grid and changes the rows.
            EmployeeId = Dg_MultiGroupMembers.Rows(Dg_MultiGroupMembers.SelectedCells(0).RowIndex).Cells("EmployeeId").Value
            CardNumber = Dg_MultiGroupMembers.Rows(Dg_MultiGroupMembers.SelectedCells(0).RowIndex).Cells("CardNumber").Value
            DeviceCode = Dg_MultiGroupMembers.Rows(Dg_MultiGroupMembers.SelectedCells(0).RowIndex).Cells("EmployeeCodeInDevice").Value
            MultiGroupManagement.DeleteMultiGroupMembers(objMultiGroup.MultiGroupId, EmployeeId, ObjError)
            If ObjError.Message <> "" Then
                MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Multi Group Member Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                PopulateDatagrid()
                ' The controller command is sent only after the store delete succeeds. It reuses
                ' the form-level ObjError, so a failure here gets its own message.
                MultiGroupCommandForDeleteMembers(ObjError, CardNumber, DeviceCode)
                If ObjError.Message <> "" Then
                    MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        End If
    End Sub

    Private Sub MultiGroupCommandForDeleteMembers(ByRef ObjError As ErrorObj, ByVal CardNumber As String, ByVal DeviceCode As String)
        Dim oControllerList As New ArrayList
        ControllerManagement.GetControllerList(oControllerList, ObjError)
        If ObjError.Message = "" Then
            ' The fields are tab-separated, with an empty Password and zeroed Group and times. For
            ' card "123" and device code "7" this gives "data update user
            ' CardNo=123<tab>Pin=7<tab>Password=<tab>Group=0<tab>StartTime=0<tab>EndTime=0 ",
            ' ending with a space.
            ObjControllerCommand.ControllerCommandContent = "data update user " & "CardNo=" & CardNumber & vbTab & "Pin=" & DeviceCode & vbTab & "Password=" & vbTab & "Group=0" & vbTab & "StartTime=0" & vbTab & "EndTime=0 "
            ControllerCommandManagement.DeleteMultiGroupCommand(ObjControllerCommand, oControllerList, ObjError)
        End If
    End Sub

    Private Sub LoadDetails()
        ' This local ObjError shadows the form-level field, so load errors never reach the other
        ' handlers.
        Dim ObjError As New ErrorObj
        MultiGroupManagement.GetMultiGroupDetailsById(objMultiGroup, ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            txt_MultiGroupName.Text = objMultiGroup.MultiGroupName
            txt_Description.Text = objMultiGroup.Description
        End If
    End Sub

    Private Sub PopulateDatagrid()
        ' This local DataView shadows the form field of the same name, so the grid is bound to a
        ' fresh view on each call.
        Dim objdataview As New DataView
        ObjError = New ErrorObj
        MultiGroupManagement.GetMultiGroupMembers(objMultiGroup.MultiGroupId, objdataview, ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dg_MultiGroupMembers.DataSource = objdataview
            lbl_TotalRecords.Text = "Total Records :  " & CStr(objdataview.Count)
        End If
        ' The context menu that holds Delete is enabled only while the grid has rows.
        If Dg_MultiGroupMembers.RowCount > 0 Then
            Ctxmn_MultiGroup.Enabled = True
        Else
            Ctxmn_MultiGroup.Enabled = False
        End If
    End Sub

End Class
