' Lists departments in a grid and lets the user add, edit or delete them, with each button gated
' by the login user's permission names. PopulateDatagrid loads the list through
' DepartmentManagement and is rerun after any change, then decides which buttons stay enabled. Add
' and edit open frmDepartmentDetails modally and refresh only when that form reports IsDirty. Each
' delete writes an audit log entry for both success and failure, and GenerateAuditLog fills in its
' common fields.
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Utilities

Public Class frmDepartments

    ''' <summary>
    ''' Shared by the delete and load paths; each replaces it with a new instance before calling the
    ''' library, so an old message cannot be mistaken for a new failure.
    ''' </summary>
    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj


    Private Sub frmDepartments_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Keeps the grid to its designer-defined columns, which the code reads by the names "Id"
        ' and "DepartmentSName".
        Dg_Department.AutoGenerateColumns = False

        PopulateDatagrid()

        ' Permissions are checked here only once; PopulateDatagrid and the selection handler
        ' re-enable buttons later, so each of them repeats the same permission checks.
        If Not Main.objLoginUser.PermissionNameList.Contains("AddDepartments") Then
            btn_Add.Enabled = False
        End If
        If Not Main.objLoginUser.PermissionNameList.Contains("EditDepartments") Then
            btn_Edit.Enabled = False
        End If
        If Not Main.objLoginUser.PermissionNameList.Contains("DeleteDepartments") Then
            btn_Delete.Enabled = False
        End If

    End Sub


    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btn_Add.Click

        Dim FrmDepartment As New frmDepartmentDetails
        Dim objDepartments As New Department

        objDepartments.DepartmentId = 0
        ' Blocks until the details form closes, so IsDirty is read only after the user has
        ' finished.
        FrmDepartment.ShowDialog()

        '' Refresh the datagridview after adding a rec
        If FrmDepartment.IsDirty Then
            PopulateDatagrid()
            ' Selects the row whose Id matches Main.LastAddedId after the reload, so the user sees
            ' the record just saved.
            CommonFunctions.SelectItemRowInDatagrid(Dg_Department, Main.LastAddedId)
        End If
    End Sub


    Private Sub btnEdit_Click(sender As System.Object, e As System.EventArgs) Handles btn_Edit.Click

        Dim FrmDepartment As New frmDepartmentDetails
        Dim objDepartments As New Department

        ' Takes the Id from the row of the first selected cell, so a selection across several rows
        ' edits only that one row.
        objDepartments.DepartmentId = Dg_Department.Rows(Dg_Department.SelectedCells(0).RowIndex).Cells("Id").Value

        '' Send Department
        FrmDepartment.ObjDepartment = objDepartments
        FrmDepartment.ShowDialog()

        '' Refresh the datagridview after editing a rec
        If FrmDepartment.IsDirty Then
            PopulateDatagrid()
            CommonFunctions.SelectItemRowInDatagrid(Dg_Department, Main.LastAddedId)
        End If
    End Sub


    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click

        Dim objAuditLog As New AuditLogs

        objAuditLog.AuditLogType = "AdminAuditLogs"

        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj

        ' Nothing is deleted or logged unless the user answers Yes.
        If MessageBox.Show("Are You Sure You want to perform delete?", "Delete Deaprtment", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            Dim designationid As Integer = Dg_Department.Rows(Dg_Department.SelectedCells(0).RowIndex).Cells("Id").Value

            Dim designationName As String = Dg_Department.Rows(Dg_Department.SelectedCells(0).RowIndex).Cells("DepartmentSName").Value

            DepartmentManagement.DeleteDepartment(designationid, objError)

            ' A non-empty message from DeleteDepartment means failure; the failure is still
            ' audited before the error is shown, and the grid is not reloaded.
            If Not objError.Message = "" Then
                objAuditLog.UserName = Main.objLoginUser.Login
                objAuditLog.OperationType = "Delete Department " & designationName
                objAuditLog.Description = "Failure."

                'Function for generating audit log fields
                GenerateAuditLog(objAuditLog)

                'Function for storing audit log records
                AuditLogManagement.AddAuditLogDetails(objAuditLog)

                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                objAuditLog.UserName = Main.objLoginUser.Login
                objAuditLog.OperationType = "Delete Department " & designationName
                objAuditLog.Description = "Success."

                'Function for generating audit log fields
                GenerateAuditLog(objAuditLog)

                'Function for storing audit log records
                AuditLogManagement.AddAuditLogDetails(objAuditLog)

                MessageBox.Show("Department Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)


                ' Reloads the grid so the deleted row disappears and the record count and button
                ' states are recalculated.
                PopulateDatagrid()
            End If
        End If
    End Sub


    Private Sub PopulateDatagrid()


        Dim dv As New DataView

        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj

        DepartmentManagement.GetDepartmentList(dv, objError)

        ' On a load error the grid keeps its previous data source and the button states are left
        ' unchanged.
        If Not objError.Message = "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dg_Department.DataSource = dv

        lbl_TotalRecords.Text = "Total Records : " & " " & dv.Count
        ' An empty list leaves no row to act on, so edit and delete are turned off whatever the
        ' user's permissions are.
        If dv.Count = 0 Then
            btn_Edit.Enabled = False
            btn_Delete.Enabled = False
        Else
            If Main.objLoginUser.PermissionNameList.Contains("EditDepartments") Then
                btn_Edit.Enabled = True
            End If
            ' The department with Id 1 can never be deleted from this form. For example, if the
            ' selected row has Id 1, delete stays disabled even when the user holds
            ' "DeleteDepartments".
            If Dg_Department.SelectedRows(0).Cells("Id").Value = 1 Then
                btn_Delete.Enabled = False
            Else
                If Main.objLoginUser.PermissionNameList.Contains("DeleteDepartments") Then
                    btn_Delete.Enabled = True
                End If
            End If
        End If
    End Sub

    Private Sub Dg_Department_SelectionChanged(sender As Object, e As System.EventArgs) Handles Dg_Department.SelectionChanged
        If Dg_Department.SelectedRows.Count > 0 Then
            ' Applies the same Id 1 rule each time the user moves to another row, so delete is
            ' re-enabled only on other rows and only when permitted.
            If Dg_Department.SelectedRows(0).Cells("Id").Value = 1 Then
                btn_Delete.Enabled = False
            Else
                If Main.objLoginUser.PermissionNameList.Contains("EditDepartments") Then
                    btn_Edit.Enabled = True
                End If
                If Main.objLoginUser.PermissionNameList.Contains("DeleteDepartments") Then
                    btn_Delete.Enabled = True
                End If
            End If
        End If
    End Sub
    Private Sub GenerateAuditLog(ByRef objAuditLog As AuditLogs)

        'Get Ip Address
        Dim ipAddress As String = CommonFunctions.GetIpAddress()
        objAuditLog.IPAddress = ipAddress

        'Date and Time
        objAuditLog.LogDateTime = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")

        objAuditLog.URLDetail = "Department Form"

    End Sub

End Class
