' Edits one department record. On load it either fills the text boxes and the heads grid from the
' stored department, or, for a new department (id 0), removes the second tab. Saving copies the
' fields into ObjDepartment, adds or updates depending on whether the id is still 0, and writes an
' audit entry marked success or failure. The heads grid's context menu adds heads chosen in
' another dialog or deletes the selected rows, then reloads the grid. IsDirty and Main.LastAddedId
' carry the outcome back to the rest of the program.
Imports eTimeTrackLiteLibrary
Public Class frmDepartmentDetails
    Public EmployeeList As New ArrayList
    ''' <summary>
    ''' The caller sets DepartmentId before the form loads. A value of 0 means a new department, and
    ''' the load, save and context menu handlers all branch on it.
    ''' </summary>
    Public ObjDepartment As New Data.Master.Department
    ''' <summary>
    ''' Only set to True after a successful add or update; nothing in this form sets it back to
    ''' False.
    ''' </summary>
    Public IsDirty As Boolean = False
    Private Sub frmDepartmentDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TabControl1.SelectedIndex = 0
        If ObjDepartment.DepartmentId <> 0 Then
            If ObjDepartment.DepartmentId = 1 Then
                txt_DepartmentFullName.Enabled = False         'Disable name and short name as Unassigned department is our reference dept. code
                txt_DepartmentShortName.Enabled = False
            End If
            btn_Add.Text = "Update"
            LoadDetails()
            LoadDepartmentHeads()
        Else
            ' A new department has no id to attach heads to, so the heads tab at index 1 is
            ' removed.
            TabControl1.TabPages.RemoveAt(1)
        End If
    End Sub

    Private Sub LoadDepartmentHeads()
        Dim dv As New DataView
        Dim objerror As New Data.Common.ErrorObj
        ' Failure is reported through objerror.Message, where an empty string means success.
        ' EmployeeId is hidden rather than dropped because the remove handler reads it from each
        ' selected row.
        Manage.DepartmentManagement.GetDepartmentHeads(ObjDepartment.DepartmentId, dv, objerror)
        If objerror.Message <> "" Then
            MessageBox.Show(objerror.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            dg_DepartmentHeads.DataSource = dv
            dg_DepartmentHeads.Columns("EmployeeId").Visible = False
        End If
    End Sub

    Private Sub btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click
        '**Update Audit Logs
        Dim objAudit As New Data.Master.AuditLogs
        objAudit.AuditLogType = "AdminAuditLogs"
        objAudit.UserName = Main.objLoginUser.Login
        ' The audit entry gets its IP, timestamp and source before the save. Each branch then adds
        ' the operation and the Success or Failure description before it is written.
        GenerateAuditLog(objAudit)

        Dim ObjError As New Data.Common.ErrorObj
        ' The two names are trimmed, but the description is stored exactly as typed.
        ObjDepartment.DepartmentFullName = Trim(txt_DepartmentFullName.Text)
        ObjDepartment.DepartmentShortName = Trim(txt_DepartmentShortName.Text)
        ObjDepartment.Description = txt_Description.Text
        ' An id of 0 takes the add path, which closes the form on success. Any other id updates
        ' and keeps the form open.
        If ObjDepartment.DepartmentId = 0 Then
            objAudit.OperationType = "Add Department" & " " & ObjDepartment.DepartmentShortName
            Manage.DepartmentManagement.AddDepartment(ObjDepartment, ObjError)
            If ObjError.Message <> "" Then
                objAudit.Description = "Failure."
                Manage.AuditLogManagement.AddAuditLogDetails(objAudit)
                MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                objAudit.Description = "Success."
                Manage.AuditLogManagement.AddAuditLogDetails(objAudit)
                MessageBox.Show("Department Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Me.Close()
            End If

        Else
            objAudit.OperationType = "Update Department" & " " & ObjDepartment.DepartmentShortName
            Manage.DepartmentManagement.UpdateDepartment(ObjDepartment, ObjError)
            If ObjError.Message <> "" Then
                objAudit.Description = "Failure."
                Manage.AuditLogManagement.AddAuditLogDetails(objAudit)
                MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                objAudit.Description = "Success."
                Manage.AuditLogManagement.AddAuditLogDetails(objAudit)
                MessageBox.Show("Department Updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                ' After a successful update the form stays open, so the heads grid is refreshed in
                ' place.
                LoadDepartmentHeads()
            End If
        End If
        ' Runs after either branch, whether the save succeeded or failed.
        Main.LastAddedId = ObjDepartment.DepartmentId
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub LoadDetails()
        Dim ObjError As New Data.Common.ErrorObj
        ' Looks the record up by the id already on ObjDepartment. On error, the Update button is
        ' disabled so empty fields cannot be saved over the record.
        Manage.DepartmentManagement.GetDepartmentDetailsById(ObjDepartment, ObjError)
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            btn_Add.Enabled = False
            Return
        End If
        txt_DepartmentFullName.Text = ObjDepartment.DepartmentFullName
        txt_DepartmentShortName.Text = ObjDepartment.DepartmentShortName
        txt_Description.Text = ObjDepartment.Description
    End Sub


    Private Sub AddDepartmentHeadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddDepartmentHeadToolStripMenuItem.Click
        If ObjDepartment.DepartmentId <> 0 Then
            Dim objerror As New Data.Common.ErrorObj
            Dim frm_employees As New frmAddDepartmentHead
            frm_employees.StartPosition = FormStartPosition.CenterScreen
            frm_employees.DepartmentId = ObjDepartment.DepartmentId
            If frm_employees.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Every id from the dialog is converted with CInt and inserted. One objerror is
                ' shared by all the calls and checked only after the loop, so a failed insert does
                ' not stop the later ones.
                EmployeeList = frm_employees.EmployeeList
                For i As Integer = 0 To EmployeeList.Count - 1
                    Manage.DepartmentManagement.AddEditDepartmentHeads(ObjDepartment.DepartmentId, CInt(EmployeeList(i)), objerror)
                Next
                If objerror.Message <> "" Then
                    MessageBox.Show(objerror.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Department head added successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                LoadDepartmentHeads()
                ' Switches to the heads tab so the refreshed list is visible.
                TabControl1.SelectedIndex = 1
            End If
        End If
    End Sub

    Private Sub RemoveDepartmentHeadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveDepartmentHeadToolStripMenuItem.Click
        Dim i As Integer = 0
        Dim objerror As New Data.Common.ErrorObj

        ' Deletes each selected row by its hidden EmployeeId. Rows are not removed from the grid
        ' during the loop, so index i stays valid; the grid is rebuilt from the store afterwards.
        While i < dg_DepartmentHeads.Rows.Count
            If dg_DepartmentHeads.Rows(i).Selected = True Then
                Manage.DepartmentManagement.DeleteDepartmentHeads(ObjDepartment.DepartmentId, dg_DepartmentHeads.Rows(i).Cells("EmployeeId").Value, objerror)
            End If

            i = i + 1
        End While

        ' A single error message is shown for the whole batch, checked once after every selected
        ' row has been processed.
        If objerror.Message <> "" Then
            MessageBox.Show(objerror.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        LoadDepartmentHeads()
        TabControl1.SelectedIndex = 1
    End Sub

    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        ' Add is offered only for a saved department (id above 0), and Remove only while at least
        ' one row is selected.
        If ObjDepartment.DepartmentId <= 0 Then
            AddDepartmentHeadToolStripMenuItem.Enabled = False
        Else
            AddDepartmentHeadToolStripMenuItem.Enabled = True
        End If

        If dg_DepartmentHeads.SelectedRows.Count = 0 Then
            RemoveDepartmentHeadToolStripMenuItem.Enabled = False
        Else
            RemoveDepartmentHeadToolStripMenuItem.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Generate Audit Log Entries
    ''' </summary>
    ''' <param name="objAuditLog"></param>
    ''' <remarks></remarks>
    Private Sub GenerateAuditLog(ByRef objAuditLog As Data.Master.AuditLogs)
        ' Stamps the entry with the client IP, the local time formatted as year-month-day and
        ' 24-hour time, and a fixed source name.
        Dim Client_Ip As String = Utilities.CommonFunctions.GetIpAddress
        objAuditLog.IPAddress = Client_Ip
        objAuditLog.LogDateTime = Date.Now.ToString("yyyy-MM-dd HH:mm:ss")
        objAuditLog.URLDetail = "Department Form"
    End Sub

End Class
