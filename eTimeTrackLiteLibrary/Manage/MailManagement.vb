Imports System.Net
Imports System.Net.Mail
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>The outgoing mail settings and the sending of mail through their SMTP server.</summary>
    Public Class MailManagement

        ''' <summary>The key the mail settings screen encrypts the SMTP password with.</summary>
        Private Const PasswordKey As String = "CHANGEME"

        Public Shared Sub GetMailDetails(ByRef MailDetails As MailDetails, ByRef ErrObj As ErrorObj)
            Try
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM MailDetails LIMIT 1")
                If Table.Rows.Count > 0 Then DatabaseConnection.FillEntity(MailDetails, Table.Rows(0))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateMailDetails(ByVal MailDetails As MailDetails, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.ExecuteNonQuery("DELETE FROM MailDetails")
                DatabaseConnection.InsertEntity("MailDetails", MailDetails, "")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Sends a mail from the configured address to one or more addresses (separated by
        ''' "," or ";"). Returns "" when sent, else the error text.</summary>
        Public Shared Function Sendmail(ByVal ToAddress As String, ByVal Subject As String, ByVal Body As String, ByVal IsBodyHtml As Boolean, ByVal HighPriority As Boolean) As String
            Try
                Dim Settings As New MailDetails, ErrObj As New ErrorObj
                GetMailDetails(Settings, ErrObj)
                If ErrObj.Message <> "" Then Return ErrObj.Message
                If Settings.SMTPHost = "" Then Return "Mail settings are not configured."
                Using Message As New MailMessage()
                    Message.From = New MailAddress(Settings.email)
                    For Each Address As String In ToAddress.Split(New Char() {","c, ";"c}, StringSplitOptions.RemoveEmptyEntries)
                        Message.To.Add(Address.Trim())
                    Next
                    Message.Subject = Subject
                    Message.Body = Body
                    Message.IsBodyHtml = IsBodyHtml
                    ' A UTF-8 body goes out base64 in lines of 76 characters: SMTP servers refuse lines
                    ' over 1,000, and the HTML tables the programs build are one line.
                    Message.BodyEncoding = System.Text.Encoding.UTF8
                    If HighPriority Then Message.Priority = MailPriority.High
                    Dim Client As New SmtpClient(Settings.SMTPHost, If(Settings.Port > 0, Settings.Port, 25))
                    Client.EnableSsl = Settings.EnableSSL
                    If Settings.SMTPUserName <> "" Then Client.Credentials = New NetworkCredential(Settings.SMTPUserName, Utilities.Encryption64.Decrypt(Settings.SMTPPassword, PasswordKey))
                    Client.Send(Message)
                End Using
                Return ""
            Catch ex As Exception
                Return ex.Message
            End Try
        End Function

    End Class
End Namespace
