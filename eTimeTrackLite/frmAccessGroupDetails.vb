Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Data.Common

''' <summary>
''' Adds or edits an access group: its name, the doors its members may open and the time zone in
''' which they open, and its members. frmAccessGroups passes objAccessGroup (AccessGroupId 0 for a
''' new group) and reloads its grid when IsDirty. Each change queues the user authorizations for
''' the group's controllers.
''' </summary>
Public Class frmAccessGroupDetails
    ''' <summary>
    ''' Each library call gets a fresh ErrorObj, and failure is detected only by a non-empty
    ''' Message. A message left by an earlier call therefore cannot make a later one look failed.
    ''' </summary>
    Dim ObjError As New ErrorObj
    Public IsDirty As Boolean = False
    ''' <summary>
    ''' This one object carries the form's state to the library: name, time zone, DoorIdList and
    ''' EmplyeeIdList. After a save, its AccessGroupId is read as the id to reselect in the caller.
    ''' </summary>
    Public objAccessGroup As New AccessGroup

    ''' <summary>
    ''' Time zones and doors must be loaded before LoadDetails, which sets SelectedValue and checks
    ''' door items and therefore needs both lists filled. PopulateDatagrid runs in add mode too,
    ''' because it also sets whether the member context menu is enabled.
    ''' </summary>
    Private Sub frmAccessGroupDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dg_AccessGroupMembers.AutoGenerateColumns = False
        LoadTimeZones()
        LoadDoors()
        If objAccessGroup.AccessGroupId <> 0 Then
            btn_Save.Text = "Save"
            LoadDetails()
        End If
        PopulateDatagrid()
    End Sub

    Private Sub LoadTimeZones()
        Dim ArrTimeZone As New ArrayList
        ObjError = New ErrorObj
        ' The list has no None entry, so any selection is a real time zone. If the list comes back
        ' empty, the combo stays unbound and Save refuses with a message.
        TimeZoneManagement.GetTimeZoneListWithoutNoneValue(ArrTimeZone, ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf ArrTimeZone.Count > 0 Then
            drp_TimeZone.ValueMember = "Id"
            drp_TimeZone.DisplayMember = "Name"
            drp_TimeZone.DataSource = ArrTimeZone
        End If
    End Sub

    ''' <summary>Every door of every controller, as "controller - door".</summary>
    Private Sub LoadDoors()
        Dim DoorView As New DataView
        ObjError = New ErrorObj
        ControllerManagement.GetControllerDoorsByControllerId(DoorView, ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        ' Rows without a door id are skipped, so only real doors become checkable items. Each item
        ' keeps the door id as its Id, which LoadDetails matches and Save collects.
        For Each Row As DataRowView In DoorView
            If Not IsDBNull(Row("ControllerDoorId")) Then
                chklst_Doors.Items.Add(New RecordList With {.Id = CInt(Row("ControllerDoorId")), .Name = Row("ControllerName") & " - " & Row("DoorName")})
            End If
        Next
    End Sub

    Private Sub LoadDetails()
        ObjError = New ErrorObj
        AccessGroupManagement.GetAccessGroupDetailsById(objAccessGroup, ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        txt_AccessGroupName.Text = objAccessGroup.AccessGroupName
        txt_Description.Text = objAccessGroup.Description
        ' A zero TimeZoneId leaves the combo on whatever item binding selected, and Save then
        ' stores that time zone.
        If objAccessGroup.TimeZoneId <> 0 Then drp_TimeZone.SelectedValue = objAccessGroup.TimeZoneId
        ' Every door item is set explicitly, checked when its Id is in DoorIdList and unchecked
        ' otherwise.
        For i As Integer = 0 To chklst_Doors.Items.Count - 1
            chklst_Doors.SetItemChecked(i, objAccessGroup.DoorIdList.Contains(CType(chklst_Doors.Items(i), RecordList).Id))
        Next
    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        ObjError = New ErrorObj
        If Trim(txt_AccessGroupName.Text) = "" Then
            MessageBox.Show("Please enter Access Group Name.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        ' SelectedValue is Nothing only when LoadTimeZones bound nothing, because no time zones
        ' exist or the fetch failed.
        If drp_TimeZone.SelectedValue Is Nothing Then
            MessageBox.Show("Please add a Time Zone first.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        objAccessGroup.AccessGroupName = Trim(txt_AccessGroupName.Text)
        objAccessGroup.Description = txt_Description.Text
        objAccessGroup.TimeZoneId = CInt(drp_TimeZone.SelectedValue)
        ' A new list replaces the loaded one, so doors the user unchecked are dropped rather than
        ' kept alongside the checked ones.
        objAccessGroup.DoorIdList = New ArrayList
        For Each Item As RecordList In chklst_Doors.CheckedItems
            objAccessGroup.DoorIdList.Add(Item.Id)
        Next
        ' Adding closes the form; updating keeps it open for member changes, as in the multi groups.
        If objAccessGroup.AccessGroupId = 0 Then
            ' A new group has no members yet, since members can be added only after saving, so no
            ' authorization commands are queued here.
            AccessGroupManagement.AddAccessGroup(objAccessGroup, ObjError)
            If ObjError.Message <> "" Then
                MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Access Group Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Main.LastAddedId = objAccessGroup.AccessGroupId
                Me.Close()
            End If
        Else
            ' Time zone and doors may have changed, so after a successful update the
            ' authorizations of all current members are queued again.
            AccessGroupManagement.UpdateAccessGroup(objAccessGroup, ObjError)
            If ObjError.Message <> "" Then
                MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Access Group Updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Main.LastAddedId = objAccessGroup.AccessGroupId
                AccessGroupCommands("")
            End If
        End If
    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub

    Private Sub btn_SelectEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SelectEmployee.Click
        ' AddAccessGroupMembers fills this with the members that already belonged to the group.
        Dim ErrorMessage As String = ""
        ' Members are stored against AccessGroupId, so the group must be saved first.
        If objAccessGroup.AccessGroupId = 0 Then
            MessageBox.Show("Please First Add Access Group.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        Dim frm As New frmSelectEmployees
        frm.Owner = Me
        frm.ShowDialog()
        If frm.IsDirty = True Then
            objAccessGroup.EmplyeeIdList = frm.Employeelist
            ObjError = New ErrorObj
            AccessGroupManagement.AddAccessGroupMembers(objAccessGroup, ErrorMessage, ObjError)
            ' An already-member report is shown in preference to any error message. The grid
            ' refresh and the command queueing below run in every branch, so both reflect whatever
            ' members are stored.
            If ErrorMessage <> "" Then
                MessageBox.Show("Already members: " & ErrorMessage, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ElseIf ObjError.Message = "" Then
                MessageBox.Show("Access Group members added successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            PopulateDatagrid()
            AccessGroupCommands("")
        End If
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        ObjError = New ErrorObj
        If MessageBox.Show("Are you sure you want to delete?", "Delete Access Group Member", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' The row comes from the first selected cell, so the member on that cell's row is the
            ' one deleted.
            Dim Row As DataGridViewRow = Dg_AccessGroupMembers.Rows(Dg_AccessGroupMembers.SelectedCells(0).RowIndex)
            ' The device code is read before the delete and the grid refresh, because after that
            ' the row is gone and the code is still needed for the controller delete command.
            Dim DeviceCode As String = CStr(Row.Cells("EmployeeCodeInDevice").Value)
            AccessGroupManagement.DeleteAccessGroupMembers(objAccessGroup.AccessGroupId, CInt(Row.Cells("EmployeeId").Value), ObjError)
            If ObjError.Message <> "" Then
                MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Access Group Member Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                PopulateDatagrid()
                ' Passing the code makes each controller drop that pin's authorization, while the
                ' remaining members are sent again.
                AccessGroupCommands(DeviceCode)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Queues, for each controller the group's doors belong to, the authorizations of its members:
    ''' one tab-separated line a member, e.g. "Pin=105 AuthorizeTimezoneId=2 AuthorizeDoorId=3" for
    ''' doors 1 and 2 (one bit a door). A removed member's device code is deleted first.
    ''' </summary>
    Private Sub AccessGroupCommands(ByVal RemovedDeviceCode As String)
        Dim Doors As New DataView, Members As New DataView
        ObjError = New ErrorObj
        AccessGroupManagement.GetAccessGroupDoors(objAccessGroup.AccessGroupId, Doors, ObjError)
        AccessGroupManagement.GetAccessGroupMembers(objAccessGroup.AccessGroupId, Members, ObjError)
        ' An error from either fetch stops the method before any command is queued.
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        ' Builds one door bitmask per controller, with door n setting bit n-1. For example, doors
        ' 1 and 3 on one controller give 1 Or 4 = 5.
        Dim DoorMasks As New Dictionary(Of Integer, Integer)
        For Each Door As DataRowView In Doors
            Dim ControllerId As Integer = CInt(Door("ControllerId"))
            If Not DoorMasks.ContainsKey(ControllerId) Then DoorMasks(ControllerId) = 0
            DoorMasks(ControllerId) = DoorMasks(ControllerId) Or (1 << (CInt(Door("DoorNumber")) - 1))
        Next
        ' Each controller gets one command. The member lines are the same for every controller;
        ' only the door mask differs.
        For Each ControllerId As Integer In DoorMasks.Keys
            Dim ObjControllerCommand As New ControllerCommand
            ObjControllerCommand.ControllerId = ControllerId
            Dim Content As String = ""
            ' The delete line comes first, so the removed pin is cleared before the remaining
            ' members are written in the same command.
            If RemovedDeviceCode <> "" Then Content = "data delete userauthorize Pin=" & RemovedDeviceCode & ";"
            Dim Lines As String = ""
            For Each Member As DataRowView In Members
                Lines += "Pin=" & Member("EmployeeCodeInDevice") & vbTab & "AuthorizeTimezoneId=" & objAccessGroup.TimeZoneId & vbTab & "AuthorizeDoorId=" & DoorMasks(ControllerId) & vbNewLine
            Next
            If Lines <> "" Then Content += "data update userauthorize " & Lines & ";"
            ' A controller gets no command when there is neither a removed member nor any member
            ' left. For example, a group with doors but no members queues nothing.
            If Content = "" Then Continue For
            ObjControllerCommand.ControllerCommandContent = Content
            ControllerCommandManagement.AddControllerCommand(ObjControllerCommand, ObjError)
        Next
        ' Errors from AddControllerCommand are reported once, after all controllers have been
        ' processed, not once per controller.
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub PopulateDatagrid()
        Dim dv As New DataView
        ObjError = New ErrorObj
        AccessGroupManagement.GetAccessGroupMembers(objAccessGroup.AccessGroupId, dv, ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' The label shows the member count only after a successful fetch. On error the
            ' previous rows and count stay.
            Dg_AccessGroupMembers.DataSource = dv
            lbl_TotalRecords.Text = "Total Records :  " & CStr(dv.Count)
        End If
        ' Delete reads SelectedCells(0), so the context menu is enabled only while the grid has rows.
        Ctxmn_AccessGroup.Enabled = Dg_AccessGroupMembers.RowCount > 0
    End Sub

End Class
