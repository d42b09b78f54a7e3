Namespace Data.Master
    ''' <summary>One punch downloaded from a terminal (table DeviceLogs).</summary>
    Public Class DeviceLogs
        ''' <summary>
        ''' DeviceLogId and DeviceId read 0 until set; every String property starts empty, so none
        ''' reads Nothing unless a caller assigns it.
        ''' </summary>
        Public Property DeviceLogId As Integer
        Public Property DeviceId As Integer
        Public Property DeviceSName As String = ""
        Public Property DeviceSerialNumber As String = ""
        Public Property DeviceEmpCode As String = ""
        ''' <summary>
        ''' The punch time is kept as text, so readers must parse it with whatever format the writer
        ''' used.
        ''' </summary>
        Public Property LogDateInString As String = ""
        ''' <summary>
        ''' PunchDirectionId sits beside the DeviceDirection text, and nothing here keeps the two in
        ''' step.
        ''' </summary>
        Public Property PunchDirectionId As Integer
        Public Property DeviceDirection As String = ""
        Public Property VerifyMode As String = ""
        Public Property VerifyModeName As String = ""
        Public Property WorkCode As String = ""
        Public Property DownloadDate As String = ""
        Public Property FileName As String = ""
    End Class
End Namespace
