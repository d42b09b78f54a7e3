Imports System.IO

''' <summary>
''' Edits the logs web server settings held in Main (upload on/off, server address, user name and
''' password) and writes them to WebDownloaderSettings.txt beside the executable, which Main reads
''' back at start. The downloader sends each punch to Main.WebServer + "/Webservice.asmx".
''' </summary>
Public Class Frm_WebDownloaderSettings

    Private Sub Frm_WebDownloaderSettings_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        chk_IsDownloadToWeb.Checked = Main.IsDownloadToWeb
        txt_WebServer.Text = Main.WebServer
        txt_UserName.Text = Main.WebServerUserName
        txt_Password.Text = Main.WebServerPassword
    End Sub

    Private Sub btn_Save_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Save.Click
        If chk_IsDownloadToWeb.Checked And (txt_WebServer.Text = "" Or txt_UserName.Text = "") Then
            MessageBox.Show("Please enter the Web Server and the User Name.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Try
            File.WriteAllLines(AppDomain.CurrentDomain.BaseDirectory + "\WebDownloaderSettings.txt", New String() {chk_IsDownloadToWeb.Checked.ToString(), txt_WebServer.Text.TrimEnd("/"c), txt_UserName.Text, eTimeTrackLiteLibrary.Utilities.Encryption64.Encrypt(txt_Password.Text, "WebDownloaderSettings")})
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        Main.IsDownloadToWeb = chk_IsDownloadToWeb.Checked
        Main.WebServer = txt_WebServer.Text.TrimEnd("/"c)
        Main.WebServerUserName = txt_UserName.Text
        Main.WebServerPassword = txt_Password.Text
        MessageBox.Show("Web Downloader Settings Saved Sucessfully", "Sucess", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

    Private Sub btn_Close_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
End Class
