Namespace Data.Master
    ''' <summary>A leave type, its yearly limit and how it counts.</summary>
    Public Class LeaveType
        Public Property LeaveTypeId As Integer
        Public Property LeaveTypeFName As String = ""
        Public Property LeaveTypeSName As String = ""
        Public Property Description As String = ""
        ''' <summary>
        ''' YearlyLimit and CarryforwardLimit are Doubles, so fractional values such as 1.5 fit;
        ''' both start at 0, with no range enforced here.
        ''' </summary>
        Public Property YearlyLimit As Double
        Public Property CarryforwardLimit As Double
        Public Property ConsiderHoliday As Boolean
        Public Property ConsiderWeeklyOff As Boolean
        ''' <summary>
        ''' The three Boolean flags above and here all start False.
        ''' </summary>
        Public Property IsAllowNegativeBalance As Boolean
        Public Property Gender As String = ""
        Public Property MarkedAs As String = ""
    End Class
End Namespace
