' Lists leave types in a grid and lets the user add, edit or delete them, with each button gated
' by the logged-in user's permission names. PopulateDatagrid loads the rows through
' LeaveTypeManagement and resets Edit and Delete from the row count, the permissions and the
' selected row's Id. RowEnter repeats the Id check as the selection moves, so rows with Id 1, 2 or
' 3 can never be deleted here. Add and Edit open the details dialog and reload only when it
' reports a change, while Delete writes an audit log entry whether it succeeds or fails.
Imports eTimeTrackLiteLibrary.Data
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Utilities
Imports eTimeTrackLiteLibrary.Data.Common

Public Class frmLeavesType
    ''' <summary>
    ''' Shared error holder: each library call gets a fresh ErrorObj first, and a non-empty Message
    ''' afterwards means that call failed.
    ''' </summary>
    Dim objError As New ErrorObj
    Private Sub frmLeaveType_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Only the columns defined in the designer are shown; the cells are read by the column
        ' names "Id" and "LeaveTypeName".
        Dg_LeaveType.AutoGenerateColumns = False

        PopulateDatagrid()

        ' Disable the buttons the user has no permission for
        If Not Main.objLoginUser.PermissionNameList.Contains("AddLeaveTypes") Then btn_Add.Enabled = False
        If Not Main.objLoginUser.PermissionNameList.Contains("EditLeaveTypes") Then btn_Edit.Enabled = False
        If Not Main.objLoginUser.PermissionNameList.Contains("DeleteLeaveTypes") Then btn_Delete.Enabled = False
    End Sub

    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btn_Add.Click
        Dim frm As New frmLeaveTypeDetails
        Dim objLeaveType As New LeaveType

        ' An Id of 0 is handed to the details form here, while Edit hands it the selected row's
        ' Id.
        objLeaveType.LeaveTypeId = 0
        frm.objLeaveType = objLeaveType
        frm.ShowDialog()

        ' The grid is reloaded only if the dialog reports a change; then the row whose Id equals
        ' Main.LastAddedId is selected.
        If frm.IsDirty Then
            PopulateDatagrid()
            CommonFunctions.SelectItemRowInDatagrid(Dg_LeaveType, Main.LastAddedId)
            Dg_LeaveType.Select()
        End If
    End Sub

    Private Sub btnEdit_Click(sender As System.Object, e As System.EventArgs) Handles btn_Edit.Click
        Dim frm As New frmLeaveTypeDetails
        Dim objLeaveType As New LeaveType

        ' Only the Id is set on the object passed to the details form.
        objLeaveType.LeaveTypeId = Dg_LeaveType.Rows(Dg_LeaveType.SelectedCells(0).RowIndex).Cells("Id").Value
        frm.objLeaveType = objLeaveType
        frm.ShowDialog()

        If frm.IsDirty Then
            PopulateDatagrid()
            CommonFunctions.SelectItemRowInDatagrid(Dg_LeaveType, Main.LastAddedId)
            Dg_LeaveType.Select()
        End If
    End Sub
    Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs) Handles btn_Delete.Click
        Dim objAuditLog As New AuditLogs
        objAuditLog.AuditLogType = "AdminAuditLogs"
        objError = New ErrorObj()
        Dim msgResult As DialogResult = MessageBox.Show("Are You Sure You want to perform delete?", "Delete Leave Type", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If msgResult = System.Windows.Forms.DialogResult.Yes Then
            ' Id and name are read from the row of the first selected cell before deleting, so the
            ' name is still available for the audit text.
            Dim leaveTypeId As Integer = Dg_LeaveType.Rows(Dg_LeaveType.SelectedCells(0).RowIndex).Cells("Id").Value
            Dim LeaveTypeName As String = Dg_LeaveType.Rows(Dg_LeaveType.SelectedCells(0).RowIndex).Cells("LeaveTypeName").Value
            LeaveTypeManagement.DeleteLeaveType(leaveTypeId, objError)
            ' Both branches build the same audit entry except for Description; GenerateAuditLog
            ' stamps it before AddAuditLogDetails stores it, and the grid is reloaded only on
            ' success.
            If (objError.Message <> "") Then
                objAuditLog.UserName = Main.objLoginUser.Login
                objAuditLog.OperationType = "Delete LeaveType " & LeaveTypeName
                objAuditLog.Description = ("Failure.")
                GenerateAuditLog(objAuditLog)
                AuditLogManagement.AddAuditLogDetails(objAuditLog)
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                objAuditLog.UserName = Main.objLoginUser.Login
                objAuditLog.OperationType = "Delete LeaveType " & LeaveTypeName
                objAuditLog.Description = ("Success.")
                GenerateAuditLog(objAuditLog)
                AuditLogManagement.AddAuditLogDetails(objAuditLog)
                MessageBox.Show("Leave Type Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                PopulateDatagrid()
            End If
        End If
    End Sub

    Private Sub PopulateDatagrid()
        Dim dvLeaveType As New DataView
        objError = New ErrorObj()

        LeaveTypeManagement.GetLeaveTypeDetails(dvLeaveType, objError)

        ' On failure the grid keeps its previous data and button states.
        If (objError.Message <> "") Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dg_LeaveType.DataSource = dvLeaveType
        lbl_TotalRecords.Text = "Total Records :  " & dvLeaveType.Count

        ' An empty list disables Edit and Delete whatever the user's permissions.
        If dvLeaveType.Count = 0 Then
            btn_Edit.Enabled = False
            btn_Delete.Enabled = False
        Else
            If Main.objLoginUser.PermissionNameList.Contains("EditLeaveTypes") Then btn_Edit.Enabled = True
            If Main.objLoginUser.PermissionNameList.Contains("DeleteLeaveTypes") Then
                ' Delete is disabled when the selected row has Id 1, 2 or 3, even for users with
                ' DeleteLeaveTypes.
                If Dg_LeaveType.SelectedRows(0).Cells("Id").Value = 1 Or
                 Dg_LeaveType.SelectedRows(0).Cells("Id").Value = 2 Or
                 Dg_LeaveType.SelectedRows(0).Cells("Id").Value = 3 Then

                    btn_Delete.Enabled = False
                Else
                    btn_Delete.Enabled = True
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs as the current row changes: entering a row with Id 2 disables Delete and leaves Edit
    ''' alone, while entering Id 5 enables Edit and Delete for users holding those permissions.
    ''' </summary>
    Private Sub Dg_LeaveType_RowEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dg_LeaveType.RowEnter
        If Dg_LeaveType.SelectedRows.Count > 0 Then

            If Dg_LeaveType.Rows(e.RowIndex).Cells("Id").Value = 1 Or
             Dg_LeaveType.Rows(e.RowIndex).Cells("Id").Value = 2 Or
             Dg_LeaveType.Rows(e.RowIndex).Cells("Id").Value = 3 Then

                btn_Delete.Enabled = False
            Else
                If Main.objLoginUser.PermissionNameList.Contains("EditLeaveTypes") Then btn_Edit.Enabled = True
                If Main.objLoginUser.PermissionNameList.Contains("DeleteLeaveTypes") Then btn_Delete.Enabled = True
            End If
        End If


    End Sub
    Private Sub GenerateAuditLog(ByRef objAuditLog As eTimeTrackLiteLibrary.Data.Master.AuditLogs)
        Dim myIPAddress As String = CommonFunctions.GetIpAddress()
        objAuditLog.IPAddress = myIPAddress
        ' The time is stored as text in year-month-day 24-hour form, taken from the local clock.
        objAuditLog.LogDateTime = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")
        objAuditLog.URLDetail = "LeaveType Form"
    End Sub
End Class
