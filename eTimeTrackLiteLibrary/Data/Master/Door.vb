Namespace Data.Master
    ''' <summary>A door of an access controller (table Doors).</summary>
    Public Class Door
        Public Property ControllerDoorId As Integer
        Public Property ControllerId As Integer
        Public Property ControllerName As String = ""
        Public Property DoorNumber As Integer
        Public Property DoorName As String = ""
        ''' <summary>
        ''' AllPanel and CurrentPanel are independent Booleans, both False at first, and nothing
        ''' here stops both being True.
        ''' </summary>
        Public Property AllPanel As Boolean
        Public Property CurrentPanel As Boolean
        Public Property IsAttendance As Boolean
        Public Property VerifyMode As String = ""
        ''' <summary>
        ''' LockDriveDuration, DoorStatusDelay and PunchInterval are plain Integers that start at 0,
        ''' with no unit or range enforced here.
        ''' </summary>
        Public Property LockDriveDuration As Integer
        Public Property DoorStatusDelay As Integer
        Public Property CloseAndReverseLock As Boolean
        Public Property SensorType As String = ""
        ''' <summary>
        ''' Both time zone ids read 0 when unset, so callers cannot tell "not chosen" from an id of
        ''' 0.
        ''' </summary>
        Public Property ValidTimeZoneId As Integer
        Public Property NormalOpenTimeZoneId As Integer
        Public Property PunchInterval As Integer
        Public Property DuressPassword As String = ""
        Public Property EmergencyPassword As String = ""
    End Class
End Namespace
