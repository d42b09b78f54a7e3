' A dialog that sets one overtime value, typed in minutes, on the attendance log records the
' caller places in arrAttendenceLogId, optionally marking them preserved. On success it raises
' IsDirty so the caller can detect the change after closing.
Imports eTimeTrackLiteLibrary
Public Class frmUpdateOverTime
    Public arrAttendenceLogId As ArrayList
    Public IsDirty As Boolean = False 'IsDirty = True on change of data

    Private Sub btn_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Update.Click
        Dim objError As New Data.Common.ErrorObj
        Dim IsPreserved As Boolean = chk_preserved.Checked
        Manage.AttendenceManagement.UpdateOverTime(arrAttendenceLogId, txt_OvertimeMin.Text, IsPreserved, objError)
        ' An empty message means success; any other text is shown and the dialog stays open for a
        ' retry.
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("OverTime Updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            IsDirty = True
            Me.Close()
        End If
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
End Class
