Namespace Data.Master
    ''' <summary>A shift calendar: named list of dates, each with its shift.</summary>
    Public Class ShiftCalendar
        Public Property ShiftCalendarId As Integer
        Public Property ShiftCalendarFullName As String = ""
        Public Property ShiftCalendarShortName As String = ""
        Public Property ShiftType As String = ""
        Public Property ShiftId As Integer
        Public Property Shiftdatelist As String = ""
    End Class
End Namespace
