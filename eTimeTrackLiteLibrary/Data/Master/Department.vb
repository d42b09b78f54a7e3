Namespace Data.Master
    ''' <summary>A department of the employees.</summary>
    Public Class Department
        ''' <summary>
        ''' A new instance has id 0 and "" names.
        ''' </summary>
        Public Property DepartmentId As Integer
        Public Property DepartmentFullName As String = ""
        Public Property DepartmentShortName As String = ""
        Public Property Description As String = ""
    End Class
End Namespace
