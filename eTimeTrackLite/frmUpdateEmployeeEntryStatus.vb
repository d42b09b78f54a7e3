' A dialog that applies one approval flag, one remark and one approver to a batch of employee
' entries of the kind named in UpdateName. Before showing it, the caller fills UpdateName,
' isApprovedValue and the two lists. Load sets the title and message text. The checkbox keeps the
' approver box in step with the logged-in user. The update button sends everything to the library
' in one call. IsDirty then tells the caller whether that call succeeded.
Imports eTimeTrackLiteLibrary

Public Class frmUpdateEmployeeEntryStatus


    Public UpdateName As String

    ''' <summary>
    ''' Filled by the caller and passed unchanged to UpdateMultipleEmployeeEntries, together with
    ''' ManualEntryTableList.
    ''' </summary>
    Public EmployeeEntryList As New ArrayList
    Public ManualEntryTableList As New ArrayList
    Private ObjError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    Public IsDirty As Boolean = False

    ''' <summary>
    ''' Starts as UpdateName and is replaced with a readable phrase for Leave, OD and ManualLog.
    ''' </summary>
    Private MessageName As String

    Public isApprovedValue As Integer


    Private Sub frmUpdateEmployeeEntryStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MessageName = UpdateName
        ' The Integer converts to Boolean, so 0 unchecks and any nonzero value checks.
        chk_IsApproved.Checked = isApprovedValue

        If chk_IsApproved.Checked = True Then
            txt_ApprovedBy.Text = Main.objLoginUser.Login
        Else
            txt_ApprovedBy.Text = ""
        End If
        ' For any other UpdateName, the title stays unchanged.
        If UpdateName = "Leave" Then
            Me.Text = "Update Employee " & UpdateName & " Entries"
            MessageName = "Leave Entries"

        ElseIf UpdateName = "OD" Then
            Me.Text = "Update Employee " & UpdateName & " Entries"
            MessageName = "OD Entries"

        ElseIf UpdateName = "ManualLog" Then
            Me.Text = "Update Employee " & UpdateName & " Entries"
            MessageName = "Manual Log Entries"
        End If
    End Sub

    Private Sub btn_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_update.Click
        ' A fresh error object keeps a message from an earlier failed attempt from marking this
        ' one as failed.
        ObjError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        If Txt_Remarks.Text = "" Then
            MessageBox.Show("Enter Remarks.")
            Exit Sub
        End If
        Dim approved_By As String
        Dim Login As String = Main.objLoginUser.Login
        ' VB converts True to -1, not 1, and False to 0.
        Dim Is_Approve As Integer = chk_IsApproved.Checked
        Dim Remarks As String = Txt_Remarks.Text
        If chk_IsApproved.Checked = True Then
            approved_By = txt_ApprovedBy.Text
        Else
            approved_By = ""
        End If

        eTimeTrackLiteLibrary.Manage.EmployeeManagement.UpdateMultipleEmployeeEntries(EmployeeEntryList, Is_Approve, Remarks, UpdateName, approved_By, Login, ManualEntryTableList, ObjError)

        ' On failure the error message is shown, the dialog stays open and IsDirty stays False.
        If ObjError.Message = Nothing Then
            MessageBox.Show("Employee  " & MessageName & "  Updated Sucessfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            IsDirty = True
            Me.Close()
        Else
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub chk_IsApproved_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_IsApproved.CheckedChanged
        If chk_IsApproved.Checked = True Then
            txt_ApprovedBy.Text = Main.objLoginUser.Login
        Else
            txt_ApprovedBy.Text = ""
        End If
    End Sub

End Class
