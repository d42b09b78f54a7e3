' Takes the trimmed verification code, passes it to ExtendExpiryDate, and reports success or an
' invalid-code error from its Boolean result. Button2 closes the dialog.
Imports eTimeTrackLiteLibrary.Manage.MasterSettingsManagement
Imports eTimeTrackLiteLibrary.Manage

Public Class frmExtendEvaluation

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Surrounding spaces are trimmed before checking. The form stays open on both outcomes, so
        ' another code can be tried.
        If ExtendExpiryDate(Trim(txt_VerificationCode.Text)) Then
            MessageBox.Show("Evalution Period extended Succefully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Invalid Code.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class
