Namespace Data.Common
    ''' <summary>Carries the outcome of a library call: Message is "" on success, else the error text.</summary>
    Public Class ErrorObj
        Public Property Message As String = ""
    End Class
End Namespace
