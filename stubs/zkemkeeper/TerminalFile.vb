' Stand-in for an attendance terminal's memory (the terminals the zkemkeeper / Axzkemkeeper
' controls talk to): a device is not rebuilt here, each terminal is a small text file
' devices/<address>.txt in the program folder (TerminalFile.Folder; a test may point it elsewhere).
' Connecting to an address with no file fails, as a terminal that is off does.
'
' File format (UTF-8 text, one item a line; blank lines and lines starting with # are kept as
' comments; fields are separated by |, spaces around a field are ignored):
'   Key=Value                     terminal settings, read by the Get... calls:
'                                   SerialNumber, ProductCode, Firmware (e.g. "Ver 6.60 Apr 28 2010"),
'                                   TFT (1 = enroll numbers are strings, SSR_ calls), CommKey (0 = none),
'                                   Port (default 4370), SDKVersion, ACFun, Time (written by SetDeviceTime),
'                                   and any option GetSysOption reads (FaceFunOn, ~ZKFPVersion, BiometricType ...)
'   user|enroll|name|password|card|privilege|enabled|group|verify
'                                   privilege 0 = user, 1-3 = manager/admin; enabled 1/0; group and verify
'                                   may be left out (group 1, verify 0)
'   fp|enroll|finger index|flag|template          fingerprint template (text as the program sends it)
'   face|enroll|face index|template               face template
'   log|enroll|verify mode|in/out state|yyyy-MM-dd HH:mm:ss|work code    one attendance record
'   tz|index|time zone text          grouptz|group|time zones          usertz|enroll|time zones
'   sms|id|tag|valid minutes|start time|content   usersms|enroll|sms id   (greetings)
'   data|table|Field=Value|Field=Value...         rows of SSR_SetDeviceData (e.g. Pers_Biotemplate palms)
'   file|name                                     a file sent with SendFile
Imports System.IO
Imports System.Text

Namespace zkemkeeper

    Public Class TerminalFile

        ''' <summary>Folder holding one file a terminal; a test may point it elsewhere.</summary>
        Public Shared Property Folder As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "devices")

        Public ReadOnly Address As String
        Public ReadOnly Settings As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        ''' <summary>Every record line, split into its fields (first field = kind).</summary>
        Public ReadOnly Records As New List(Of String())
        Private ReadOnly Comments As New List(Of String)

        Private Sub New(address As String)
            Me.Address = address
        End Sub

        Public Shared Function PathOf(address As String) As String
            Return Path.Combine(Folder, address.Trim() & ".txt")
        End Function

        ''' <summary>Loads the terminal at address, or Nothing when it has no file.</summary>
        Public Shared Function Open(address As String) As TerminalFile
            If String.IsNullOrEmpty(address) OrElse Not File.Exists(PathOf(address)) Then Return Nothing
            Dim t As New TerminalFile(address.Trim())
            For Each raw In File.ReadAllLines(PathOf(address), Encoding.UTF8)
                Dim line = raw.Trim()
                If line = "" OrElse line.StartsWith("#") Then
                    t.Comments.Add(raw)
                ElseIf line.Contains("|") Then
                    t.Records.Add(line.Split("|"c).Select(Function(f) f.Trim()).ToArray())
                ElseIf line.Contains("=") Then
                    t.Settings(line.Substring(0, line.IndexOf("="c)).Trim()) = line.Substring(line.IndexOf("="c) + 1).Trim()
                End If
            Next
            Return t
        End Function

        Public Sub Save()
            Dim sb As New StringBuilder()
            For Each c In Comments
                sb.AppendLine(c)
            Next
            For Each kv In Settings
                sb.AppendLine(kv.Key & "=" & kv.Value)
            Next
            For Each r In Records
                sb.AppendLine(String.Join("|", r))
            Next
            Directory.CreateDirectory(Folder)
            File.WriteAllText(PathOf(Address), sb.ToString(), Encoding.UTF8)
        End Sub

        ''' <summary>Moves the file to a new address (SetDeviceIP).</summary>
        Public Sub MoveTo(newAddress As String)
            If File.Exists(PathOf(newAddress)) Then Throw New IOException("A terminal already answers at " & newAddress)
            File.Move(PathOf(Address), PathOf(newAddress))
        End Sub

        Public Function Setting(key As String, Optional defaultValue As String = "") As String
            Dim v As String = Nothing
            Return If(Settings.TryGetValue(key, v), v, defaultValue)
        End Function

        ''' <summary>Field i of a record, "" when the line is shorter.</summary>
        Public Shared Function Field(r As String(), i As Integer) As String
            Return If(i < r.Length, r(i), "")
        End Function

        Public Function Kind(name As String) As List(Of String())
            Return Records.Where(Function(r) r(0).Equals(name, StringComparison.OrdinalIgnoreCase)).ToList()
        End Function

        Public Function Find(name As String, key1 As String, Optional key2 As String = Nothing) As String()
            Return Records.FirstOrDefault(Function(r) r(0).Equals(name, StringComparison.OrdinalIgnoreCase) AndAlso Field(r, 1) = key1 AndAlso (key2 Is Nothing OrElse Field(r, 2) = key2))
        End Function

        ''' <summary>Replaces the record of that kind and keys (first one or two fields) or adds it.</summary>
        Public Sub Put(record As String(), keyCount As Integer)
            Dim clean = record.Select(Function(f) If(f, "").Replace("|", "/").Replace(vbCr, " ").Replace(vbLf, " ")).ToArray()
            Dim i = Records.FindIndex(Function(r) r(0).Equals(clean(0), StringComparison.OrdinalIgnoreCase) AndAlso Enumerable.Range(1, keyCount).All(Function(k) Field(r, k) = clean(k)))
            If i >= 0 Then Records(i) = clean Else Records.Add(clean)
        End Sub

        Public Function Remove(name As String, key1 As String, Optional key2 As String = Nothing) As Integer
            Return Records.RemoveAll(Function(r) r(0).Equals(name, StringComparison.OrdinalIgnoreCase) AndAlso Field(r, 1) = key1 AndAlso (key2 Is Nothing OrElse Field(r, 2) = key2))
        End Function

    End Class

End Namespace
