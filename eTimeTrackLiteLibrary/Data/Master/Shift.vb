Namespace Data.Master
    ''' <summary>A shift: its times, breaks, punch window, grace and partial day.</summary>
    Public Class Shift
        Public Property ShiftId As Integer
        Public Property ShiftFullName As String = ""
        Public Property ShiftShortName As String = ""
        Public Property ShiftType As String = ""
        ''' <summary>
        ''' Begin and end times are text, so no time format is checked here.
        ''' </summary>
        Public Property ShiftBeginTime As String = ""
        Public Property ShiftEndTime As String = ""
        ''' <summary>
        ''' Break1 and Break2 are switches beside their time strings, and the times are kept even
        ''' when a switch is False.
        ''' </summary>
        Public Property Break1 As Boolean
        Public Property Break1BeginTime As String = ""
        Public Property Break1EndTime As String = ""
        Public Property Break2 As Boolean
        Public Property Break2BeginTime As String = ""
        Public Property Break2EndTime As String = ""
        ''' <summary>
        ''' FlexibleShift and both punch durations are Integers that start at 0, with no unit
        ''' enforced here.
        ''' </summary>
        Public Property FlexibleShift As Integer
        Public Property PunchBeginDuration As Integer
        Public Property punchEndDuration As Integer
        Public Property IsGraceTimeApplicable As Boolean
        ''' <summary>
        ''' GraceTime and PartialDay are strings paired with Boolean switches that start False.
        ''' </summary>
        Public Property GraceTime As String = ""
        Public Property IsPartialDayApplicable As Boolean
        Public Property PartialDay As String = ""
        Public Property PartialDayBeginTime As String = ""
        Public Property PartialDayEndTime As String = ""
    End Class
End Namespace
