' Lets the user replace the stored licence key. On save, the typed key is checked against the
' activation code read from file, and only a valid key is written back through SaveLicenseKey. The
' key captured at load decides whether the blocked status is reset.
Imports eTimeTrackLiteLibrary

Public Class frmEditLicenceKey
    Private ActLicenseKey As String
    Private Sub btn_save_Click(sender As Object, e As EventArgs) Handles btn_save.Click
        Dim StrExpireDays As Integer
        Dim StrDeviceNumbers As Integer

        Dim LicenseKey As String = txt_LicenceKey.Text
        Dim IsOk As Boolean = False
        Dim IsValidLicense As Boolean = Manage.MasterSettingsManagement.ValidateLicense(LicenseKey, ObjMasterSettings.ActivationCodeFromFile, StrExpireDays, StrDeviceNumbers, IsOk, False, False)
        If IsValidLicense = False Then
            MessageBox.Show("Invalid License Key", "Invalid", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Only a changed key resets the status to "Not Blocked"; re-saving the same key leaves the
        ' stored status as it was.
        If ActLicenseKey <> LicenseKey Then
            ObjMasterSettings.LicenseStatus = "Not Blocked"
        End If
        ObjMasterSettings.License = txt_LicenceKey.Text
        ObjMasterSettings.ActivationCode = ObjMasterSettings.ActivationCodeFromFile
        Manage.MasterSettingsManagement.SaveLicenseKey(ObjMasterSettings)
        Me.Close()
    End Sub
    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub
    Private Sub frmEditLicenceKey_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Stores whatever text the box holds when Load runs, as the baseline that the save handler
        ' compares against.
        ActLicenseKey = txt_LicenceKey.Text
    End Sub
End Class
