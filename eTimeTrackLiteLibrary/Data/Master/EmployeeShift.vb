Namespace Data.Master
    ''' <summary>The shift (or shift calendar) assigned to an employee for a period.</summary>
    Public Class EmployeeShift
        Public Property EmployeeShiftId As Integer
        Public Property EmployeeId As Integer
        Public Property EmployeeName As String = ""
        Public Property EmployeeList As ArrayList = New ArrayList
        Public Property ShiftId As Integer
        Public Property ShiftType As String = ""
        Public Property FromDate As Date
        Public Property ToDate As Date
        Public Property LastModifiedBy As String = ""
        Public Property LastModifiedDate As Date
    End Class
End Namespace
