Imports eTimeTrackLiteLibrary

''' <summary>Changes the password of the logged-in user: old, new and confirmed password.</summary>
Public Class frmChangePassword

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        ' Or evaluates both sides, and a blank in either field stops here; the confirm field is
        ' checked only in the next step.
        If txt_OldPassword.Text = "" Or txt_NewPassword.Text = "" Then
            MessageBox.Show("Please Enter Old and New Password.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If
        If txt_NewPassword.Text <> txt_ConfirmPassword.Text Then
            MessageBox.Show("New Password and Confirm Password do not match.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If
        Dim ErrObj As New Data.Common.ErrorObj
        ' The old and new passwords are passed as plain text, and an empty Message on ErrObj means
        ' the change succeeded.
        Manage.UserManagement.ChangePassword(Main.objLoginUser.UserId, txt_OldPassword.Text, txt_NewPassword.Text, ErrObj)
        If ErrObj.Message <> "" Then
            MessageBox.Show(ErrObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If
        ' Reached only after ChangePassword reported no error, so a failed change leaves the
        ' cached Password as it was; the cache gets the form returned by getEncryptedPassword, not
        ' the typed text.
        Main.objLoginUser.Password = Utilities.EncryptPassword.getEncryptedPassword(txt_NewPassword.Text)
        MessageBox.Show("Password changed successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

End Class
