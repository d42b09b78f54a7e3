Namespace Data.Master
    ''' <summary>A group of employees for multi-card opening (table MultiGroups) and its members.</summary>
    Public Class MultiGroup
        Public Property MultiGroupId As Integer
        Public Property MultiGroupName As String = ""
        Public Property Description As String = ""
        Public Property EmplyeeIdList As ArrayList = New ArrayList
    End Class
End Namespace
