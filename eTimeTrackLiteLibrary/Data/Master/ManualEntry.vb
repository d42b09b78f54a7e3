Namespace Data.Master
    ''' <summary>A punch entered by hand (or restored from a backup) for an employee.</summary>
    Public Class ManualEntry
        Public Property ManualEntryId As Integer
        Public Property UserId As String = ""
        Public Property EmpDeviceId As String = ""
        Public Property EmployeeName As String = ""
        ''' <summary>
        ''' EmployeeList is an untyped ArrayList made per instance, next to the single UserId and
        ''' EmpDeviceId strings, and nothing here keeps them in step.
        ''' </summary>
        Public Property EmployeeList As ArrayList = New ArrayList
        Public Property DeviceId As Integer
        Public Property Direction As String = ""
        ''' <summary>
        ''' ManualEntryDate, CreatedDate and LastModifiedDate are Dates that read as Date.MinValue
        ''' until set.
        ''' </summary>
        Public Property ManualEntryDate As Date
        Public Property WorkCode As String = ""
        Public Property IsApproved As Boolean
        Public Property EntryBy As String = ""
        Public Property EntryStatus As String = ""
        Public Property EntryTableName As String = ""
        Public Property CreatedDate As Date
        Public Property LastModifiedDate As Date
    End Class
End Namespace
