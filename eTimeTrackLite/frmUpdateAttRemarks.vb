' Saves one remark text onto every attendance log whose Id the caller put in arrAttendenceLogId.
' On success it empties that list, sets IsDirty for the caller and closes; on failure it shows the
' library's message and stays open.
Imports eTimeTrackLiteLibrary
Public Class frmUpdateAttRemarks
    Public arrAttendenceLogId As ArrayList
    Public IsDirty As Boolean = False
    Private Sub btn_Save_Click(sender As System.Object, e As System.EventArgs) Handles btn_Save.Click
        Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Manage.AttendenceManagement.UpdateAttRemarks(arrAttendenceLogId, txt_AttRemarks.Text, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            ' Cleared only after success, so a failed save keeps the Ids for another try.
            arrAttendenceLogId.Clear()
            MessageBox.Show("Att Remarks Updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            IsDirty = True
            Me.Close()
        End If
    End Sub

    Private Sub btn_Close_Click(sender As System.Object, e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
End Class
