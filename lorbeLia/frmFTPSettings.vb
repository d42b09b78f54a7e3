' Edits the FTP upload and proxy settings kept in the application's appSettings, and tests an FTP
' connection with them. Load copies each key into its control. Save validates the FTP fields,
' writes every key back to the executable's config file and then closes the form. The test button
' builds a directory-listing request from the current, unsaved field values. Two check boxes turn
' the matching groups of text boxes on or off.
Imports System.Configuration
Imports System.Web.Services
Imports System.Net

Public Class frmFTPSettings
    Private Sub FTPSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call LoadDetails()
    End Sub

    Sub LoadDetails()
        txt_HostName.Text = ConfigurationManager.AppSettings("FtpServer")
        txt_UserName.Text = ConfigurationManager.AppSettings("FtpUserName")
        txt_Password.Text = ConfigurationManager.AppSettings("FtpPassword")
        txt_FTPDeviceLogsDirectory.Text = ConfigurationManager.AppSettings("FtpDeviceLogsDirectory")
        txt_FTPAttLogsDirectory.Text = ConfigurationManager.AppSettings("FtpAttLogsDirectory")
        ' The stored text is converted to Boolean implicitly, so it must be text VB accepts, such
        ' as the "True"/"False" the save writes. Setting Checked raises CheckedChanged only when
        ' the value differs, which syncs the enabled state of the FTP fields.
        Chk_IsFTPUpload.Checked = ConfigurationManager.AppSettings("IsFTPUpload")

        chk_IsProxyEnable.Checked = ConfigurationManager.AppSettings("IsProxyServerEnable")
        txt_ProxyAddress.Text = ConfigurationManager.AppSettings("ProxyServer")
        txt_ProxyUserName.Text = ConfigurationManager.AppSettings("ProxyUserName")
        txt_ProxyPassword.Text = ConfigurationManager.AppSettings("ProxyPassword")

    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        Dim Msg As String = ValidateFTPDetails()

        ' An empty string from ValidateFTPDetails means valid. Any other value is the first
        ' failure, shown alone, and nothing is written.
        If Msg <> "" Then
            MessageBox.Show(Msg, "Message", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Opens the config file of the running executable for writing. Each key below must already
        ' exist there, because the indexer is assigned without adding entries.
        Dim config As System.Configuration.Configuration = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)

        config.AppSettings.Settings("IsProxyServerEnable").Value = chk_IsProxyEnable.Checked.ToString()
        config.AppSettings.Settings("ProxyServer").Value = txt_ProxyAddress.Text
        config.AppSettings.Settings("ProxyUserName").Value = txt_ProxyUserName.Text
        config.AppSettings.Settings("ProxyPassword").Value = txt_ProxyPassword.Text

        config.AppSettings.Settings("FtpServer").Value = txt_HostName.Text
        config.AppSettings.Settings("FtpDeviceLogsDirectory").Value = txt_FTPDeviceLogsDirectory.Text
        config.AppSettings.Settings("FtpAttLogsDirectory").Value = txt_FTPAttLogsDirectory.Text
        config.AppSettings.Settings("FtpUserName").Value = txt_UserName.Text
        config.AppSettings.Settings("FtpPassword").Value = txt_Password.Text
        config.AppSettings.Settings("IsFTPUpload").Value = Chk_IsFTPUpload.Checked.ToString()

        ' Modified mode writes only the settings whose values changed.
        config.Save(ConfigurationSaveMode.Modified)

        ' Runs after the save, because the file write alone does not update the AppSettings values
        ' already read in this process.
        eTimeTrackLiteLibrary.Utilities.CommonFunctions.RefreshAppSettings()
        MessageBox.Show("FTP Details Saved Sucessfully", "Sucess", MessageBoxButtons.OK)
        Me.Close()
    End Sub

    ''' <summary>
    ''' The checks run in a fixed order and stop at the first empty field. Whitespace-only text
    ''' passes. They also run when FTP upload is unchecked and the fields are disabled.
    ''' </summary>
    Function ValidateFTPDetails() As String
        If txt_HostName.Text = "" Then
            Return "Please enter the Host Name"
        End If
        If txt_UserName.Text = "" Then
            Return "Please enter the User Name"
        End If
        If txt_Password.Text = "" Then
            Return "Please enter the Password"
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Only enables or disables the fields. Their text is kept and still saved.
    ''' </summary>
    Private Sub IsFTPUpload_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_IsFTPUpload.CheckedChanged
        If Chk_IsFTPUpload.Checked Then
            txt_HostName.Enabled = True
            txt_UserName.Enabled = True
            txt_Password.Enabled = True
            txt_FTPDeviceLogsDirectory.Enabled = True
            txt_FTPAttLogsDirectory.Enabled = True
        Else
            txt_HostName.Enabled = False
            txt_UserName.Enabled = False
            txt_Password.Enabled = False
            txt_FTPDeviceLogsDirectory.Enabled = False
            txt_FTPAttLogsDirectory.Enabled = False
        End If
    End Sub
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

#Region "FTPConnection Testing"

    Private Sub btn_TestFTP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TestFTP.Click

        Dim HostName As String
        Dim PassWord As String
        Dim UserName As String

        ' Uses the typed values, so a connection can be tested before saving.
        Using Client As New WebClient()
            HostName = txt_HostName.Text
            UserName = txt_UserName.Text
            PassWord = txt_Password.Text

            Try
                Client.BaseAddress = "ftp://" + HostName
                Client.Credentials = New NetworkCredential(UserName, PassWord)

                If chk_IsProxyEnable.Checked Then
                    Dim ProxyServer As String = txt_ProxyAddress.Text
                    Dim ProxyPassword As String
                    Dim ProxyUserName As String = txt_ProxyUserName.Text
                    ProxyPassword = txt_ProxyPassword.Text
                    Dim myproxy As New WebProxy()

                    ' The proxy text must be an absolute URI with a scheme. A bare host name makes
                    ' Uri throw, and the Catch below shows that as the error.
                    myproxy.Address = New Uri(ProxyServer)
                    myproxy.Credentials = New NetworkCredential(ProxyUserName, ProxyPassword)
                    Client.Proxy = myproxy
                End If
                ' Lists the server's root folder with the same credentials and proxy as the uploads.
                Dim Request As FtpWebRequest = CType(WebRequest.Create(Client.BaseAddress), FtpWebRequest)
                Request.Method = WebRequestMethods.Ftp.ListDirectory
                Request.Credentials = Client.Credentials
                Request.Proxy = Client.Proxy
                ' Only getting a response matters here. The listing is never read, and disposing
                ' the response closes the connection.
                Using Response As FtpWebResponse = CType(Request.GetResponse(), FtpWebResponse)
                End Using
                MessageBox.Show("FTP connection established successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                ' Any failure, whether bad credentials, a wrong host or a proxy error, is reported
                ' only through the exception message.
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Using

    End Sub

    ''' <summary>
    ''' Mirrors the FTP check box for the three proxy fields, which the test reads only while this
    ''' box is checked.
    ''' </summary>
    Private Sub chk_IsProxyEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_IsProxyEnable.CheckedChanged
        If chk_IsProxyEnable.Checked Then
            txt_ProxyAddress.Enabled = True
            txt_ProxyUserName.Enabled = True
            txt_ProxyPassword.Enabled = True
        Else
            txt_ProxyAddress.Enabled = False
            txt_ProxyUserName.Enabled = False
            txt_ProxyPassword.Enabled = False
        End If
    End Sub

#End Region

End Class
