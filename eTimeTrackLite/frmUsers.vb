' Shows the users list in a grid and lets the logged-in user add, edit or delete users, with each
' button gated by that user's permission names. Load fills the grid and then disables any button
' the user lacks permission for. Add and Edit open frmUserDetails modally, and if it reports
' IsDirty the grid is reloaded and the row matching Main.LastAddedId is selected and scrolled into
' view. Delete asks for confirmation, calls the user manager and writes an audit record for either
' outcome. The shared objError is reset before each operation, and an empty Message counts as
' success.
Imports System.Web
Imports System
Imports System.Data
Imports eTimeTrackLiteLibrary.Utilities
Imports eTimeTrackLiteLibrary

Public Class frmUsers
    ''' <summary>
    ''' Shared by every handler, which replaces it first so a message left over from an earlier call
    ''' cannot send a later call down its error branch.
    ''' </summary>
    Dim objError As New Data.Common.ErrorObj   'Holds the Database Error Object
    Private Sub frmUsers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Do the Basics
        Dg_User.AutoGenerateColumns = False

        Me.WindowState = FormWindowState.Normal

        ' Runs before the security checks, so any button it enables is still disabled afterwards
        ' when the permission is missing.
        PopulateDatagrid()

        'Apply Security
        If Not Main.objLoginUser.PermissionNameList.Contains("AddUsers") Then btn_Add.Enabled = False
        If Not Main.objLoginUser.PermissionNameList.Contains("EditUsers") Then btn_Edit.Enabled = False
        If Not Main.objLoginUser.PermissionNameList.Contains("DeleteUsers") Then btn_Delete.Enabled = False

    End Sub

#Region "Add Edit Delete Users"
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        objError = New Data.Common.ErrorObj
        Dim objUserDetail As New frmUserDetails
        Dim user As New Data.Admin.User
        ' An add passes UserId 0, whereas edit passes the Id of the selected row.
        user.UserId = 0
        objUserDetail.Objuser = user
        objUserDetail.ShowDialog()
        If objUserDetail.IsDirty = True Then
            PopulateDatagrid()
            ' The reloaded grid is searched for Main.LastAddedId, and the scroll below only
            ' happens if a row actually ended up selected.
            CommonFunctions.SelectItemRowInDatagrid(Dg_User, Main.LastAddedId)
            Dg_User.Select()
            If Dg_User.SelectedRows.Count > 0 Then
                Dg_User.FirstDisplayedScrollingRowIndex = Dg_User.SelectedRows(0).Index
            End If
        End If
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Edit.Click
        objError = New Data.Common.ErrorObj
        Dim objUserDetail As New frmUserDetails
        Dim user As New Data.Admin.User
        ' The row is found through the first selected cell, so a selection is required; the "Id"
        ' column value is cast to Integer.
        user.UserId = CType(Dg_User.Rows(Dg_User.SelectedCells(0).RowIndex).Cells("Id").Value, Integer)
       
        ' Editing your own account is refused before the dialog is ever opened.
        If Main.objLoginUser.UserId = user.UserId Then
            MessageBox.Show("You can't Edit yourself.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        objUserDetail.Objuser = user
        objUserDetail.ShowDialog()
        If objUserDetail.IsDirty = True Then
            PopulateDatagrid()
            CommonFunctions.SelectItemRowInDatagrid(Dg_User, Main.LastAddedId)
            Dg_User.Select()
            If Dg_User.SelectedRows.Count > 0 Then
                Dg_User.FirstDisplayedScrollingRowIndex = Dg_User.SelectedRows(0).Index
            End If
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        Dim objAudit As New Data.Master.AuditLogs
        objAudit.AuditLogType = "AdminAuditLogs"
        objError = New Data.Common.ErrorObj
        If MessageBox.Show("Are You Sure You want to perform delete?", "Delete User", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim userId As Integer = CType(Dg_User.Rows(Dg_User.SelectedCells(0).RowIndex).Cells("Id").Value, Integer)
            Dim loginName As String = CType(Dg_User.Rows(Dg_User.SelectedCells(0).RowIndex).Cells("Login").Value, String)
            ' The self-delete check runs only after the user confirms, and it returns before
            ' anything is deleted or logged.
            If Main.objLoginUser.UserId = userId Then
                MessageBox.Show("You can't Delete yourself.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Manage.UserManagement.DeleteUser(userId, objError)
            ' Both branches fill the audit record the same way apart from Description, then call
            ' GenerateAuditLog to add the IP, timestamp and form name before it is stored.
            If objError.Message <> "" Then
                objAudit.UserName = Main.objLoginUser.Login
                objAudit.OperationType = "Delete User " & loginName
                objAudit.Description = "Failure."
                GenerateAuditLog(objAudit)
                Manage.AuditLogManagement.AddAuditLogDetails(objAudit)
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                objAudit.UserName = Main.objLoginUser.Login
                objAudit.OperationType = "Delete User " & loginName
                objAudit.Description = "Success."
                GenerateAuditLog(objAudit)
                Manage.AuditLogManagement.AddAuditLogDetails(objAudit)
                MessageBox.Show("User Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The grid is reloaded only after a successful delete.
                PopulateDatagrid()
            End If
        End If
    End Sub
#End Region

#Region "Methods"
    Private Sub PopulateDatagrid()
        objError = New Data.Common.ErrorObj
        Dim objUsers As New DataView
        ' The login user's AccessInvisible value is passed along, so the list returned depends on
        ' that user.
        Manage.UserManagement.GetUsersList(objUsers, Main.objLoginUser.AccessInvisible, objError)

        ' On an error the grid keeps its previous data source and the buttons are left as they
        ' were.
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            Dg_User.DataSource = objUsers
            lbl_TotalRecords.Text = "Total Records :  " & objUsers.Count
            ' With no rows, Edit and Delete are disabled because their handlers read
            ' SelectedCells(0).
            If objUsers.Count = 0 Then
                btn_Edit.Enabled = False
                btn_Delete.Enabled = False
            Else
                ' Only permitted buttons are turned back on, so a button disabled by an earlier
                ' empty list returns once rows appear.
                If Main.objLoginUser.PermissionNameList.Contains("AddUsers") Then btn_Add.Enabled = True
                If Main.objLoginUser.PermissionNameList.Contains("EditUsers") Then btn_Edit.Enabled = True
                If Main.objLoginUser.PermissionNameList.Contains("DeleteUsers") Then btn_Delete.Enabled = True
            End If
        End If
    End Sub
#End Region

#Region "Auditlogs function"
    Private Sub GenerateAuditLog(ByRef objAuditLog As Data.Master.AuditLogs)
        Dim strIpAddress As String = CommonFunctions.GetIpAddress()
        objAuditLog.IPAddress = strIpAddress
        ' Local time in 24-hour form, with the date first.
        objAuditLog.LogDateTime = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")
        objAuditLog.URLDetail = "Users Form"
    End Sub

#End Region
End Class
