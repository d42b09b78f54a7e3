' Shows the downloader settings form, where the user edits the program-wide values for download
' interval, text download, download folder and auto login, and saves them. On load, LoadSettings
' copies those values into the controls. Update runs the checks first, then writes the values
' back, then persists them through DatabaseConnection.SaveDownloaderSettings. The Change button
' picks the folder, and the link opens a separate log-format dialog.
Imports eTimeTrackLiteLibrary

Public Class frmSettings

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Public Sub LoadSettings()
        txt_DownloadInterval.Text = CStr(DownloadInterval)
        chk_TextDownload.Checked = DownloadText
        txt_filepath.Text = DownLoadPath
        chk_AutoLogin.Checked = AutoLogin
    End Sub

    Private Sub btn_Change_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Change.Click
        ' Seeds the dialog with the current path so browsing starts there; an empty box leaves the
        ' dialog's own default in place.
        If txt_filepath.Text <> "" Then
            FolderBrowserDialog1.SelectedPath = txt_filepath.Text
        End If
        ' The dialog result is not checked, so Cancel leaves SelectedPath at the seeded value and
        ' the box ends up unchanged.
        FolderBrowserDialog1.ShowDialog()
        If FolderBrowserDialog1.SelectedPath <> "" Then
            txt_filepath.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub btn_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Update.Click
        If Not Utilities.CommonFunctions.ValidateInteger(txt_DownloadInterval.Text) Then
            MessageBox.Show("Please enter Download Interval as a numeric value.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Catches values that pass the integer check but are below 1; for example "0" gives 0.0 <
        ' 1.0 and is rejected before anything is assigned.
        If CDbl(txt_DownloadInterval.Text) < 1.0 Then
            MessageBox.Show("Download Interval should be Greater than 0.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        DownloadInterval = CInt(txt_DownloadInterval.Text)
        DownloadText = chk_TextDownload.Checked
        DownLoadPath = txt_filepath.Text
        AutoLogin = chk_AutoLogin.Checked

        ' With auto login on, the currently signed-in user's login and password are stored for the
        ' next start; otherwise any stored credentials are blanked.
        If AutoLogin Then
            User = objLoginUser.Login
            Password = objLoginUser.APassword
        Else
            User = ""
            Password = ""
        End If

        ' Runs only after every value above has been assigned, so the saved record matches what
        ' the program now uses.
        DatabaseConnection.SaveDownloaderSettings(DownloadInterval, DownloadText, DownLoadPath, AutoLogin, User, Password)
        MessageBox.Show("Settings Saved Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

    Private Sub frmSettings_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        LoadSettings()
    End Sub

    Private Sub lnk_SelectFormat_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lnk_SelectFormat.LinkClicked
        ' Shown modally, so this form waits until the format dialog is closed.
        Dim objSettings As New frmCustomFormatLogs
        objSettings.ShowDialog()
    End Sub
End Class
