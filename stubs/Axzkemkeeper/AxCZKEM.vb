' Stand-in for the attendance terminal control Axzkemkeeper.AxCZKEM (an ActiveX control in the
' original): a device is not rebuilt. It works on the terminal's text file devices/<address>.txt
' (format: see stubs/zkemkeeper/TerminalFile.vb), with only the members the project's forms call.
' MachineNumber arguments are accepted and ignored (one terminal a connection).
Imports System.ComponentModel
Imports System.IO
Imports zkemkeeper

Namespace Axzkemkeeper

    Public Class AxCZKEM
        Inherits Control
        Implements ISupportInitialize

        Private T As TerminalFile
        Private CommKey As Integer
        Private UserCursor, LogCursor As Integer
        Private LastUser As String()
        Private StagedCard As String
        Private StagedGroup As String
        Private LastErr As Integer

        ''' <summary>The designers set it from their resources (Nothing here): kept, unused.</summary>
        Public Property OcxState As AxHost.State

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

#Region "Connection"
        Public Function Connect_Net(IPAdd As String, Portl As Integer) As Boolean
            Return Attach(IPAdd, Portl)
        End Function

        ''' <summary>A USB terminal is the file devices/USB&lt;n&gt;.txt.</summary>
        Public Function Connect_USB(MachineNumber As Integer) As Boolean
            Return Attach("USB" & MachineNumber, -1)
        End Function

        ''' <summary>A serial terminal is the file devices/COM&lt;port&gt;.txt.</summary>
        Public Function Connect_Com(ComPort As Integer, MachineNumber As Integer, BaudRate As Integer) As Boolean
            Return Attach("COM" & ComPort, -1)
        End Function

        Private Function Attach(address As String, port As Integer) As Boolean
            T = TerminalFile.Open(address)
            If T Is Nothing Then
                LastErr = -1 ' no terminal answers there
                Return False
            End If
            If (port >= 0 AndAlso Val(T.Setting("Port", "4370")) <> port) OrElse Val(T.Setting("CommKey", "0")) <> CommKey Then
                T = Nothing
                LastErr = -4 ' wrong port or communication key
                Return False
            End If
            UserCursor = 0 : LogCursor = 0 : LastUser = Nothing : LastErr = 0
            Return True
        End Function

        Public Sub Disconnect()
            T = Nothing
        End Sub

        Public Function SetCommPassword(CommKey As Integer) As Boolean
            Me.CommKey = CommKey
            Return True
        End Function

        Private Function Ready() As Boolean
            If T Is Nothing Then LastErr = -1
            Return T IsNot Nothing
        End Function

        Private Function Done(ok As Boolean) As Boolean
            If ok Then T.Save() : LastErr = 0 Else LastErr = -100
            Return ok
        End Function
#End Region

#Region "Terminal information"
        Private Function Info(key As String, ByRef value As String) As Boolean
            If Not Ready() Then Return False
            value = T.Setting(key)
            Return T.Settings.ContainsKey(key)
        End Function

        Public Function GetProductCode(MachineNumber As Integer, ByRef lpszProductCode As String) As Boolean
            Return Info("ProductCode", lpszProductCode)
        End Function

        Public Function GetSerialNumber(MachineNumber As Integer, ByRef dwSerialNumber As String) As Boolean
            Return Info("SerialNumber", dwSerialNumber)
        End Function

        Public Function GetFirmwareVersion(MachineNumber As Integer, ByRef strVersion As String) As Boolean
            Return Info("Firmware", strVersion)
        End Function

        Public Function GetSDKVersion(ByRef strVersion As String) As Boolean
            Return Info("SDKVersion", strVersion)
        End Function

        Public Function GetSysOption(MachineNumber As Integer, [option] As String, ByRef value As String) As Boolean
            Return Info([option], value)
        End Function

        Public Function IsTFTMachine(MachineNumber As Integer) As Boolean
            Return Ready() AndAlso T.Setting("TFT", "0") = "1"
        End Function

        Public Function GetACFun(ByRef ACFun As Integer) As Boolean
            If Not Ready() Then Return False
            ACFun = CInt(Val(T.Setting("ACFun", "0")))
            Return True
        End Function

        Public Function GetLastError(ByRef dwErrorCode As Integer) As Boolean
            dwErrorCode = LastErr
            Return True
        End Function

        ''' <summary>1 managers, 2 users, 3 fingerprints, 4 users with a password, 6 attendance records, 21 faces.</summary>
        Public Function GetDeviceStatus(MachineNumber As Integer, dwStatus As Integer, ByRef dwValue As Integer) As Boolean
            If Not Ready() Then Return False
            Dim users = T.Kind("user")
            Select Case dwStatus
                Case 1 : dwValue = users.Where(Function(u) Val(TerminalFile.Field(u, 5)) <> 0).Count()
                Case 2 : dwValue = users.Count
                Case 3 : dwValue = T.Kind("fp").Count
                Case 4 : dwValue = users.Where(Function(u) TerminalFile.Field(u, 3) <> "").Count()
                Case 6 : dwValue = T.Kind("log").Count
                Case 21 : dwValue = T.Kind("face").Count
                Case Else : dwValue = 0
            End Select
            Return True
        End Function
#End Region

#Region "Terminal operations"
        ''' <summary>
        ''' This stub declares no real-time events, so nothing is ever raised after registering,
        ''' unlike the SDK control, which raises attendance and other events once they are
        ''' registered. Here the call only reports whether a terminal file is open.
        ''' </summary>
        Public Function RegEvent(MachineNumber As Integer, EventMask As Integer) As Boolean
            Return Ready()
        End Function

        ''' <summary>
        ''' Nothing is refreshed in this stub; it only reports whether a terminal is attached. Reads
        ''' go straight to the file, so there is no device-side copy to reload.
        ''' </summary>
        Public Function RefreshData(MachineNumber As Integer) As Boolean
            Return Ready()
        End Function

        ''' <summary>
        ''' bFlag is ignored here, unlike the SDK control, where False locks the terminal's keypad
        ''' and reader until it is enabled again. The terminal stays usable either way.
        ''' </summary>
        Public Function EnableDevice(MachineNumber As Integer, bFlag As Boolean) As Boolean
            Return Ready()
        End Function

        ''' <summary>
        ''' No door is opened and Delay is ignored, unlike the SDK control, which releases the
        ''' terminal's lock for the given time. The result only reflects whether a terminal is
        ''' attached.
        ''' </summary>
        Public Function ACUnlock(MachineNumber As Integer, Delay As Integer) As Boolean
            Return Ready()
        End Function

        Public Function RestartDevice(MachineNumber As Integer) As Boolean
            If Not Ready() Then Return False
            T = Nothing
            Return True
        End Function

        ''' <summary>Sets the terminal's clock to this computer's time (kept as Time=).</summary>
        Public Function SetDeviceTime(MachineNumber As Integer) As Boolean
            If Not Ready() Then Return False
            T.Settings("Time") = Now.ToString("yyyy-MM-dd HH:mm:ss")
            Return Done(True)
        End Function

        ''' <summary>The terminal answers at the new address from now on (its file is renamed).</summary>
        Public Function SetDeviceIP(MachineNumber As Integer, IPAddr As String) As Boolean
            If Not Ready() Then Return False
            Try
                T.MoveTo(IPAddr)
                T = TerminalFile.Open(IPAddr)
                Return True
            Catch ex As IOException
                LastErr = -100
                Return False
            End Try
        End Function

        Public Function ClearAdministrators(MachineNumber As Integer) As Boolean
            If Not Ready() Then Return False
            For Each u In T.Kind("user")
                If u.Length > 5 Then u(5) = "0"
            Next
            Return Done(True)
        End Function

        ''' <summary>Keeps the name of a file sent to the terminal (the file must exist).</summary>
        Public Function SendFile(MachineNumber As Integer, FileName As String) As Boolean
            If Not Ready() OrElse Not File.Exists(FileName) Then Return False
            T.Put({"file", Path.GetFileName(FileName)}, 1)
            Return Done(True)
        End Function

        ''' <summary>Photos are not kept by the stand-in: there is never one to read.</summary>
        Public Function GetPhotoByName(MachineNumber As Integer, PhotoName As String, ByRef PhotoData As Byte, ByRef PhotoLength As Integer) As Boolean
            PhotoLength = 0
            Return False
        End Function

        Public Function GetUserFacePhotoByName(MachineNumber As Integer, PhotoName As String, ByRef PhotoData As Byte, ByRef PhotoLength As Integer) As Boolean
            PhotoLength = 0
            Return False
        End Function

        ''' <summary>Templates are kept as given, so the conversion hands them back unchanged.</summary>
        Public Function FPTempConvertStr(TmpData1 As String, ByRef TmpData2 As String, ByRef Size As Integer) As Boolean
            TmpData2 = TmpData1
            Size = If(TmpData1, "").Length
            Return True
        End Function
#End Region

#Region "Attendance records"
        Public Function ReadAllGLogData(MachineNumber As Integer) As Boolean
            LogCursor = 0
            Return Ready()
        End Function

        Public Function SSR_GetGeneralLogData(MachineNumber As Integer, ByRef dwEnrollNumber As String, ByRef dwVerifyMode As Integer, ByRef dwInOutMode As Integer, ByRef dwYear As Integer, ByRef dwMonth As Integer, ByRef dwDay As Integer, ByRef dwHour As Integer, ByRef dwMinute As Integer, ByRef dwSecond As Integer, ByRef dwWorkCode As Integer) As Boolean
            If Not Ready() Then Return False
            Dim logs = T.Kind("log")
            If LogCursor >= logs.Count Then Return False
            Dim r = logs(LogCursor)
            LogCursor += 1
            Dim d = DateTime.Parse(TerminalFile.Field(r, 4), Globalization.CultureInfo.InvariantCulture)
            dwEnrollNumber = TerminalFile.Field(r, 1)
            dwVerifyMode = CInt(Val(TerminalFile.Field(r, 2)))
            dwInOutMode = CInt(Val(TerminalFile.Field(r, 3)))
            dwYear = d.Year : dwMonth = d.Month : dwDay = d.Day
            dwHour = d.Hour : dwMinute = d.Minute : dwSecond = d.Second
            dwWorkCode = CInt(Val(TerminalFile.Field(r, 5)))
            Return True
        End Function

        Public Function GetGeneralExtLogData(MachineNumber As Integer, ByRef dwEnrollNumber As Integer, ByRef dwVerifyMode As Integer, ByRef dwInOutMode As Integer, ByRef dwYear As Integer, ByRef dwMonth As Integer, ByRef dwDay As Integer, ByRef dwHour As Integer, ByRef dwMinute As Integer, ByRef dwSecond As Integer, ByRef dwWorkCode As Integer, ByRef dwReserved As Integer) As Boolean
            Dim enroll As String = ""
            If Not SSR_GetGeneralLogData(MachineNumber, enroll, dwVerifyMode, dwInOutMode, dwYear, dwMonth, dwDay, dwHour, dwMinute, dwSecond, dwWorkCode) Then Return False
            dwEnrollNumber = CInt(Val(enroll))
            dwReserved = 0
            Return True
        End Function

        Public Function ClearGLog(MachineNumber As Integer) As Boolean
            If Not Ready() Then Return False
            T.Records.RemoveAll(Function(r) r(0).Equals("log", StringComparison.OrdinalIgnoreCase))
            LogCursor = 0
            Return Done(True)
        End Function
#End Region

#Region "Users"
        Public Function ReadAllUserID(MachineNumber As Integer) As Boolean
            UserCursor = 0
            Return Ready()
        End Function

        ''' <summary>
        ''' No templates are loaded in advance here, unlike the SDK control, which reads them into
        ''' memory for the later template reads. This stub's template getters read the file
        ''' directly, so skipping this call changes nothing.
        ''' </summary>
        Public Function ReadAllTemplate(MachineNumber As Integer) As Boolean
            Return Ready()
        End Function

        Public Function SSR_GetAllUserInfo(MachineNumber As Integer, ByRef dwEnrollNumber As String, ByRef Name As String, ByRef Password As String, ByRef Privilege As Integer, ByRef Enabled As Boolean) As Boolean
            If Not Ready() Then Return False
            Dim users = T.Kind("user")
            If UserCursor >= users.Count Then Return False
            LastUser = users(UserCursor)
            UserCursor += 1
            dwEnrollNumber = TerminalFile.Field(LastUser, 1)
            Name = TerminalFile.Field(LastUser, 2)
            Password = TerminalFile.Field(LastUser, 3)
            Privilege = CInt(Val(TerminalFile.Field(LastUser, 5)))
            Enabled = TerminalFile.Field(LastUser, 6) <> "0"
            Return True
        End Function

        Public Function GetAllUserInfo(MachineNumber As Integer, ByRef dwEnrollNumber As Integer, ByRef Name As String, ByRef Password As String, ByRef Privilege As Integer, ByRef Enabled As Boolean) As Boolean
            Dim enroll As String = ""
            If Not SSR_GetAllUserInfo(MachineNumber, enroll, Name, Password, Privilege, Enabled) Then Return False
            dwEnrollNumber = CInt(Val(enroll))
            Return True
        End Function

        ''' <summary>The card of the user read last.</summary>
        Public Function GetStrCardNumber(ByRef ACardNumber As String) As Boolean
            If LastUser Is Nothing Then Return False
            ACardNumber = TerminalFile.Field(LastUser, 4)
            Return True
        End Function

        ''' <summary>Stages a card for the next SetUserInfo / SSR_SetUserInfo.</summary>
        Public Function SetStrCardNumber(ACardNumber As String) As Boolean
            StagedCard = ACardNumber
            Return True
        End Function

        ''' <summary>Get: the group of the user read last. Set: stages a group for the next SetUserInfo.</summary>
        Public Property AccGroup As Integer
            Get
                If LastUser Is Nothing Then Return 1
                Return CInt(Val(If(TerminalFile.Field(LastUser, 7) = "", "1", TerminalFile.Field(LastUser, 7))))
            End Get
            Set(value As Integer)
                StagedGroup = CStr(value)
            End Set
        End Property

        Public Function SSR_SetUserInfo(MachineNumber As Integer, dwEnrollNumber As String, Name As String, Password As String, Privilege As Integer, Enabled As Boolean) As Boolean
            If Not Ready() OrElse String.IsNullOrEmpty(dwEnrollNumber) Then Return False
            Dim old = T.Find("user", dwEnrollNumber)
            Dim card = If(StagedCard, If(old Is Nothing, "", TerminalFile.Field(old, 4)))
            Dim group = If(StagedGroup, If(old Is Nothing, "1", TerminalFile.Field(old, 7)))
            Dim verify = If(old Is Nothing, "0", TerminalFile.Field(old, 8))
            T.Put({"user", dwEnrollNumber, Name, Password, card, CStr(Privilege), If(Enabled, "1", "0"), group, verify}, 1)
            StagedCard = Nothing : StagedGroup = Nothing
            Return Done(True)
        End Function

        Public Function SetUserInfo(MachineNumber As Integer, dwEnrollNumber As Integer, Name As String, Password As String, Privilege As Integer, Enabled As Boolean) As Boolean
            Return SSR_SetUserInfo(MachineNumber, CStr(dwEnrollNumber), Name, Password, Privilege, Enabled)
        End Function

        Private Function SetUserField(enroll As String, index As Integer, value As String) As Boolean
            If Not Ready() Then Return False
            Dim u = T.Find("user", enroll)
            If u Is Nothing Then Return Done(False)
            Dim r = u.Concat(Enumerable.Repeat("", Math.Max(0, 9 - u.Length))).ToArray()
            If r(7) = "" Then r(7) = "1"
            r(index) = value
            T.Put(r, 1)
            Return Done(True)
        End Function

        Public Function SetUserGroup(MachineNumber As Integer, dwEnrollNumber As Integer, UserGrp As Integer) As Boolean
            Return SetUserField(CStr(dwEnrollNumber), 7, CStr(UserGrp))
        End Function

        Public Function SetUserInfoEx(MachineNumber As Integer, dwEnrollNumber As Integer, VerifyStyle As Integer, ByRef Reserved As Byte) As Boolean
            Return SetUserField(CStr(dwEnrollNumber), 8, CStr(VerifyStyle))
        End Function

        Public Function ModifyPrivilege(MachineNumber As Integer, dwEnrollNumber As Integer, dwEMachineNumber As Integer, dwBackupNumber As Integer, dwMachinePrivilege As Integer) As Boolean
            Return SetUserField(CStr(dwEnrollNumber), 5, CStr(dwMachinePrivilege))
        End Function

        ''' <summary>Backup number 0-9 deletes that finger, 10 the password, 11 the card, 12 the whole user.</summary>
        Public Function SSR_DeleteEnrollData(MachineNumber As Integer, dwEnrollNumber As String, dwBackupNumber As Integer) As Boolean
            If Not Ready() Then Return False
            If T.Find("user", dwEnrollNumber) Is Nothing Then Return Done(False)
            Select Case dwBackupNumber
                Case 0 To 9 : Return Done(T.Remove("fp", dwEnrollNumber, CStr(dwBackupNumber)) > 0)
                Case 10 : Return SetUserField(dwEnrollNumber, 3, "")
                Case 11 : Return SetUserField(dwEnrollNumber, 4, "")
            End Select
            For Each kind In {"user", "fp", "face", "usertz", "usersms"}
                T.Remove(kind, dwEnrollNumber)
            Next
            T.Records.RemoveAll(Function(r) r(0) = "data" AndAlso r.Contains("Pin=" & dwEnrollNumber))
            Return Done(True)
        End Function

        Public Function DeleteEnrollData(MachineNumber As Integer, dwEnrollNumber As Integer, dwEMachineNumber As Integer, dwBackupNumber As Integer) As Boolean
            Return SSR_DeleteEnrollData(MachineNumber, CStr(dwEnrollNumber), dwBackupNumber)
        End Function
#End Region

#Region "Fingerprint and face templates"
        Private Function PutTemplate(kind As String, enroll As String, index As Integer, flag As String, data As String) As Boolean
            If Not Ready() Then Return False
            If T.Find("user", enroll) Is Nothing OrElse String.IsNullOrEmpty(data) Then Return Done(False)
            T.Put(If(kind = "fp", {kind, enroll, CStr(index), flag, data}, {kind, enroll, CStr(index), data}), 2)
            Return Done(True)
        End Function

        Private Function GetTemplate(kind As String, enroll As String, index As Integer, ByRef flag As Integer, ByRef data As String, ByRef length As Integer) As Boolean
            If Not Ready() Then Return False
            Dim r = T.Find(kind, enroll, CStr(index))
            If r Is Nothing Then Return False
            If kind = "fp" Then flag = CInt(Val(TerminalFile.Field(r, 3)))
            data = r(r.Length - 1)
            length = data.Length
            Return True
        End Function

        Public Function SetUserTmpStr(MachineNumber As Integer, dwEnrollNumber As Integer, dwFingerIndex As Integer, TmpData As String) As Boolean
            Return PutTemplate("fp", CStr(dwEnrollNumber), dwFingerIndex, "1", TmpData)
        End Function

        Public Function SSR_SetUserTmpStr(MachineNumber As Integer, dwEnrollNumber As String, dwFingerIndex As Integer, TmpData As String) As Boolean
            Return PutTemplate("fp", dwEnrollNumber, dwFingerIndex, "1", TmpData)
        End Function

        Public Function SetUserTmpExStr(MachineNumber As Integer, dwEnrollNumber As String, dwFingerIndex As Integer, Flag As Integer, TmpData As String) As Boolean
            Return PutTemplate("fp", dwEnrollNumber, dwFingerIndex, CStr(Flag), TmpData)
        End Function

        Public Function GetUserTmpStr(MachineNumber As Integer, dwEnrollNumber As Integer, dwFingerIndex As Integer, ByRef TmpData As String, ByRef TmpLength As Integer) As Boolean
            Return GetTemplate("fp", CStr(dwEnrollNumber), dwFingerIndex, 0, TmpData, TmpLength)
        End Function

        Public Function SSR_GetUserTmpStr(MachineNumber As Integer, dwEnrollNumber As String, dwFingerIndex As Integer, ByRef TmpData As String, ByRef TmpLength As Integer) As Boolean
            Return GetTemplate("fp", dwEnrollNumber, dwFingerIndex, 0, TmpData, TmpLength)
        End Function

        Public Function GetUserTmpExStr(MachineNumber As Integer, dwEnrollNumber As String, dwFingerIndex As Integer, ByRef Flag As Integer, ByRef TmpData As String, ByRef TmpLength As Integer) As Boolean
            Return GetTemplate("fp", dwEnrollNumber, dwFingerIndex, Flag, TmpData, TmpLength)
        End Function

        Public Function DelUserTmp(MachineNumber As Integer, dwEnrollNumber As Integer, dwFingerIndex As Integer) As Boolean
            Return SSR_DelUserTmp(MachineNumber, CStr(dwEnrollNumber), dwFingerIndex)
        End Function

        Public Function SSR_DelUserTmp(MachineNumber As Integer, dwEnrollNumber As String, dwFingerIndex As Integer) As Boolean
            If Not Ready() Then Return False
            Return Done(T.Remove("fp", dwEnrollNumber, CStr(dwFingerIndex)) > 0)
        End Function

        Public Function SSR_DelUserTmpExt(MachineNumber As Integer, dwEnrollNumber As String, dwFingerIndex As Integer) As Boolean
            Return SSR_DelUserTmp(MachineNumber, dwEnrollNumber, dwFingerIndex)
        End Function

        Public Function SetUserFaceStr(MachineNumber As Integer, dwEnrollNumber As String, dwFaceIndex As Integer, TmpData As String, TmpLength As Integer) As Boolean
            Return PutTemplate("face", dwEnrollNumber, dwFaceIndex, Nothing, TmpData)
        End Function

        Public Function GetUserFaceStr(MachineNumber As Integer, dwEnrollNumber As String, dwFaceIndex As Integer, ByRef TmpData As String, ByRef TmpLength As Integer) As Boolean
            Return GetTemplate("face", dwEnrollNumber, dwFaceIndex, 0, TmpData, TmpLength)
        End Function
#End Region

#Region "Device data tables (palm templates)"
        Private Function Rows(table As String, filter As String) As List(Of String())
            Dim conditions = If(filter, "").Split({vbTab}, StringSplitOptions.RemoveEmptyEntries).Select(Function(c) c.Trim()).ToList()
            Return T.Kind("data").Where(Function(r) TerminalFile.Field(r, 1).Equals(table, StringComparison.OrdinalIgnoreCase) AndAlso conditions.All(Function(c) r.Skip(2).Contains(c))).ToList()
        End Function

        Public Function SSR_GetDeviceDataCount(TableName As String, Filter As String, Options As String) As Integer
            If Not Ready() Then Return 0
            Return Rows(TableName, Filter).Count
        End Function

        ''' <summary>Answers a header line of field names, then one comma-separated line a row.</summary>
        Public Function SSR_GetDeviceData(MachineNumber As Integer, ByRef Buffer As String, BufferSize As Integer, TableName As String, FieldNames As String, Filter As String, Options As String) As Boolean
            If Not Ready() Then Return False
            Dim found = Rows(TableName, Filter)
            If found.Count = 0 Then Return False
            Dim names = found(0).Skip(2).Select(Function(f) f.Split("="c)(0)).ToList()
            Dim lines As New List(Of String) From {String.Join(",", names)}
            For Each r In found
                Dim values = r.Skip(2).ToDictionary(Function(f) f.Split("="c)(0), Function(f) f.Substring(f.IndexOf("="c) + 1))
                lines.Add(String.Join(",", names.Select(Function(n) If(values.ContainsKey(n), values(n), ""))))
            Next
            Buffer = String.Join(vbLf, lines)
            Return True
        End Function

        ''' <summary>Data holds one row a line, fields as Name=Value separated by tabs; a row with the same Pin, Type and Index is replaced.</summary>
        Public Function SSR_SetDeviceData(MachineNumber As Integer, TableName As String, Data As String, Options As String) As Boolean
            If Not Ready() OrElse String.IsNullOrEmpty(Data) Then Return False
            For Each line In Data.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                Dim fields = line.Split({vbTab}, StringSplitOptions.RemoveEmptyEntries).Select(Function(f) f.Trim()).ToArray()
                Dim keys = fields.Where(Function(f) f.StartsWith("Pin=") OrElse f.StartsWith("Type=") OrElse f.StartsWith("Index=")).ToList()
                T.Records.RemoveAll(Function(r) r(0) = "data" AndAlso TerminalFile.Field(r, 1) = TableName AndAlso keys.All(Function(k) r.Contains(k)))
                T.Records.Add(New String() {"data", TableName}.Concat(fields).ToArray())
            Next
            Return Done(True)
        End Function
#End Region

#Region "Time zones and greetings"
        Public Function SetTZInfo(MachineNumber As Integer, TZIndex As Integer, TZ As String) As Boolean
            If Not Ready() Then Return False
            T.Put({"tz", CStr(TZIndex), TZ}, 1)
            Return Done(True)
        End Function

        Public Function GetTZInfo(MachineNumber As Integer, TZIndex As Integer, ByRef TZ As String) As Boolean
            Return Lookup("tz", CStr(TZIndex), TZ)
        End Function

        Public Function SetGroupTZStr(MachineNumber As Integer, GroupIndex As Integer, TZs As String) As Boolean
            If Not Ready() Then Return False
            T.Put({"grouptz", CStr(GroupIndex), TZs}, 1)
            Return Done(True)
        End Function

        Public Function GetGroupTZStr(MachineNumber As Integer, GroupIndex As Integer, ByRef TZs As String) As Boolean
            Return Lookup("grouptz", CStr(GroupIndex), TZs)
        End Function

        Public Function SetUserTZStr(MachineNumber As Integer, dwEnrollNumber As Integer, TZs As String) As Boolean
            If Not Ready() OrElse T.Find("user", CStr(dwEnrollNumber)) Is Nothing Then Return False
            T.Put({"usertz", CStr(dwEnrollNumber), TZs}, 1)
            Return Done(True)
        End Function

        Private Function Lookup(kind As String, key As String, ByRef value As String) As Boolean
            If Not Ready() Then Return False
            Dim r = T.Find(kind, key)
            If r Is Nothing Then Return False
            value = TerminalFile.Field(r, 2)
            Return True
        End Function

        Public Function SetSMS(MachineNumber As Integer, SMSID As Integer, Tag As Integer, ValidMinutes As Integer, StartTime As String, Content As String) As Boolean
            If Not Ready() Then Return False
            T.Put({"sms", CStr(SMSID), CStr(Tag), CStr(ValidMinutes), StartTime, Content}, 1)
            Return Done(True)
        End Function

        Public Function SSR_SetUserSMS(MachineNumber As Integer, dwEnrollNumber As String, SMSID As Integer) As Boolean
            If Not Ready() OrElse T.Find("sms", CStr(SMSID)) Is Nothing Then Return False
            T.Put({"usersms", dwEnrollNumber, CStr(SMSID)}, 2)
            Return Done(True)
        End Function

        Public Function SetUserSMS(MachineNumber As Integer, dwEnrollNumber As Integer, SMSID As Integer) As Boolean
            Return SSR_SetUserSMS(MachineNumber, CStr(dwEnrollNumber), SMSID)
        End Function

        Public Function ClearSMS(MachineNumber As Integer) As Boolean
            If Not Ready() Then Return False
            T.Records.RemoveAll(Function(r) r(0) = "sms" OrElse r(0) = "usersms")
            Return Done(True)
        End Function
#End Region

    End Class

End Namespace
