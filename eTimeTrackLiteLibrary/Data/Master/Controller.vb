Namespace Data.Master
    ''' <summary>An access controller (table Controllers) and its doors.</summary>
    Public Class Controller
        Public Property ControllerId As Integer
        Public Property ControllerName As String = ""
        ''' <summary>
        ''' PreviousControllerName is kept apart from ControllerName, so the old and the new name
        ''' can both be held during an edit.
        ''' </summary>
        Public Property PreviousControllerName As String = ""
        Public Property SerialPortNo As String = ""
        Public Property Type As String = ""
        Public Property IsTCTIP As Boolean
        Public Property IPAddress As String = ""
        ''' <summary>
        ''' IPPortNo and BaudRate are strings, not numbers, and start as "".
        ''' </summary>
        Public Property IPPortNo As String = ""
        Public Property BaudRate As String = ""
        Public Property BuildingLocationId As Integer
        ''' <summary>
        ''' DoorCount and DoorIdList.Count are separate values, and nothing in this class keeps them
        ''' equal.
        ''' </summary>
        Public Property DoorCount As Integer
        ''' <summary>
        ''' Each instance gets its own new list, so controllers never share a door list.
        ''' </summary>
        Public Property DoorIdList As ArrayList = New ArrayList
        Public Property AntiPassBack As Integer
        Public Property AntiPassBackSettingsInfo As String = ""
        Public Property InterLock As Integer
        Public Property SwitchTwoDoorTwoWay As Boolean
        Public Property AutoSynchronizeDeviceTime As Boolean
    End Class
End Namespace
