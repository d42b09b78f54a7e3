Namespace Data.Common
    ''' <summary>An id and its display name, as the drop-down and list boxes hold them.</summary>
    Public Class RecordList
        Public Property Id As Integer
        Public Property Name As String = ""

        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Class
End Namespace
