Namespace Data.Master
    ''' <summary>A canteen meal window: punches with work code 0 between BeginTime and EndTime count as
    ''' its default item.</summary>
    Public Class CanteenTiming
        Public Property CanteenTimingId As Integer
        Public Property CanteenTimingName As String = ""
        Public Property CanteenTimingCode As String = ""
        Public Property DefaultItem As Integer
        Public Property BeginTime As String = "00:00"
        Public Property EndTime As String = "00:00"
    End Class
End Namespace
