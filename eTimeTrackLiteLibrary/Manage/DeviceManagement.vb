Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>Terminals: their records, the logs downloaded from them, their status, the users and
    ''' biometrics they hold, the custom log format, the parallel database and device activation.</summary>
    Public Class DeviceManagement

        ''' <summary>
        ''' The column list shared by GetDeviceDetails. DeviceId is selected twice, once as Id, and
        ''' C1 carries the downloader's tick text.
        ''' </summary>
        Private Const DeviceSelect As String = "SELECT DeviceId AS Id, DeviceId, DeviceFName, DeviceSName, DeviceDirection, SerialNumber, ConnectionType, IpAddress, BaudRate, ComPort, CommKey, DownLoadType, DeviceLocation, DeviceType, FaceDeviceType, DeviceActivationCode, CompanyId, LastLogDownloadDate, C1 FROM Devices ORDER BY DeviceId"

        '---------------------------------------------------------------- devices
        Public Shared Sub AddDevice(ByRef DeviceId As Integer, ByVal Device As Device, ByRef ErrObj As ErrorObj)
            Try
                ' The short name must be unique. On a clash, the method returns with the message
                ' set and DeviceId unchanged.
                If CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Devices WHERE DeviceSName=@p0", Device.DeviceSName)) > 0 Then
                    ErrObj.Message = "A device with this short name already exists." : Exit Sub
                End If
                ' DeviceId receives the value InsertEntity returns.
                DeviceId = DatabaseConnection.InsertEntity("Devices", Device, "DeviceId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateDeviceById(ByVal Device As Device, ByRef ErrObj As ErrorObj)
            Try
                ' The uniqueness check excludes the device's own row, so saving without a rename
                ' passes.
                If CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Devices WHERE DeviceSName=@p0 AND DeviceId<>@p1", Device.DeviceSName, Device.DeviceId)) > 0 Then
                    ErrObj.Message = "A device with this short name already exists." : Exit Sub
                End If
                ' A fixed set of columns is written, with @p0 to @p13 taken in argument order.
                ' CompanyId, DeviceActivationCode, LastLogDownloadDate and C1 are left as they
                ' are. The last three have their own writers in this class.
                DatabaseConnection.ExecuteNonQuery("UPDATE Devices SET DeviceFName=@p0, DeviceSName=@p1, DeviceDirection=@p2, SerialNumber=@p3, ConnectionType=@p4, IpAddress=@p5, BaudRate=@p6, ComPort=@p7, CommKey=@p8, DownLoadType=@p9, DeviceLocation=@p10, DeviceType=@p11, FaceDeviceType=@p12 WHERE DeviceId=@p13",
                    Device.DeviceFName, Device.DeviceSName, Device.DeviceDirection, Device.SerialNumber, Device.ConnectionType, Device.IpAddress, Device.BaudRate, Device.ComPort, Device.CommKey, Device.DownLoadType, Device.DeviceLocation, Device.DeviceType, Device.FaceDeviceType, Device.DeviceId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeleteDeviceById(ByVal DeviceId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' The device row goes first, then its status logs. The device's DeviceLogs rows
                ' are not deleted here.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM Devices WHERE DeviceId=@p0", DeviceId)
                DatabaseConnection.ExecuteNonQuery("DELETE FROM DeviceStatusLogs WHERE DeviceId=@p0", DeviceId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The devices (column Id is the device id), filtered by the forms' expression.</summary>
        Public Shared Sub GetDeviceDetails(ByRef DeviceView As DataView, ByRef ErrObj As ErrorObj, ByVal LoginId As String, Optional ByVal FilterExpression As String = "")
            Try
                ' Each call reads the whole Devices table again and narrows it with
                ' FilterExpression.
                DeviceView = DatabaseConnection.FilterTable(DatabaseConnection.GetDataTable(DeviceSelect), FilterExpression).DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetDeviceDetailsById(ByRef Device As Device, ByRef ErrObj As ErrorObj)
            Try
                ' The caller sets DeviceId, and the object is filled in place. When no row
                ' matches, it keeps its values and only the message is set.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM Devices WHERE DeviceId=@p0", Device.DeviceId)
                If Table.Rows.Count = 0 Then ErrObj.Message = "Device not found." : Exit Sub
                DatabaseConnection.FillEntity(Device, Table.Rows(0))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Adds each device (Id, short name) to the list after the entries already in it.</summary>
        Public Shared Sub GetDeviceNamesList(ByRef DeviceList As ArrayList, ByRef ErrObj As ErrorObj)
            Try
                ' A Nothing list is replaced with a new one, which reaches the caller through the
                ' ByRef parameter. Rows come ordered by short name.
                If DeviceList Is Nothing Then DeviceList = New ArrayList
                For Each Row As DataRow In DatabaseConnection.GetDataTable("SELECT DeviceId, DeviceSName FROM Devices ORDER BY DeviceSName").Rows
                    DeviceList.Add(New RecordList With {.Id = CInt(Row(0)), .Name = CStr(Row(1))})
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetLocationlist(ByRef LocationList As ArrayList, ByRef ErrObj As ErrorObj)
            Try
                If LocationList Is Nothing Then LocationList = New ArrayList
                ' Gives each distinct location once and skips null and empty ones. The list is
                ' appended to, as in GetDeviceNamesList.
                For Each Row As DataRow In DatabaseConnection.GetDataTable("SELECT DISTINCT DeviceLocation FROM Devices WHERE IFNULL(DeviceLocation,'')<>'' ORDER BY DeviceLocation").Rows
                    LocationList.Add(CStr(Row(0)))
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The serial numbers of all devices, comma separated.</summary>
        Public Shared Sub GetAllDeviceSerialNumbers(ByRef SerialNumbers As String, ByRef ErrObj As ErrorObj)
            Try
                Dim List As New List(Of String)
                ' Devices with a null or empty serial number are skipped, so having none gives "".
                ' No ORDER BY is given, so the order is the database's.
                For Each Row As DataRow In DatabaseConnection.GetDataTable("SELECT SerialNumber FROM Devices WHERE IFNULL(SerialNumber,'')<>''").Rows
                    List.Add(CStr(Row(0)))
                Next
                SerialNumbers = String.Join(",", List)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateDeviceIpAddressById(ByVal IpAddress As String, ByVal DeviceId As Integer, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.ExecuteNonQuery("UPDATE Devices SET IpAddress=@p0 WHERE DeviceId=@p1", IpAddress, DeviceId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateDeviceSerialNumberById(ByVal SerialNumber As String, ByVal DeviceId As Integer, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.ExecuteNonQuery("UPDATE Devices SET SerialNumber=@p0 WHERE DeviceId=@p1", SerialNumber, DeviceId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The online downloader's tick of a device, kept in column C1 as "True"/"False".</summary>
        Public Shared Sub UpdateDeviceCheckStateById(ByVal CheckState As Boolean, ByVal DeviceId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' Boolean.ToString gives "True" or "False". That is the text the String overload
                ' in the downloader's part writes, so C1 reads the same whichever method stored
                ' it.
                DatabaseConnection.ExecuteNonQuery("UPDATE Devices SET C1=@p0 WHERE DeviceId=@p1", CheckState.ToString(), DeviceId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub AddDeviceStatus(ByVal DeviceId As Integer, ByVal DeviceStatus As String, ByRef ErrObj As ErrorObj)
            Try
                ' Each call adds a new row stamped with Now, so the status history is kept rather
                ' than overwritten.
                DatabaseConnection.ExecuteNonQuery("INSERT INTO DeviceStatusLogs (DeviceId, DeviceStatus, LastDeviceStatusOn) VALUES (@p0,@p1,@p2)", DeviceId, DeviceStatus, Now)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The status logs with their device, under the names the status log screen filters on (DeviceStatusId, Devices.DeviceId).</summary>
        Public Shared Sub GetDeviceStatusLogsWithFilterExpression(ByRef StatusView As DataView, ByVal FilterExpression As String, ByRef ErrObj As ErrorObj)
            Try
                ' The newest status comes first, and rows at the same time are ordered by id
                ' descending. DeviceId is also aliased [Devices.DeviceId] so that filters using
                ' that qualified name resolve.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT s.DeviceStatusLogId AS DeviceStatusId, s.DeviceId, s.DeviceId AS [Devices.DeviceId], d.DeviceSName, d.DeviceFName, d.ConnectionType, d.IpAddress, d.DeviceType, d.SerialNumber, d.DeviceLocation, s.DeviceStatus, s.LastDeviceStatusOn FROM DeviceStatusLogs s LEFT JOIN Devices d ON d.DeviceId=s.DeviceId ORDER BY s.LastDeviceStatusOn DESC, s.DeviceStatusLogId DESC")
                StatusView = DatabaseConnection.FilterTable(Table, FilterExpression).DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        '---------------------------------------------------------------- logs
        ''' <summary>Stores a downloaded punch unless the same one (device, user, time) is stored
        ''' already. Its direction follows the device: in, out, alternating, or the terminal's own.</summary>
        Public Shared Sub AddDeviceLogs(ByVal Log As DeviceLogs, ByRef ErrObj As ErrorObj)
            Try
                ' CDate parses the text using the current culture. Text it cannot parse throws,
                ' and nothing is stored.
                Dim LogDate As Date = CDate(Log.LogDateInString)
                ' The duplicate check uses device, user and exact time. Downloading the same punch
                ' again returns here silently, with no message.
                If CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM DeviceLogs WHERE DeviceId=@p0 AND UserId=@p1 AND LogDate=@p2", Log.DeviceId, Log.DeviceEmpCode, LogDate)) > 0 Then Exit Sub
                Dim DeviceDirection As String = CStr(If(DatabaseConnection.ExecuteScalar("SELECT DeviceDirection FROM Devices WHERE DeviceId=@p0", Log.DeviceId), ""))
                Dim Direction As String = Log.DeviceDirection
                ' Device direction "in" or "out" forces that direction on every punch. "altinout"
                ' takes the opposite of the employee's previous punch that day: the first punch of
                ' the day finds "", which is not "in", so it becomes "in", the next "out", then
                ' "in" again. Any other value, including "In" with a capital, keeps the terminal's
                ' own direction.
                Select Case DeviceDirection
                    Case "in", "out"
                        Direction = DeviceDirection
                    Case "altinout"
                        ' GetLastDirection considers only punches already stored that are earlier
                        ' the same day. It matches UserId on any device, not just this one.
                        Direction = If(GetLastDirection(LogDate, Log.DeviceEmpCode, ErrObj) = "in", "out", "in")
                End Select
                ' When DownloadDate is given it is parsed with CDate; otherwise the time of the
                ' insert is stored.
                Dim DownloadDate As Object = Now
                If Log.DownloadDate <> "" Then DownloadDate = CDate(Log.DownloadDate)
                ' Direction holds the derived value, while AttDirection and C1 both keep the
                ' terminal's raw direction. C4 holds the punch direction id as text, C5 the verify
                ' mode, and WorkCode is "0" when empty.
                DatabaseConnection.ExecuteNonQuery("INSERT INTO DeviceLogs (DownloadDate, DeviceId, UserId, LogDate, Direction, AttDirection, C1, C4, C5, WorkCode, FileName) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10)",
                    DownloadDate, Log.DeviceId, Log.DeviceEmpCode, LogDate, Direction, Log.DeviceDirection, Log.DeviceDirection, Log.PunchDirectionId.ToString(), Log.VerifyMode, If(Log.WorkCode = "", "0", Log.WorkCode), Log.FileName)
                ' Only moves LastLogDownloadDate forward. If the stored value is 10:00, a 09:00
                ' punch downloaded afterwards leaves it at 10:00; a null value is always set.
                DatabaseConnection.ExecuteNonQuery("UPDATE Devices SET LastLogDownloadDate=@p0 WHERE DeviceId=@p1 AND (LastLogDownloadDate IS NULL OR LastLogDownloadDate<@p0)", LogDate, Log.DeviceId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The date of the last log downloaded from a device, "01-01-1900" when none.</summary>
        Public Shared Sub GetLastLogDownloadDate(ByVal DeviceId As Integer, ByRef LastLogDate As String, ByRef ErrObj As ErrorObj)
            Try
                Dim Value As Object = DatabaseConnection.ExecuteScalar("SELECT MAX(LogDate) FROM DeviceLogs WHERE DeviceId=@p0", DeviceId)
                ' A value that is found comes back as yyyy-MM-dd HH:mm:ss, which is a different
                ' pattern from the default text.
                LastLogDate = If(Value Is Nothing, "01-01-1900", CDate(Value).ToString("yyyy-MM-dd HH:mm:ss"))
            Catch ex As Exception
                ' On failure the caller still receives the default text, together with the
                ' message.
                LastLogDate = "01-01-1900"
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The direction ("in"/"out") of the employee's last punch that day before the time
        ''' given, "" when there is none.</summary>
        Public Shared Function GetLastDirection(ByVal LogDate As Date, ByVal DeviceEmpCode As String, ByRef ErrObj As ErrorObj) As String
            Try
                ' Looks at punches from midnight of that day up to, but not including, the given
                ' time. A punch at 14:00 sees only earlier punches that day. The latest of them is
                ' taken with LIMIT 1.
                Return CStr(If(DatabaseConnection.ExecuteScalar("SELECT Direction FROM DeviceLogs WHERE UserId=@p0 AND LogDate<@p1 AND LogDate>=@p2 ORDER BY LogDate DESC LIMIT 1", DeviceEmpCode, LogDate, LogDate.Date), ""))
            Catch ex As Exception
                ErrObj.Message = ex.Message
                Return ""
            End Try
        End Function

        ''' <summary>The names of the terminals' verify modes by their codes.</summary>
        Public Shared Sub GetVerificationMode(ByRef VerifyModes As Dictionary(Of String, String), ByVal ErrObj As ErrorObj)
            ' The codes are the array positions as text: "0" is Password, "1" Fingerprint and so
            ' on up to "16" Palm. Entries with the same keys are overwritten and any others are
            ' kept.
            If VerifyModes Is Nothing Then VerifyModes = New Dictionary(Of String, String)
            Dim Names() As String = {"Password", "Fingerprint", "Card", "Fingerprint/Password", "Fingerprint/Card", "Password/Card", "Card/Password", "User ID", "Fingerprint and Password", "Fingerprint and Card", "Password and Card", "Fingerprint, Password and Card", "Face", "Face and Fingerprint", "Face and Password", "Face and Card", "Palm"}
            For i As Integer = 0 To Names.Length - 1
                VerifyModes(i.ToString()) = Names(i)
            Next
        End Sub

        ''' <summary>The names of the terminals' attendance states by their codes.</summary>
        Public Shared Sub GetAttendanceStates(ByRef States As Dictionary(Of String, String))
            ' Again the codes are array positions as text, from "0" Check-In to "5" OT-Out.
            ' Existing keys are overwritten.
            If States Is Nothing Then States = New Dictionary(Of String, String)
            Dim Names() As String = {"Check-In", "Check-Out", "Break-Out", "Break-In", "OT-In", "OT-Out"}
            For i As Integer = 0 To Names.Length - 1
                States(i.ToString()) = Names(i)
            Next
        End Sub

        ''' <summary>Keeps the photo the terminal took with a punch, and copies it to the parallel
        ''' database when that is set to take photos.</summary>
        Public Shared Sub UpdateAttendancePhoto(ByVal Log As DeviceLogs, ByVal Photo() As Byte, ByVal Details As ParallelDatabaseDetails, ByRef ErrObj As ErrorObj)
            Try
                ' The photo is attached to the stored punch matched by device, user and time, and
                ' that punch's FileName is replaced. When no punch matches, nothing changes and no
                ' message is set.
                DatabaseConnection.ExecuteNonQuery("UPDATE DeviceLogs SET AttendancePhoto=@p0, FileName=@p1 WHERE DeviceId=@p2 AND UserId=@p3 AND LogDate=@p4", Photo, Log.FileName, Log.DeviceId, Log.DeviceEmpCode, CDate(Log.LogDateInString))
                ' The upload runs only when settings are given, the switch is on and a photo
                ' column is named. Any exception it throws is caught below.
                If Details IsNot Nothing AndAlso Details.IsParallelDatabaseDowload AndAlso Trim(Details.AttPhoto) <> "" Then UploadAttPhotoToParallelDatabase(Log, Photo, Details)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetDeviceLogPhotoById(ByRef Photo() As Byte, ByVal TableName As String, ByVal DeviceLogId As String, ByRef ErrObj As ErrorObj, Optional ByVal Unused1 As String = "0", Optional ByVal Unused2 As String = "0")
            Try
                ' DeviceLogId arrives as text and is converted with CInt. Text that is not a
                ' number throws, and the error is reported.
                Dim Value As Object = DatabaseConnection.ExecuteScalar("SELECT AttendancePhoto FROM DeviceLogs WHERE DeviceLogId=@p0", CInt(DeviceLogId))
                Photo = If(Value Is Nothing, Nothing, CType(Value, Byte()))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        '---------------------------------------------------------------- parallel database
        Public Shared Sub GetParallelDatabaseDetails(ByRef Details As ParallelDatabaseDetails, ByRef ErrObj As ErrorObj)
            Try
                ' A Nothing settings object is replaced with a new one. Only the first stored row
                ' is used; when there is none, the object keeps its values.
                If Details Is Nothing Then Details = New ParallelDatabaseDetails
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM ParallelDatabaseDetails")
                If Table.Rows.Count > 0 Then DatabaseConnection.FillEntity(Details, Table.Rows(0))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Saves the parallel database settings (one row), its on/off switch included.</summary>
        Public Shared Sub UpdateIsParrelDatabaseDownloadEnabled(ByVal Details As ParallelDatabaseDetails, ByRef ErrObj As ErrorObj)
            Try
                ' The first save inserts the whole settings object. Later calls write only
                ' IsParallelDatabaseDowload and leave the other stored settings as they were.
                If CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM ParallelDatabaseDetails")) = 0 Then
                    DatabaseConnection.InsertEntity("ParallelDatabaseDetails", Details, "")
                Else
                    DatabaseConnection.ExecuteNonQuery("UPDATE ParallelDatabaseDetails SET IsParallelDatabaseDowload=@p0", Details.IsParallelDatabaseDowload)
                End If
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Runs the insert on a SQL Server or Oracle database through the OLE DB provider the connection string names, unless the check query finds the row there.</summary>
        Public Shared Sub AddDeviceLogsToParallelDatabase(ByVal InsertQuery As String, ByVal CheckQuery As String, ByVal ConnectionString As String, ByRef ErrObj As ErrorObj)
            Try
                ' The Using block disposes the connection even when the insert throws.
                Using Connection As Common.DbConnection = DatabaseConnection.OpenOtherDB(ConnectionString)
                    RunParallelInsert(Connection, InsertQuery, CheckQuery)
                End Using
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Runs the insert on a MySQL database through ODBC unless the check query finds the row there.</summary>
        Public Shared Sub AddDeviceLogsToParallelMySqlDatabase(ByVal InsertQuery As String, ByVal CheckQuery As String, ByVal ConnectionString As String, ByRef ErrObj As ErrorObj)
            Try
                ' The ODBC connection is opened here and disposed when the Using block ends.
                Using Connection As New OdbcConnection(ConnectionString)
                    Connection.Open()
                    RunParallelInsert(Connection, InsertQuery, CheckQuery)
                End Using
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>
        ''' The check runs first when one is given. Any non-Nothing scalar skips the insert, and
        ''' that includes DBNull from a row whose first column is null. ExecuteScalar returns
        ''' Nothing only when no row comes back, so a blank check query means the insert always
        ''' runs.
        ''' </summary>
        Private Shared Sub RunParallelInsert(ByVal Connection As IDbConnection, ByVal InsertQuery As String, ByVal CheckQuery As String)
            Using Command As IDbCommand = Connection.CreateCommand()
                If Trim(CheckQuery) <> "" Then
                    Command.CommandText = CheckQuery
                    If Command.ExecuteScalar() IsNot Nothing Then Exit Sub
                End If
                Command.CommandText = InsertQuery
                Command.ExecuteNonQuery()
            End Using
        End Sub

        ''' <summary>Writes a punch's photo into the parallel database's photo column of that punch.</summary>
        Public Shared Sub UploadAttPhotoToParallelDatabase(ByVal Log As DeviceLogs, ByVal Photo() As Byte, ByVal Details As ParallelDatabaseDetails)
            ' The method returns silently, with no message, when the photo, employee code or time
            ' column name is blank.
            If Trim(Details.AttPhoto) = "" OrElse Trim(Details.EmployeeCode) = "" OrElse Trim(Details.LogDateTime) = "" Then Exit Sub
            ' The table and column names come from the stored settings and are written into the
            ' SQL text. The photo, code and time go in as parameters.
            Dim Sql As String = "UPDATE " & Details.TableName & " SET " & Details.AttPhoto & "=? WHERE " & Details.EmployeeCode & "=? AND " & Details.LogDateTime & "=?"
            ' The punch time is sent as text in the configured format, or yyyy-MM-dd HH:mm:ss when
            ' none is set. It must match how the parallel table stores times, or the update finds
            ' no row.
            Dim LogTime As String = CDate(Log.LogDateInString).ToString(If(Details.LogDateTimeFormat = "", "yyyy-MM-dd HH:mm:ss", Details.LogDateTimeFormat))
            ' Only the exact text "My Sql" selects ODBC; any other database type goes through
            ' SqlClient.
            If Details.DatabaseType = "My Sql" Then
                Using Connection As New OdbcConnection(GetParallelConnectionString(Details)), Command As New OdbcCommand(Sql, Connection)
                    ' ODBC binds "?" markers by position and ignores parameter names, so the order
                    ' of these three adds must follow the markers.
                    Command.Parameters.AddWithValue("@p0", Photo) : Command.Parameters.AddWithValue("@p1", Log.DeviceEmpCode) : Command.Parameters.AddWithValue("@p2", LogTime)
                    Connection.Open() : Command.ExecuteNonQuery()
                End Using
            Else
                ' SqlClient needs named parameters. Each "=?" first becomes "=@p", and then each
                ' one is numbered by the column in front of it. So "SET Photo=? WHERE Emp=? AND
                ' LogTime=?" becomes "SET Photo=@p0 WHERE Emp=@p1 AND LogTime=@p2".
                Sql = Sql.Replace("=?", "=@p").Replace("SET " & Details.AttPhoto & "=@p", "SET " & Details.AttPhoto & "=@p0").Replace(Details.EmployeeCode & "=@p", Details.EmployeeCode & "=@p1").Replace(Details.LogDateTime & "=@p", Details.LogDateTime & "=@p2")
                Using Connection As New SqlConnection(GetParallelConnectionString(Details)), Command As New SqlCommand(Sql, Connection)
                    Command.Parameters.AddWithValue("@p0", Photo) : Command.Parameters.AddWithValue("@p1", Log.DeviceEmpCode) : Command.Parameters.AddWithValue("@p2", LogTime)
                    Connection.Open() : Command.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Private Shared Function GetParallelConnectionString(ByVal Details As ParallelDatabaseDetails) As String
            If Details.DatabaseType = "My Sql" Then
                ' The ODBC string includes the port from the settings.
                Return "Driver={MySQL ODBC 5.1 Driver};Server=" & Details.ServerName & ";Port=" & Details.Port & ";Database=" & Details.DatabaseName & ";User=" & Details.DatabaseUserName & ";Password=" & Details.DatabasePassword & ";Option=3;"
            End If
            ' The SqlClient string names server, database, user and password only; Port is not
            ' used.
            Return "Data Source=" & Details.ServerName & ";Initial Catalog=" & Details.DatabaseName & ";User Id=" & Details.DatabaseUserName & ";Password=" & Details.DatabasePassword & ";"
        End Function

        ''' <summary>The logs downloaded between two dates, with their device's name and serial number.</summary>
        Public Shared Sub GetDeviceLogListForParallelDB(ByRef LogSet As DataSet, ByVal FromDate As Date, ByVal ToDate As Date, ByVal FromDate2 As Date, ByVal ToDate2 As Date, ByRef ErrObj As ErrorObj)
            Try
                If LogSet Is Nothing Then LogSet = New DataSet
                ' The range runs from the start of FromDate to the end of ToDate, because the
                ' upper bound is the day after ToDate and excluded. Equal dates give that whole
                ' day. Each call adds another table to the DataSet.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT l.DeviceLogId, l.DownloadDate, l.DeviceId, l.UserId, l.LogDate, l.Direction, l.C1, l.C4, l.C5, l.WorkCode, l.FileName, l.TableName, d.DeviceSName, d.SerialNumber FROM DeviceLogs l LEFT JOIN Devices d ON d.DeviceId=l.DeviceId WHERE l.LogDate>=@p0 AND l.LogDate<@p1 ORDER BY l.LogDate", FromDate.Date, ToDate.Date.AddDays(1))
                LogSet.Tables.Add(Table)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        '---------------------------------------------------------------- custom log format
        Public Shared Sub GetLogRecordsFormatSettings(ByRef CheckStatus As Boolean, ByRef FileName As String, ByRef PrefixFileName As String, ByRef FileExtension As String, ByRef Separator As String,
                ByRef DataField1 As String, ByRef DataField2 As String, ByRef DataField3 As String, ByRef DataField4 As String, ByRef DataField5 As String, ByRef DataField6 As String, ByRef DataField7 As String, ByRef DataField8 As String, ByRef DataField9 As String,
                ByRef Format1 As String, ByRef Format2 As String, ByRef Format3 As String, ByRef Format4 As String, ByRef Format5 As String, ByRef Format6 As String, ByRef Format7 As String, ByRef Format8 As String, ByRef Format9 As String,
                ByRef lbl1 As String, ByRef Lbl2 As String, ByRef InDir As String, ByRef OutDir As String, ByRef BreakIn As String, ByRef BreakOut As String,
                ByRef SqlStatus As Boolean, ByRef MSAccessStatus As Boolean, ByRef OracleStatus As Boolean, ByRef ErrObj As ErrorObj)
            Try
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM LogRecordsFormatSettings")
                ' With no stored row, every ByRef value keeps what the caller passed.
                If Table.Rows.Count = 0 Then Exit Sub
                Dim R As DataRow = Table.Rows(0)
                ' S turns a null column into "". CStr would throw on a null, and the flags below
                ' are read with CBool.
                Dim S = Function(Name As String) If(IsDBNull(R(Name)), "", CStr(R(Name)))
                CheckStatus = CBool(R("UploadlogToTxtFile")) : FileName = S("FileName") : PrefixFileName = S("PrefixFileName") : FileExtension = S("FileExtenstion") : Separator = S("FieldSeperator")
                DataField1 = S("Field_1_Name") : DataField2 = S("Field_2_Name") : DataField3 = S("Field_3_Name") : DataField4 = S("Field_4_Name") : DataField5 = S("Field_5_Name")
                DataField6 = S("Field_6_Name") : DataField7 = S("Field_7_Name") : DataField8 = S("Field_8_Name") : DataField9 = S("Field_9_Name")
                Format1 = S("Field_1_Format") : Format2 = S("Field_2_Format") : Format3 = S("Field_3_Format") : Format4 = S("Field_4_Format") : Format5 = S("Field_5_Format")
                Format6 = S("Field_6_Format") : Format7 = S("Field_7_Format") : Format8 = S("Field_8_Format") : Format9 = S("Field_9_Format")
                lbl1 = S("Out_Dir_lbl_Name") : Lbl2 = S("Out_Dir_txtBox_name") : InDir = S("In_Dir_txtbox_Value") : OutDir = S("Out_Dir_txtbox_Value")
                BreakIn = S("BreakIn_txtbx_value") : BreakOut = S("BreakOut_txtbx_value")
                SqlStatus = CBool(R("SqlStatus")) : MSAccessStatus = CBool(R("MSAccessStatus")) : OracleStatus = CBool(R("OracleStatus"))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub SaveFormatSettings(ByVal Settings As FormatSettings, ByRef ErrObj As ErrorObj)
            Try
                ' Deleting before inserting keeps a single settings row, the first row
                ' GetLogRecordsFormatSettings reads.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM LogRecordsFormatSettings")
                DatabaseConnection.InsertEntity("LogRecordsFormatSettings", Settings, "")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The fixed value typed for a "Reserved Field" row (1 to 9) of the custom format.</summary>
        Public Shared Sub GetFieldValueBySequenceNumber(ByVal SequenceNumber As Integer, ByRef FieldValue As String, ByRef ErrObj As ErrorObj)
            Try
                ' The column name is built from the number, so 3 reads Field_3_Format. A number
                ' with no such column makes the query fail, and the error is reported through
                ' ErrObj.
                FieldValue = CStr(If(DatabaseConnection.ExecuteScalar("SELECT Field_" & SequenceNumber & "_Format FROM LogRecordsFormatSettings"), ""))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        '---------------------------------------------------------------- device activation (licence check)
        ''' <summary>The table the device-activation service is asked with: the device's serial number
        ''' and the licence details of this installation.</summary>
        Public Shared Sub CreateMetaDatatableForDeviceActivationService(ByRef SourceTable As DataTable, ByVal SerialNumber As String, ByVal Settings As Data.Admin.MasterSettings)
            ' A new table, or one without a name, is named "SourceTableName".
            If SourceTable Is Nothing Then SourceTable = New DataTable("SourceTableName")
            If SourceTable.TableName = "" Then SourceTable.TableName = "SourceTableName"
            For Each Name As String In {"SerialNumber", "License", "ActivationCode", "Version", "CompanyName"}
                ' Columns are added only when missing, so calling again on the same table adds
                ' another row without duplicating columns.
                If Not SourceTable.Columns.Contains(Name) Then SourceTable.Columns.Add(Name, GetType(String))
            Next
            ' Row values are placed by position: serial number, licence, activation code, version,
            ' and the settings' Name as CompanyName.
            SourceTable.Rows.Add(SerialNumber, Settings.License, Settings.ActivationCode, Settings.Version, Settings.Name)
        End Sub

        ''' <summary>The activation code the device-activation service confirmed for a serial number.
        ''' A device it never confirmed gets a value no entered code can equal, so the check stays
        ''' with the service.</summary>
        Public Shared Sub GetActualDeviceActivationCode(ByVal SerialNumber As String, ByRef ActivationCode As String)
            Dim Value As Object = Nothing
            Try
                ' The SerialNumber<>'' condition keeps an empty serial from matching a stored row.
                ' A query error is swallowed and treated as no confirmation.
                Value = DatabaseConnection.ExecuteScalar("SELECT ActivationCode FROM DeviceActivations WHERE SerialNumber=@p0 AND SerialNumber<>''", SerialNumber)
            Catch ex As Exception
            End Try
            ' A new GUID is drawn on every call, so two calls for the same unconfirmed serial also
            ' give different values.
            ActivationCode = If(Value Is Nothing OrElse CStr(Value) = "", "not activated " & Guid.NewGuid().ToString("N"), CStr(Value))
        End Sub

        Public Shared Sub UpdateDeviceActivationCodeByDeviceId(ByVal DeviceId As Integer, ByVal ActivationCode As String, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.ExecuteNonQuery("UPDATE Devices SET DeviceActivationCode=@p0 WHERE DeviceId=@p1", ActivationCode, DeviceId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateDeviceActivationCodeBySerialNumber(ByVal DeviceId As Integer, ByVal ActivationCode As String, ByRef ErrObj As ErrorObj)
            ' Works the same as UpdateDeviceActivationCodeByDeviceId: the row is chosen by
            ' DeviceId.
            UpdateDeviceActivationCodeByDeviceId(DeviceId, ActivationCode, ErrObj)
        End Sub

        '---------------------------------------------------------------- users and biometrics
        Private Shared Sub UpdateEmployeeColumn(ByVal EmployeeId As Integer, ByVal Column As String, ByVal Value As Object)
            ' The column name goes into the SQL only when Employees has that column. Otherwise
            ' nothing is written and no message is set.
            If DatabaseConnection.GetColumns("Employees").Contains(Column) Then DatabaseConnection.ExecuteNonQuery("UPDATE Employees SET " & Column & "=@p0 WHERE EmployeeId=@p1", Value, EmployeeId)
        End Sub

        Private Shared Function EmployeeDeviceCode(ByVal EmployeeId As Integer) As String
            Return CStr(If(DatabaseConnection.ExecuteScalar("SELECT DeviceCode FROM Employees WHERE EmployeeId=@p0", EmployeeId), ""))
        End Function

        ''' <summary>Stores what a terminal or USB file holds for a user: password, card, group, and
        ''' the fingerprint templates (with their finger numbers) and face, replacing the ones stored.</summary>
        Public Shared Sub SaveEmployeeBio(ByVal EmployeeId As Integer, ByVal Password As String, ByVal CardNumber As String, ByVal Group As Object, ByVal Templates As Object, ByVal Face As String,
                                          ByVal BioVersion As Object, ByRef ErrObj As ErrorObj, ByVal FingerIds As Object, ByVal Extra As Object, ByVal Flag As Integer)
            Try
                ' An id of zero or less is rejected before any write.
                If EmployeeId <= 0 Then ErrObj.Message = "Employee not found." : Exit Sub
                Dim Code As String = EmployeeDeviceCode(EmployeeId)
                ' A blank password, or a card that is blank or "0", keeps the stored value. The
                ' group is always written; CStr(Nothing) gives "".
                If Password <> "" Then UpdateEmployeeColumn(EmployeeId, "EmployeeDevicePassword", Password)
                If CardNumber <> "" AndAlso CardNumber <> "0" Then UpdateEmployeeColumn(EmployeeId, "EmployeeRFIDNumber", CardNumber)
                UpdateEmployeeColumn(EmployeeId, "EmployeeDeviceGroup", CStr(Group))
                ' TryCast gives Nothing for input that is not a list, and then no fingerprints are
                ' touched. A list with at least one template replaces all stored fingerprint rows
                ' of the employee.
                Dim List As IList = TryCast(Templates, IList)
                Dim Ids As IList = TryCast(FingerIds, IList)
                If List IsNot Nothing AndAlso List.Count > 0 Then
                    DatabaseConnection.ExecuteNonQuery("DELETE FROM EmployeesBio WHERE EmployeeId=@p0 AND BioType='Fingerprint'", EmployeeId)
                    For i As Integer = 0 To List.Count - 1
                        ' The finger number comes from FingerIds at the same position, or else is
                        ' the position itself. Templates A and B with FingerIds {6} are stored as
                        ' fingers 6 and 1.
                        Dim Index As Integer = If(Ids IsNot Nothing AndAlso i < Ids.Count, CInt(Ids(i)), i)
                        DatabaseConnection.ExecuteNonQuery("INSERT INTO EmployeesBio (EmployeeId, EmployeeCodeInDevice, Bio, BioType, BioVersion, FingerIndex) VALUES (@p0,@p1,@p2,'Fingerprint',@p3,@p4)", EmployeeId, Code, CStr(List(i)), CStr(BioVersion), Index)
                    Next
                End If
                ' The face row is replaced only when a face is given, and it is stored with an
                ' empty BioVersion.
                If Face <> "" Then
                    DatabaseConnection.ExecuteNonQuery("DELETE FROM EmployeesBio WHERE EmployeeId=@p0 AND BioType='Face'", EmployeeId)
                    DatabaseConnection.ExecuteNonQuery("INSERT INTO EmployeesBio (EmployeeId, EmployeeCodeInDevice, Bio, BioType, BioVersion) VALUES (@p0,@p1,@p2,'Face','')", EmployeeId, Code, Face)
                End If
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub SaveEmployeePalm(ByVal EmployeeId As Integer, ByVal Templates As List(Of BioDataBioTemplate), ByRef ErrObj As ErrorObj)
            Try
                ' A Nothing or empty list keeps the stored palm rows.
                If Templates Is Nothing OrElse Templates.Count = 0 Then Exit Sub
                DatabaseConnection.ExecuteNonQuery("DELETE FROM EmployeesBio WHERE EmployeeId=@p0 AND BioType='Palm'", EmployeeId)
                For Each T As BioDataBioTemplate In Templates
                    ' Each template's BiodataIndex is stored as FingerIndex. The device code is
                    ' read again for each template.
                    DatabaseConnection.ExecuteNonQuery("INSERT INTO EmployeesBio (EmployeeId, EmployeeCodeInDevice, Bio, BioType, BioVersion, FingerIndex) VALUES (@p0,@p1,@p2,'Palm',@p3,@p4)", EmployeeId, EmployeeDeviceCode(EmployeeId), T.BiodataTemplate, T.Version, T.BiodataIndex)
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub SaveEmployeePrivilege(ByVal EmployeeId As Integer, ByVal Privilege As String, ByRef ErrObj As ErrorObj)
            Try
                UpdateEmployeeColumn(EmployeeId, "DevicePrivilege", Privilege)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Stores one biometric read from a terminal for the employee of its device code.</summary>
        Public Shared Sub AddEmployeeBio(ByVal Bio As EmployeeBio, ByVal Password As String, ByVal CardNumber As String, ByVal UserId As String, ByRef ErrObj As ErrorObj)
            Try
                ' Matches an employee whose DeviceCode equals the code, or one with no DeviceCode
                ' whose EmployeeCode equals it. @p0 is used twice from a single argument.
                Dim EmployeeId As Object = DatabaseConnection.ExecuteScalar("SELECT EmployeeId FROM Employees WHERE DeviceCode=@p0 OR (IFNULL(DeviceCode,'')='' AND EmployeeCode=@p0)", Bio.EmployeeCodeInDevice)
                If EmployeeId Is Nothing Then ErrObj.Message = "No employee has the device code " & Bio.EmployeeCodeInDevice & "." : Exit Sub
                If Password <> "" Then UpdateEmployeeColumn(CInt(EmployeeId), "EmployeeDevicePassword", Password)
                If CardNumber <> "" AndAlso CardNumber <> "0" Then UpdateEmployeeColumn(CInt(EmployeeId), "EmployeeRFIDNumber", CardNumber)
                ' Unlike SaveEmployeeBio, this appends without deleting the stored rows of that
                ' type, so reading the same finger twice leaves two rows. BioId is stored as
                ' FingerIndex.
                If Bio.Bio <> "" Then DatabaseConnection.ExecuteNonQuery("INSERT INTO EmployeesBio (EmployeeId, EmployeeCodeInDevice, Bio, BioType, BioVersion, FingerIndex, CompanyId) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6)", CInt(EmployeeId), Bio.EmployeeCodeInDevice, Bio.Bio, Bio.BioType, Bio.BioVersion, Bio.BioId, Bio.CompanyId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeleteEmployeeFpByEmployeeId(ByVal EmployeeId As Integer, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.ExecuteNonQuery("DELETE FROM EmployeesBio WHERE EmployeeId=@p0 AND BioType='Fingerprint'", EmployeeId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The fingerprint templates and finger numbers stored for a device code (of one
        ''' version), each list joined with commas.</summary>
        Public Shared Sub GetEmpFPByEmpDeviceCode(ByVal DeviceCode As String, ByRef Templates As String, ByRef FingerIds As String, ByRef ErrObj As ErrorObj, Optional ByVal Version As String = "")
            Try
                Dim TemplateList As New List(Of String), FingerIdList As New List(Of String)
                ' An empty Version matches every version through "@p1=''". Rows are ordered by
                ' finger index, so the two joined lists line up by position, for example templates
                ' "T1,T2" with fingers "0,6".
                For Each Row As DataRow In DatabaseConnection.GetDataTable("SELECT Bio, FingerIndex FROM EmployeesBio WHERE EmployeeCodeInDevice=@p0 AND BioType='Fingerprint' AND (@p1='' OR BioVersion=@p1) ORDER BY FingerIndex", DeviceCode, Version).Rows
                    TemplateList.Add(CStr(Row(0))) : FingerIdList.Add(CStr(Row(1)))
                Next
                Templates = String.Join(",", TemplateList) : FingerIds = String.Join(",", FingerIdList)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Private Shared Function EmployeeRowByDeviceCode(ByVal DeviceCode As String) As DataRow
            ' Uses the same matching rule as AddEmployeeBio; when several employees match, the
            ' first row returned wins.
            Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM Employees WHERE DeviceCode=@p0 OR (IFNULL(DeviceCode,'')='' AND EmployeeCode=@p0)", DeviceCode)
            Return If(Table.Rows.Count = 0, Nothing, Table.Rows(0))
        End Function

        Private Shared Function Field(ByVal Row As DataRow, ByVal Name As String) As String
            ' Gives "" for a missing row, a missing column or a null value, so the callers need no
            ' checks of their own.
            If Row Is Nothing OrElse Not Row.Table.Columns.Contains(Name) OrElse IsDBNull(Row(Name)) Then Return ""
            Return CStr(Row(Name))
        End Function

        Public Shared Sub GetEmpDetailsByEmpCode(ByVal DeviceCode As String, ByRef User As DeviceUser, ByRef ErrObj As ErrorObj)
            Try
                Dim Row As DataRow = EmployeeRowByDeviceCode(DeviceCode)
                If Row Is Nothing Then ErrObj.Message = "Employee not found." : Exit Sub
                ' UserName and EmployeeName both take the employee's name. UserPin is the device
                ' code passed in, not a stored column.
                User.EmployeeId = CInt(Row("EmployeeId")) : User.EmployeeCodeInDevice = DeviceCode : User.EmployeeName = Field(Row, "EmployeeName") : User.UserName = User.EmployeeName : User.UserPin = DeviceCode
                User.CardNumber = Field(Row, "EmployeeRFIDNumber") : User.Password = Field(Row, "EmployeeDevicePassword") : User.Group = Field(Row, "EmployeeDeviceGroup")
                Dim Privileges() As String = {"Normal User", "Registant", "Administrator", "Super Administrator"}
                Dim P As Integer
                ' A stored privilege of 0 to 3 is shown by name, so "2" gives "Administrator". Any
                ' other text, such as "5" or a name already, passes through unchanged.
                User.Privilege = If(Integer.TryParse(Field(Row, "DevicePrivilege"), P) AndAlso P >= 0 AndAlso P <= 3, Privileges(P), Field(Row, "DevicePrivilege"))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetEmpNameByEmpDeviceCode(ByVal DeviceCode As String, ByRef EmployeeName As String, ByRef ErrObj As ErrorObj)
            Try
                ' An unknown code gives "" and no message, because Field accepts a Nothing row.
                EmployeeName = Field(EmployeeRowByDeviceCode(DeviceCode), "EmployeeName")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetEmpRFIDAndGroupByEmpId(ByVal EmployeeId As Integer, ByRef CardNo As String, ByRef Group As String, ByRef ErrObj As ErrorObj)
            Try
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM Employees WHERE EmployeeId=@p0", EmployeeId)
                ' With no matching employee, the ByRef values are left unchanged and no message is
                ' set.
                If Table.Rows.Count = 0 Then Exit Sub
                CardNo = Field(Table.Rows(0), "EmployeeRFIDNumber") : Group = Field(Table.Rows(0), "EmployeeDeviceGroup")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateEmployeeGroupById(ByVal EmployeeId As Integer, ByVal Group As Object, ByRef ErrObj As ErrorObj)
            Try
                UpdateEmployeeColumn(EmployeeId, "EmployeeDeviceGroup", CStr(Group))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateEmployeeRFIDById(ByVal EmployeeId As Integer, ByVal CardNo As String, ByRef ErrObj As ErrorObj)
            Try
                UpdateEmployeeColumn(EmployeeId, "EmployeeRFIDNumber", CardNo)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The punches stored after the log id given and on or after the date given, with the
        ''' employee and device they belong to (frmPunchMonitoring).</summary>
        Public Shared Sub GetDeviceLogsForMonitoring(ByRef LogView As DataView, ByVal AfterDeviceLogId As Integer, ByVal FromDate As Date, ByRef ErrObj As ErrorObj)
            Try
                ' The employee is joined by DeviceCode only. A punch whose user matched through
                ' the EmployeeCode fallback therefore shows null employee columns. Passing the
                ' last id seen returns only the newer rows, ordered by id.
                LogView = DatabaseConnection.GetDataTable("SELECT l.DeviceLogId, l.LogDate, l.DownloadDate, l.UserId, e.EmployeeCode, e.EmployeeName, d.DeviceSName, l.Direction, l.WorkCode FROM DeviceLogs l LEFT JOIN Employees e ON e.DeviceCode=l.UserId LEFT JOIN Devices d ON d.DeviceId=l.DeviceId WHERE l.DeviceLogId>@p0 AND l.LogDate>=@p1 ORDER BY l.DeviceLogId", AfterDeviceLogId, FromDate).DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
