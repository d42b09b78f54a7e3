Namespace Data.Master
    ''' <summary>A work code the terminals offer (table WorkCodes).</summary>
    Public Class WorkCode
        Public Property WorkCode As Integer
        Public Property WorkCodeName As String = ""
        Public Property Description As String = ""
        Public Property IsCanteen As Boolean
    End Class
End Namespace
