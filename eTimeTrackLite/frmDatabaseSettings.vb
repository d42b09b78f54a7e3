Imports eTimeTrackLiteLibrary

''' <summary>The database the programs share: its file, read and saved through SettingsManagement.
''' An empty path means eTimeTrackLite1.mdb in the program folder.</summary>
Public Class frmDatabaseSettings

    Private Sub frmDatabaseSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' These are filled by GetDBSettings, but only DatabasePath is shown on this form.
        Dim DatabaseType As String = "", ServerName As String = "", DatabasePath As String = "", DatabaseName As String = ""
        Dim WindowsAuthentication As Boolean, UserId As String = "", Password As String = "", Port As String = "", ServiceName As String = ""
        Dim ErrObj As New Data.Common.ErrorObj
        Manage.SettingsManagement.GetDBSettings(DatabaseType, ServerName, DatabasePath, DatabaseName, WindowsAuthentication, UserId, Password, Port, ServiceName, ErrObj)
        If ErrObj.Message <> "" Then
            MessageBox.Show(ErrObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End If
        ' Runs even after an error message, so the box then shows whatever DatabasePath holds,
        ' starting from an empty string.
        txt_DatabasePath.Text = DatabasePath
    End Sub

    Private Sub btn_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Browse.Click
        Dim Dialog As New SaveFileDialog
        Dialog.Filter = "Database (*.mdb)|*.mdb|All files (*.*)|*.*"
        ' With OverwritePrompt off, the user can pick an existing database or name a new file
        ' without a warning, and Cancel leaves the box unchanged.
        Dialog.OverwritePrompt = False
        If Dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txt_DatabasePath.Text = Dialog.FileName
        End If
    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        Dim ErrObj As New Data.Common.ErrorObj
        ' The type is always saved as "SQLite", and server, name, credentials, port and service
        ' are saved empty, whatever GetDBSettings returned; a blank path is saved as an empty
        ' string.
        Manage.SettingsManagement.SaveDBSettings("SQLite", "", Trim(txt_DatabasePath.Text), "", False, "", "", "", "", ErrObj)
        If ErrObj.Message <> "" Then
            MessageBox.Show(ErrObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If
        ' Reached only when the save reported no error; on failure the form stays open and
        ' UnloadDB is not called.
        DatabaseConnection.UnloadDB(True)
        Me.Close()
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

End Class
