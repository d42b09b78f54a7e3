' Fills the About dialog's labels from the shared Main.ObjMasterSettings, which LoadDetails first
' refreshes through MasterSettingsManagement. Form load and the return from the licence-key editor
' both call LoadDetails, so the labels are reread after that dialog closes.
Imports eTimeTrackLiteLibrary.Manage

Public Class frmAbout

    Private objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj

    Private Sub lnk_LiecenceURL_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_LiecenceURL.LinkClicked
        System.Diagnostics.Process.Start("http://www.licensing.example")
    End Sub

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadDetails()

    End Sub

    Private Sub lnk_GetLicenseKey_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_GetLicenseKey.LinkClicked
        Dim fLicence As New frmEditLicenceKey
        fLicence.Owner = Me
        fLicence.txt_LicenceKey.Text = lbl_LicenseKey.Text
        ' ShowDialog blocks until the editor closes, so the LoadDetails call after it sees any
        ' settings change made there.
        fLicence.ShowDialog()
        LoadDetails()
    End Sub


    Private Sub LoadDetails()
        ' The shared settings object is refreshed before any label reads it.
        MasterSettingsManagement.GetMasterSettingsDetails(Main.ObjMasterSettings, objError)
        lbl_SoftwareVersion.Text = Main.ObjMasterSettings.Version
        lbl_LicenseKey.Text = Main.ObjMasterSettings.License
        lbl_ActivationCode.Text = Main.ObjMasterSettings.ActivationCodeFromFile
        lbl_LicenseKey.Text = Main.ObjMasterSettings.License
        lbl_Noofemployee.Text = "(#Employees:" & Main.ObjMasterSettings.LEmployees & ")"
        lbl_NoofDevice.Text = "(#Device:" & Main.ObjMasterSettings.LDevices & ")"

        ' Both count labels are overridden on the device count alone, e.g. LDevices 1000 shows No
        ' Limit for employees too.
        If Main.ObjMasterSettings.LDevices >= 990 Then
            lbl_Noofemployee.Text = "(#Employees:No Limit)"
            lbl_NoofDevice.Text = "(#Device:No Limit)"
        End If

        ' With LEmployees 200, this shows 500 visitors and sets Label6 to the trial text. With
        ' 201, it shows No Limit.
        If Main.ObjMasterSettings.LEmployees <= 200 Then
            lbl_NoOfVisitors.Text = "(#Visitors:500)"
            Label6.Text = "Trial Version:"
        Else
            lbl_NoOfVisitors.Text = "(#Visitors:No Limit)"
        End If

    End Sub
End Class
