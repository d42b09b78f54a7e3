Namespace Data.Master
    ''' <summary>Employees a device greeting is for (table EmployeeGreetings).</summary>
    Public Class EmployeeGreeting
        Public Property EmployeeGreetingId As Integer
        Public Property DeviceGreetingId As Integer
        Public Property EmployeeList As ArrayList = New ArrayList
    End Class
End Namespace
