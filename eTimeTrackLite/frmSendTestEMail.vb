' Sends a fixed test message to an address the user types, reporting the mail library's result and
' then closing the form. An empty or badly formed address stops the send with a notice and leaves
' the form open.
Imports eTimeTrackLiteLibrary.Utilities

Public Class frmSendTestEmail

#Region "Bottom Button Events"

    Private Sub btn_send_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_send.Click
        Dim _toMail, _Message, _Subject, _Result As String

        _toMail = txt_email.Text
        If txt_email.Text = "" Then
            MessageBox.Show("Please enter eMail Address.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If Not CommonFunctions.IsValidEMailAddress(_toMail) Then
            MessageBox.Show("Please enter Valid eMail Address.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        _Subject = "Hi"
        _Message = "Hi,This is test Mail."
        _Result = eTimeTrackLiteLibrary.Manage.MailManagement.Sendmail(_toMail, _Subject, _Message, True, False)

        ' An empty return is treated as success; any other returned text is shown to the user as
        ' the failure reason.
        If _Result = "" Then
            MessageBox.Show("eMail Sent successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show(_Result, "Failure", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        ' Both outcomes close the form, so retrying after a failed send means reopening it.
        Me.Close()
    End Sub

    Private Sub btn_Close_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

#End Region

End Class
