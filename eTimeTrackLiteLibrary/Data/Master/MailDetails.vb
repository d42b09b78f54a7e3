Namespace Data.Master
    ''' <summary>The outgoing mail (SMTP) settings.</summary>
    Public Class MailDetails
        Public Property SMTPHost As String = ""
        ''' <summary>
        ''' Port starts at 0 until set and EnableSSL starts False; the host and credential strings
        ''' start empty.
        ''' </summary>
        Public Property Port As Integer
        Public Property email As String = ""
        Public Property SMTPUserName As String = ""
        Public Property SMTPPassword As String = ""
        Public Property EnableSSL As Boolean
    End Class
End Namespace
