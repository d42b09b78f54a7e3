Namespace Data.Master
    ''' <summary>An access time zone (table TimeZones): the allowed periods of each week day and holiday type.</summary>
    Public Class TimeZone
        Public Property TimeZoneId As Integer
        Public Property TimeZoneName As String = ""
        Public Property Description As String = ""
        Public Property SundayTiming As String = ""
        Public Property MondayTiming As String = ""
        Public Property TuesdayTiming As String = ""
        Public Property WeddayTiming As String = ""
        Public Property ThursdayTiming As String = ""
        Public Property FridayTiming As String = ""
        Public Property SatdayTiming As String = ""
        Public Property HoliDayType1Timing As String = ""
        Public Property HoliDayType2Timing As String = ""
        Public Property HoliDayType3Timing As String = ""
    End Class
End Namespace
