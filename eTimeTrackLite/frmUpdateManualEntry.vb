' Edits one existing manual attendance entry in a dialog. On load it fills the device, work code
' and direction lists, then reads the stored entry into the controls. The update button copies the
' controls back into the same object and saves it. The caller must set objManualEntry before
' showing the form, and can check IsDirty after it closes. Each management call reports failure
' through an ErrorObj, and a non-empty Message stops that step.
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary

Public Class frmUpdateManualEntry
    ''' <summary>
    ''' Supplied by the caller. GetDeviceLogDetails fills it from storage and btn_update_Click
    ''' overwrites its fields before saving.
    ''' </summary>
    Public objManualEntry As ManualEntry
    Dim objError As New ErrorObj
    ''' <summary>
    ''' Becomes True only after a successful save, so the caller knows whether to refresh its data.
    ''' </summary>
    Public IsDirty As Boolean = False

#Region "Form Events"
    ''' <summary>
    ''' Order matters: the lists must be bound before GetDeviceLogDetails sets SelectedValue, or the
    ''' stored device and work code have nothing to match.
    ''' </summary>
    Private Sub frm_EditDeviceLog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadDevice()
        LoadWorkCode()
        LoadDirection()
        GetDeviceLogDetails()
    End Sub

    Private Sub btn_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_update.Click
        objError = New ErrorObj
        objManualEntry.Direction = drp_direction.SelectedItem
        ' Stored as 24-hour text; for example, 2:05 PM on 3 March 2021 becomes "2021-03-03
        ' 14:05:00".
        objManualEntry.ManualEntryDate = dtp_LogDate.Value.ToString("yyyy-MM-dd HH:mm:ss")
        objManualEntry.DeviceId = drp_Devicename.SelectedValue
        objManualEntry.UserId = txt_UserId.Text
        objManualEntry.WorkCode = drp_WorkCode.SelectedValue
        ' The approval branch below sets the final EntryBy, clearing it when the entry is not
        ' approved.
        objManualEntry.EntryBy = txtApprovedBy.Text
        objManualEntry.EntryStatus = txtStatus.Text
        objManualEntry.IsApproved = chk_IsApproved.Checked
        If chk_IsApproved.Checked = True Then
            objManualEntry.IsApproved = True
            objManualEntry.EntryBy = Me.txtApprovedBy.Text
        Else
            objManualEntry.EntryBy = ""
            objManualEntry.IsApproved = False
        End If
        ManualEntryManagement.UpdateManualEntryById(objManualEntry, objError)
        ' On failure the form stays open with the user's edits, and IsDirty keeps its value.
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            IsDirty = True
            MessageBox.Show("Manual Entry Updated Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        End If
    End Sub
#End Region

#Region "Private Methods"
    Private Sub LoadDevice()
        objError = New ErrorObj
        Dim DeviceList As New ArrayList
        ' If the list comes back empty, the dropdown stays unbound and no device can be chosen.
        ManualEntryManagement.GetManualEntriersDeviceList(DeviceList, objError, "Update")
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If DeviceList.Count > 0 Then
                drp_Devicename.DataSource = DeviceList
                drp_Devicename.ValueMember = "Id"
                drp_Devicename.DisplayMember = "Name"
            End If
        End If
    End Sub

    Private Sub LoadDirection()
        Dim direction() As String = {"in", "out"}
        drp_direction.DataSource = direction
    End Sub

    Public Sub GetDeviceLogDetails()
        objError = New ErrorObj
        ManualEntryManagement.GetManualEntryDetailsById(objManualEntry, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Blocks saving an entry whose details could not be loaded.
            btn_update.Enabled = False
            Exit Sub
        End If
        txt_EmployeeName.Text = objManualEntry.EmployeeName
        txt_UserId.Text = objManualEntry.UserId
        drp_Devicename.SelectedValue = objManualEntry.DeviceId
        drp_direction.Text = objManualEntry.Direction
        dtp_LogDate.Value = objManualEntry.ManualEntryDate
        ' CInt makes the value match the Id values bound in LoadWorkCode; a non-numeric WorkCode
        ' raises a conversion error here.
        drp_WorkCode.SelectedValue = CInt(objManualEntry.WorkCode)
        txtApprovedBy.Text = objManualEntry.EntryBy
        txtStatus.Text = objManualEntry.EntryStatus
        chk_IsApproved.Checked = objManualEntry.IsApproved
        ' The approver name is shown only for approved entries.
        If chk_IsApproved.Checked = True Then
            txtApprovedBy.Text = objManualEntry.EntryBy
        Else
            txtApprovedBy.Text = ""
        End If
        ' A date whose text contains 1900, such as 1900-01-01, counts as unset, and its field is
        ' left blank.
        If objManualEntry.CreatedDate.ToString.Contains("1900") = False Then
            txt_CreatedDate.Text = objManualEntry.CreatedDate.ToString("yyyy-MM-dd HH:mm:ss")
        End If
        If objManualEntry.LastModifiedDate.ToString.Contains("1900") = False Then
            txt_ModifiedDate.Text = objManualEntry.LastModifiedDate.ToString("yyyy-MM-dd HH:mm:ss")
        End If
    End Sub

#End Region

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub LoadWorkCode()
        ' This local variable hides the form's objError field, so work code errors do not change
        ' the shared error object.
        Dim objError As New ErrorObj
        Dim objWorkcode As New ArrayList
        WorkCodeManagement.GetWorkCodeNamesList(objWorkcode, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If objWorkcode.Count > 0 Then
                Me.drp_WorkCode.DataSource = objWorkcode
                Me.drp_WorkCode.ValueMember = "Id"
                Me.drp_WorkCode.DisplayMember = "Name"
            End If
        End If
    End Sub

    ''' <summary>
    ''' This also runs when GetDeviceLogDetails sets Checked, so the approver box starts enabled
    ''' only for approved entries.
    ''' </summary>
    Private Sub chk_IsApproved_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_IsApproved.CheckedChanged
        If chk_IsApproved.Checked = True Then
            Me.txtApprovedBy.Enabled = True
        Else
            Me.txtApprovedBy.Enabled = False
        End If
    End Sub
End Class
