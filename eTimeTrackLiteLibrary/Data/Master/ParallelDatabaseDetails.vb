Namespace Data.Master
    ''' <summary>Where and how downloaded logs are copied to another database (table ParallelDatabaseDetails): column names and date formats of its log table.</summary>
    Public Class ParallelDatabaseDetails
        ''' <summary>
        ''' DeviceId and Port are strings here, unlike the Integer DeviceId and Port in other
        ''' classes, so callers convert them before numeric use.
        ''' </summary>
        Public Property DeviceId As String = ""
        Public Property DatabaseType As String = ""
        Public Property ServerName As String = ""
        Public Property Port As String = ""
        Public Property Service As String = ""
        Public Property DatabaseName As String = ""
        Public Property DatabaseUserName As String = ""
        ''' <summary>
        ''' Every connection setting is a string that starts empty, so none reads Nothing unless a
        ''' caller assigns it.
        ''' </summary>
        Public Property DatabasePassword As String = ""
        Public Property TableName As String = ""
        ''' <summary>
        ''' Column-name strings and their ...Format strings come in pairs, such as LogDateTime with
        ''' LogDateTimeFormat and LogDate2 with LogDate2Format; nothing here checks that a named
        ''' column also has a format.
        ''' </summary>
        Public Property EmployeeCode As String = ""
        Public Property LogDateTime As String = ""
        Public Property LogDateTimeFormat As String = ""
        Public Property LogDateTime2 As String = ""
        Public Property LogDateTime2Format As String = ""
        Public Property LogDate As String = ""
        Public Property LogDateFormat As String = ""
        Public Property LogDate2 As String = ""
        Public Property LogDate2Format As String = ""
        Public Property LogTime As String = ""
        Public Property LogTimeFormat As String = ""
        Public Property LogTime2 As String = ""
        Public Property LogTime2Format As String = ""
        Public Property DownloadDate As String = ""
        Public Property DownloadDateFormat As String = ""
        Public Property Direction As String = ""
        ''' <summary>
        ''' InValue and OutValue are text, so the values recorded for each direction are not limited
        ''' to numbers.
        ''' </summary>
        Public Property InValue As String = ""
        Public Property OutValue As String = ""
        Public Property DeviceShortName As String = ""
        Public Property SerialNumb As String = ""
        Public Property VerifyMode As String = ""
        Public Property WorkCode As String = ""
        Public Property AttPhoto As String = ""
        ''' <summary>
        ''' Each reserved field has a Boolean switch, a name and a value; the switch starts False,
        ''' and nothing here clears the name or value while it is off.
        ''' </summary>
        Public Property IsReservedField1 As Boolean
        Public Property ReservedField1 As String = ""
        Public Property ReservedField1Value As String = ""
        Public Property IsReservedField2 As Boolean
        Public Property ReservedField2 As String = ""
        Public Property ReservedField2Value As String = ""
        ''' <summary>
        ''' IsParallelDatabaseDowload starts False until a caller sets it.
        ''' </summary>
        Public Property IsParallelDatabaseDowload As Boolean
    End Class
End Namespace
