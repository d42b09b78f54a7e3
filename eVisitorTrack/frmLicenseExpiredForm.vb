''' <summary>
''' Offers two exits: the log-off button closes the form, while the other hides it, shows frmAbout
''' as an owned modal dialog, then closes it once that dialog returns.
''' </summary>
Public Class frmLicenseExpiredForm

    Private Sub btn_logoff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_logoff.Click
        Me.Close()
    End Sub

    Private Sub btn_updatelicenseKety_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_updatelicenseKety.Click
        Me.Visible = False
        Dim frmAbout As New frmAbout
        frmAbout.Owner = Me
        frmAbout.ShowDialog()
        Me.Close()
    End Sub

End Class
