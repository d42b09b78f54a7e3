Namespace Data.Master
    ''' <summary>One day of an employee's shift month: the date and the short name of its shift.</summary>
    Public Class Scheduler
        Public Property ShiftCalendarShiftDate As String = ""
        Public Property ShiftCalendarShiftName As String = ""
    End Class
End Namespace
