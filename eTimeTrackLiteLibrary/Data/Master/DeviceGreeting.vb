Namespace Data.Master
    ''' <summary>A greeting shown by a terminal (table DeviceGreetings).</summary>
    Public Class DeviceGreeting
        ''' <summary>
        ''' Both ids are Integers that read 0 until a caller sets them.
        ''' </summary>
        Public Property DeviceGreetingId As Integer
        Public Property DeviceId As Integer
        Public Property Content As String = ""
        Public Property GreetingType As String = ""
        ''' <summary>
        ''' StartTime is held as text rather than a Date, so no time format is checked here;
        ''' ValidMinutes starts at 0.
        ''' </summary>
        Public Property StartTime As String = ""
        Public Property ValidMinutes As Integer
    End Class
End Namespace
