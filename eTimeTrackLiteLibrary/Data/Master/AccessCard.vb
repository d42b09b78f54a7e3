Namespace Data.Master
    ''' <summary>An access card handed to visitors: its number (written to the terminals) and name.</summary>
    Public Class AccessCard
        Public Property AccessCardId As Integer
        Public Property AccessCardNumber As String = ""
        Public Property AccessCardName As String = ""
        Public Property Description As String = ""
    End Class
End Namespace
