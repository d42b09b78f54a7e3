' Edits the mail alert settings: whether device status and log record count mails are sent, their
' hour intervals, a record count threshold and the recipient address. On load the controls are
' filled from shared fields on Main. Save validates the inputs, rewrites MailerSettings.txt in the
' application folder, and copies the control values back into Main and closes only if that write
' succeeded. The test mail button reuses the address check and sends through the library's
' Sendmail, where an empty return string means success.
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

Public Class Frm_MailSettings

    Private Sub Frm_MailSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadSettings()
    End Sub

    ''' <summary>
    ''' Each check shows a message and exits before anything is written, so a rejected save leaves
    ''' both the file and Main untouched.
    ''' </summary>
    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click

        If chk_DeviceStatusMail.CheckState = CheckState.Checked Then
            If NUD_DeviceStatus.Value = 0 Then
                MessageBox.Show("Please enter the Hours for sending the device status mail", "Send Device Status Mail ", MessageBoxButtons.OK)
                Exit Sub
            End If
        End If

        If Chk_LogCountStatusMail.CheckState = CheckState.Checked Then
            If NUD_LogRecordCount.Value = 0 Then
                MessageBox.Show("Please enter the Hours for sending the device log record count status mail", "Send Device Log Record Count Status Mail ", MessageBoxButtons.OK)
                Exit Sub
            End If
            ' Empty text is rejected first, so CInt is only reached with some text to convert.
            If Msk_Txt_LogRecordCount.Text = "" Then
                MessageBox.Show("Please enter  device log record count value", "Send Device Log Record Count Status Mail", MessageBoxButtons.OK)
                Exit Sub
            Else
                If CInt(Msk_Txt_LogRecordCount.Text) <= 0 Then
                    MessageBox.Show("Log record count value should be greater than 0 ", "Send Device Log Record Count Status Mail", MessageBoxButtons.OK)
                    Exit Sub
                End If
            End If
        End If

        ' An address is required only when at least one mail type is enabled; with both unchecked,
        ' an empty or malformed address is saved as it stands.
        If Chk_LogCountStatusMail.CheckState = CheckState.Checked Or chk_DeviceStatusMail.CheckState = CheckState.Checked Then

            If txt_ToMail.Text = "" Then
                MessageBox.Show("Please Enter To Email Address", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            Else
                If EmailAddressCheck(txt_ToMail.Text) = False Then
                    MessageBox.Show("Please Enter valid To Email Address", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If
        End If

        ' Main is updated only after the file write reports success, so a failed save keeps the
        ' old in-memory settings and leaves the form open.
        If saveMailSettings() = True Then

            Main.MailSettings_ForDeviceStatus = chk_DeviceStatusMail.CheckState
            Main.MailSettings_ForDeviceStatus_Hour_Interval = NUD_DeviceStatus.Value
            Main.MailSettings_ForDeviceLogCount = Chk_LogCountStatusMail.CheckState
            Main.MailSettings_ForDeviceLogCount_Hour_Interval = NUD_LogRecordCount.Value
            ' Val turns empty text into 0, which can happen here when the log count mail is
            ' unchecked and its threshold was never checked.
            Main.MailSettings_ForDeviceRecordCount = CInt(Val(Msk_Txt_LogRecordCount.Text))
            Main.MailSettings_ToEmail = txt_ToMail.Text

            MessageBox.Show("Mailer Settings Saved Sucessfully", "Sucess", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()

        End If

    End Sub

    ''' <summary>
    ''' Shared handler for both boxes, so the test button stays enabled as long as either mail type
    ''' is on.
    ''' </summary>
    Private Sub chk_DeviceStatusMail_OR_Chk_LogCountStatusMail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_LogCountStatusMail.CheckStateChanged, chk_DeviceStatusMail.CheckStateChanged
        If chk_DeviceStatusMail.CheckState = CheckState.Checked Or Chk_LogCountStatusMail.CheckState = CheckState.Checked Then
            btn_SendTestMail.Enabled = True
        Else
            btn_SendTestMail.Enabled = False
        End If
    End Sub

    Private Sub Btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Close.Click
        Me.Close()
    End Sub

    Sub LoadSettings()
        ' Setting Checked raises CheckStateChanged, which also sets the test mail button's enabled
        ' state to match the loaded values.
        chk_DeviceStatusMail.Checked = Main.MailSettings_ForDeviceStatus
        NUD_DeviceStatus.Value = Main.MailSettings_ForDeviceStatus_Hour_Interval

        Chk_LogCountStatusMail.Checked = Main.MailSettings_ForDeviceLogCount
        NUD_LogRecordCount.Value = Main.MailSettings_ForDeviceLogCount_Hour_Interval
        Main.MailSettings_ForDeviceLogCount_Hour_Interval = NUD_LogRecordCount.Value

        Msk_Txt_LogRecordCount.Text = Main.MailSettings_ForDeviceRecordCount

        txt_ToMail.Text = Main.MailSettings_ToEmail
    End Sub

    ''' <summary>
    ''' Writes six lines in a fixed order: device status state, its interval, log count state, its
    ''' interval, the record count text and the address.
    ''' </summary>
    Function saveMailSettings() As Boolean
        Dim FilePath As String = System.AppDomain.CurrentDomain.BaseDirectory + "\MailerSettings.txt"

        Try
            'make sure the file exists
            Try
                ' Opening in Append mode creates the file if it is missing, so the Truncate open
                ' below, which needs an existing file, can succeed.
                Dim file As New FileStream(FilePath, FileMode.Append)
                file.Close()
            Catch ex As IOException
                MsgBox(ex.ToString)
                Return False
            End Try

            Dim file1 As New FileStream(FilePath, FileMode.Truncate, FileAccess.Write)
            Dim sw As New StreamWriter(file1)

            ' After truncation the length is zero, so seeking to the end places the writer at
            ' position 0.
            sw.BaseStream.Seek(0, SeekOrigin.End)

            '------*** the writing into the file goes here ****-----
            sw.WriteLine(chk_DeviceStatusMail.CheckState)
            sw.WriteLine(NUD_DeviceStatus.Value)
            sw.WriteLine(Chk_LogCountStatusMail.CheckState)
            sw.WriteLine(NUD_LogRecordCount.Value)
            sw.WriteLine(Msk_Txt_LogRecordCount.Text)
            sw.WriteLine(txt_ToMail.Text)


            ' Closing the writer flushes its buffered lines to the file.
            sw.Close()
            file1.Close()

        Catch ex As Exception
            ' Any failure while writing is reported and turned into False, so the caller skips
            ' updating Main.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End Try
        Return True
    End Function

    Function EmailAddressCheck(ByVal emailAddress As String) As Boolean
        Dim ePattern As String = "^[a-zA-Z][\w\.-]*[a-zA-Z0-9]@[a-zA-Z0-9][\w\.-]*[a-zA-Z0-9]\.[a-zA-Z][a-zA-Z\.]*[a-zA-Z]$"
        Dim ema As Match = System.Text.RegularExpressions.Regex.Match(emailAddress, ePattern)

        If ema.Success Then
            EmailAddressCheck = True
        Else
            EmailAddressCheck = False
        End If

    End Function

    Private Sub btn_SendTestMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SendTestMail.Click

        ' The address is checked only when a mail type is on, which the enabling handler already
        ' ensures for this button.
        If Chk_LogCountStatusMail.CheckState = CheckState.Checked Or chk_DeviceStatusMail.CheckState = CheckState.Checked Then

            If txt_ToMail.Text = "" Then
                MessageBox.Show("Please Enter To Email Address", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            Else
                If EmailAddressCheck(txt_ToMail.Text) = False Then
                    MessageBox.Show("Please Enter valid To Email Address", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If
        End If


        Try

            ' Sendmail returns an empty string on success and error text otherwise. Exceptions it
            ' throws are caught below and shown in the same way.
            Dim ret As String = eTimeTrackLiteLibrary.Manage.MailManagement.Sendmail(txt_ToMail.Text, "Test Mail", "Test Mail", False, False)
            If ret = "" Then
                MessageBox.Show("Test Mail Send Sucessfully", "Sucess", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(ret, "Mail Sending Failed", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Mail Sending Failed", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub
End Class
