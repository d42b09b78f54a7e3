Namespace Data.Common
    ''' <summary>An id and its display name, as the drop-down and list boxes hold them.</summary>
    Public Class RecordList
        Public Property Id As Integer
        Public Property Name As String = ""

        Public Overrides Function ToString() As String
            Return Name
        End Function

        ''' <summary>The value behind the name: a column name of a custom export, a running total.</summary>
        Public Property Valuename As String = ""
    End Class
End Namespace
