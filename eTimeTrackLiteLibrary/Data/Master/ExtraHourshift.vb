Namespace Data.Master
    ''' <summary>An extra-hour (multi) shift worked by an employee, possibly on behalf of another.</summary>
    Public Class ExtraHourshift
        Public Property ExtraHourshiftId As Integer
        Public Property EmployeeId As Integer
        Public Property EmployeeName As String = ""
        Public Property OnBehalfEmployeeId As Integer
        Public Property OnBehalfEmployeeName As String = ""
        Public Property MultiShiftdate As Date
        Public Property IsCompensated As Boolean
        Public Property CompensatedDate As Date
        Public Property Remarks As String = ""
    End Class
End Namespace
