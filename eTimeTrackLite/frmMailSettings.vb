' Edits the SMTP mail settings in a dialog. On load, GetMailSettingDetails fills the controls from
' MailManagement.GetMailDetails and keeps the stored, already-encrypted password in
' lblSMTPPassword. UpdateMailSetting reads the controls back, encrypts only a newly typed
' password, checks the port, and saves through MailManagement.UpdateMailDetails. Both methods
' replace the shared objError before each call and treat a non-empty Message as failure.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Public Class frmMailSettings
    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj

    Private Sub frm_MailSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetMailSettingDetails()
    End Sub
    Private Sub Btn_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Update.Click
        UpdateMailSetting()
    End Sub
    Private Sub Btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Close.Click
        Me.Close()
    End Sub
    Public Sub UpdateMailSetting()
        Dim objMailData As New eTimeTrackLiteLibrary.Data.Master.MailDetails
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        objMailData.SMTPHost = Txt_SmtpHost.Text
        objMailData.EnableSSL = Chk_EnableSSL.CheckState
        objMailData.SMTPUserName = Txt_UserName.Text
        objMailData.email = txt_email.Text
        ' When the box still holds this literal, the stored encrypted value from lblSMTPPassword
        ' is saved again, so it is not encrypted a second time.
        If txt_Password.Text = "xxxxxxxx" Then
            objMailData.SMTPPassword = lblSMTPPassword.Text
        Else
            objMailData.SMTPPassword = eTimeTrackLiteLibrary.Utilities.Encryption64.Encrypt(txt_Password.Text, "CHANGEME")
        End If
        ' An empty port is saved as 0. Non-numeric input such as "25a" shows an error and returns
        ' before anything is saved.
        If Txt_Port.Text = "" Then
            objMailData.Port = 0
        Else
            If eTimeTrackLiteLibrary.Utilities.CommonFunctions.ValidateInteger(Txt_Port.Text) = False Then
                MessageBox.Show("Please Enter Valid Port No.It should be Numeric.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            objMailData.Port = CInt(Txt_Port.Text)
        End If

        eTimeTrackLiteLibrary.Manage.MailManagement.UpdateMailDetails(objMailData, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("Mail Settings Updated Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        
    End Sub
    Public Sub GetMailSettingDetails()
        Dim objMailData As New eTimeTrackLiteLibrary.Data.Master.MailDetails
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        eTimeTrackLiteLibrary.Manage.MailManagement.GetMailDetails(objMailData, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message)
        Else
            Txt_SmtpHost.Text = objMailData.SMTPHost
            ' Port is converted implicitly to text, so a saved 0 reappears as "0" rather than an
            ' empty box.
            Txt_Port.Text = objMailData.Port
            Chk_EnableSSL.Checked = objMailData.EnableSSL
            Txt_UserName.Text = objMailData.SMTPUserName
            lblSMTPPassword.Text = objMailData.SMTPPassword
            txt_email.Text = objMailData.email
        End If

    End Sub
 
    Private Sub btn_test_Click(sender As System.Object, e As System.EventArgs) Handles btn_test.Click
        ' Using disposes the test form once its modal dialog closes, and Owner keeps that form
        ' above this one.
        Using frmTestMail As New frmSendTestEmail
            frmTestMail.Owner = Me
            frmTestMail.ShowDialog()
        End Using
    End Sub
End Class
