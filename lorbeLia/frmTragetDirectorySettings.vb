Imports System.Configuration

''' <summary>The export folders and file names that the device-log and attendance exports read
''' from the program's appSettings.</summary>
Public Class frmTragetDirectorySettings

    ''' <summary>
    ''' A key missing from appSettings gives Nothing, and a TextBox shows Nothing as empty text. So
    ''' the form opens with blank fields rather than failing.
    ''' </summary>
    Private Sub frmTragetDirectorySettings_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        txt_DeviceLogsDirectoryPath.Text = ConfigurationManager.AppSettings("DeviceLogsDirectoryPath")
        txt_AttendanceLogsDirectoryPath.Text = ConfigurationManager.AppSettings("AttendanceLogsDirectoryPath")
        txt_prefixText.Text = ConfigurationManager.AppSettings("prefixText")
        txt_FileNameFormat.Text = ConfigurationManager.AppSettings("FileNameFormat")
        txt_FileExtension.Text = ConfigurationManager.AppSettings("FileExtension")
        drp_FieldSeperartor.SelectedItem = ConfigurationManager.AppSettings("FieldSeperartor")
    End Sub

    Private Sub btn_Save_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Save.Click
        ' Only the file name format and the extension are required. The two folders, the prefix
        ' and the separator may be saved empty.
        If txt_FileNameFormat.Text = "" Or txt_FileExtension.Text = "" Then
            MessageBox.Show("Please enter the File Name Format and the File Extension.", "Message", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' With ConfigurationUserLevel.None the program's own .config file is opened. Settings(key)
        ' gives Nothing for a key that file lacks, so the assignments below throw a
        ' NullReferenceException unless all six keys are already present.
        Dim config As System.Configuration.Configuration = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)
        config.AppSettings.Settings("DeviceLogsDirectoryPath").Value = txt_DeviceLogsDirectoryPath.Text
        config.AppSettings.Settings("AttendanceLogsDirectoryPath").Value = txt_AttendanceLogsDirectoryPath.Text
        config.AppSettings.Settings("prefixText").Value = txt_prefixText.Text
        config.AppSettings.Settings("FileNameFormat").Value = txt_FileNameFormat.Text
        config.AppSettings.Settings("FileExtension").Value = txt_FileExtension.Text
        config.AppSettings.Settings("FieldSeperartor").Value = CStr(drp_FieldSeperartor.SelectedItem)
        ' ConfigurationManager.AppSettings keeps serving the values it cached before this save
        ' until the appSettings section is refreshed. That is why the refresh call comes after the
        ' save and not before it.
        config.Save(ConfigurationSaveMode.Modified)
        eTimeTrackLiteLibrary.Utilities.CommonFunctions.RefreshAppSettings()
        MessageBox.Show("Target Directory Settings Saved Sucessfully", "Sucess", MessageBoxButtons.OK)
        Me.Close()
    End Sub

    Private Sub btn_Browse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_BrowseDeviceLogs.Click, btn_BrowseAttendanceLogs.Click
        ' One handler serves both browse buttons. Any sender other than the device-logs button
        ' fills the attendance-logs path.
        Dim Target As TextBox = If(sender Is btn_BrowseDeviceLogs, txt_DeviceLogsDirectoryPath, txt_AttendanceLogsDirectoryPath)
        FolderBrowserDialog1.SelectedPath = Target.Text
        ' Cancelling the dialog leaves the text box as it was.
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then Target.Text = FolderBrowserDialog1.SelectedPath
    End Sub

    Private Sub btn_Close_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
End Class
