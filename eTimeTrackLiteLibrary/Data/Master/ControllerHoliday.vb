Namespace Data.Master
    ''' <summary>A holiday of the access controllers (table ControllerHolidays).</summary>
    Public Class ControllerHoliday
        Public Property HolidayId As Integer
        Public Property HolidayName As String = ""
        ''' <summary>
        ''' HolidayDate is typed Object, so it may be Nothing, a Date or another value, and readers
        ''' must convert it themselves.
        ''' </summary>
        Public Property HolidayDate As Object
        Public Property HolidayTypeId As Integer
        Public Property HolidayType As String = ""
        Public Property IsAnnualCycle As Boolean
    End Class
End Namespace
