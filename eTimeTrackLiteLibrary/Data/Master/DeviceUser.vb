Namespace Data.Master
    ''' <summary>An employee as a terminal user: code, name, card, password and privilege.</summary>
    Public Class DeviceUser
        Public Property EmployeeId As Integer
        Public Property EmployeeCodeInDevice As String = ""
        Public Property EmployeeName As String = ""
        Public Property CardNumber As String = ""
        Public Property Password As String = ""
        Public Property Group As String = ""
        Public Property Privilege As String = ""
        Public Property UserName As String = ""
        Public Property UserPin As String = ""
    End Class
End Namespace
