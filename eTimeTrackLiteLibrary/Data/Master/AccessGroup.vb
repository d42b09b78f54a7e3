Namespace Data.Master
    ''' <summary>A group of employees and the doors they may open (table AccessGroups).</summary>
    Public Class AccessGroup
        Public Property AccessGroupId As Integer
        Public Property AccessGroupName As String = ""
        Public Property Description As String = ""
    End Class
End Namespace
