Namespace Data.Master
    ''' <summary>A named group of shifts an employee may work (auto shift picks among them).</summary>
    Public Class ShiftGroup
        Public Property ShiftGroupId As Integer
        Public Property ShiftGroupFName As String = ""
        Public Property ShiftGroupSName As String = ""
        Public Property ShiftList As ArrayList = New ArrayList
    End Class
End Namespace
