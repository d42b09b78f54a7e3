Namespace Data.Master
    ''' <summary>An attendance, canteen or access terminal (table Devices).</summary>
    Public Class Device
        Public Property DeviceId As Integer
        Public Property DeviceFName As String = ""
        Public Property DeviceSName As String = ""
        Public Property DeviceDirection As String = ""
        Public Property SerialNumber As String = ""
        ''' <summary>
        ''' Connection settings, including BaudRate, ComPort and CommKey, are all text and start as
        ''' "".
        ''' </summary>
        Public Property ConnectionType As String = ""
        Public Property IpAddress As String = ""
        Public Property BaudRate As String = ""
        Public Property ComPort As String = ""
        Public Property CommKey As String = ""
        ''' <summary>
        ''' DownLoadType and DeviceId are the only Integer properties here, and both start at 0.
        ''' </summary>
        Public Property DownLoadType As Integer
        Public Property DeviceLocation As String = ""
        Public Property DeviceType As String = ""
        Public Property FaceDeviceType As String = ""
        Public Property DeviceActivationCode As String = ""
        ''' <summary>
        ''' TimeZone is free text, and nothing in this class parses it.
        ''' </summary>
        Public Property TimeZone As String = ""
    End Class
End Namespace
