' Stand-in for the web services the programs call (they can't be had here), on 127.0.0.1:
'   licence service (WebService.asmx: CheckLicense) and device activation service
'   (DeviceActivationCodeWebService.asmx: CheckForDeviceActivationCode, GetEncryptedMD5Password):
'   they ALWAYS REFUSE (licence: action 4 = block; activation: no code; password: none, with an error).
'   logs web server (eTimeTrackWeb/WebService.asmx: AppenedLogs): a small working replacement that
'   keeps the logs it receives in StubServer.logs.csv and knows the logins, devices and employees
'   listed in StubServer.data.txt, both beside this program (format: see DataTemplate below).
' Usage: mono StubServer.exe [port]   (default 8731; stops on Ctrl+C or when killed)
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml
Imports System.Xml.Linq
Imports System.Xml.Serialization

Module Program

    Const Tempuri As String = "http://tempuri.org/"
    ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory
    ReadOnly DataFile As String = Path.Combine(Folder, "StubServer.data.txt")
    ReadOnly LogsFile As String = Path.Combine(Folder, "StubServer.logs.csv")

    Const DataTemplate As String =
"# Logs web server stand-in (StubServer): what it knows. One item a line, fields separated by |.
#   login|<login name>|<password>                                  a login the programs may send
#   device|<device short name>                                     a device the server knows
#   employee|<employee code in device>|<employee code>|<name>|<department>
# AppenedLogs answers 5 (login failed) for an unknown login, 4 for an unknown device,
# 2 for a log it already holds, 1 when it stores the log in StubServer.logs.csv.
"

    Sub Main(args As String())
        Dim port = If(args.Length > 0, CInt(args(0)), 8731)
        If Not File.Exists(DataFile) Then File.WriteAllText(DataFile, DataTemplate)
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        AddHandler Console.CancelKeyPress, Sub(s, e) listener.Stop()
        Console.WriteLine("StubServer listening on http://127.0.0.1:" & port & "/ (Ctrl+C stops it)")
        While listener.IsListening
            Dim context As HttpListenerContext
            Try
                context = listener.GetContext()
            Catch ex As Exception When Not listener.IsListening OrElse TypeOf ex Is ObjectDisposedException
                Exit While
            End Try
            Try
                Answer(context)
            Catch ex As Exception
                Console.WriteLine("error: " & ex.Message)
            End Try
        End While
    End Sub

    Private Sub Answer(context As HttpListenerContext)
        Dim path = context.Request.Url.AbsolutePath.ToLowerInvariant()
        Dim method As XElement = Nothing
        ' Only POST bodies in the SOAP 1.1 envelope are dispatched. A GET, such as a ?WSDL
        ' request, gets a SOAP fault, while an ASP.NET .asmx service describes itself.
        If context.Request.HttpMethod = "POST" Then
            Dim body = XDocument.Load(context.Request.InputStream).Descendants().FirstOrDefault(Function(x) x.Name.LocalName = "Body")
            If body IsNot Nothing Then method = body.Elements().FirstOrDefault()
        End If
        Dim name = If(method Is Nothing, "", method.Name.LocalName)
        Dim arg = Function(n As String) CStr(If(method.Elements().FirstOrDefault(Function(x) x.Name.LocalName = n), New XElement("x", "")))
        Dim reply As Action(Of XmlWriter) = Nothing
        ' The operation is picked by the body's first element name, not by the SOAPAction header.
        ' CheckLicense and the activation calls are answered at any path, while ASP.NET serves
        ' them only at their own .asmx.
        Select Case name
            Case "CheckLicense"
                reply = Sub(w) WriteDataSet(w, "ReturnDsSet", Refusal())
            Case "CheckForDeviceActivationCode"
                reply = Sub(w)
                            w.WriteElementString("CheckForDeviceActivationCodeResult", Tempuri, "false")
                            w.WriteElementString("ActivationCode", Tempuri, "")
                        End Sub
            Case "GetEncryptedMD5Password"
                reply = Sub(w)
                            w.WriteElementString("GetEncryptedMD5PasswordResult", Tempuri, "")
                            w.WriteElementString("strError", Tempuri, "This service gives no password.")
                        End Sub
            Case "AppenedLogs"
                If path.EndsWith("/etimetrackweb/webservice.asmx") Then
                    Dim employee As String() = Nothing
                    Dim status = AppendLog(arg("LoginName"), arg("Password"), arg("EmpCodeInDevice"), arg("LogDate"), arg("PunchDirection"), arg("WorkCode"), arg("DeviceName"), employee)
                    reply = Sub(w)
                                w.WriteElementString("AppenedLogsResult", Tempuri, CStr(status))
                                w.WriteElementString("EmployeeCode", Tempuri, Field(employee, 2))
                                w.WriteElementString("EmployeeName", Tempuri, Field(employee, 3))
                                w.WriteElementString("Department", Tempuri, Field(employee, 4))
                            End Sub
                End If
        End Select
        Console.WriteLine(Now.ToString("HH:mm:ss") & " " & path & " " & If(name = "", context.Request.HttpMethod, name) & If(reply Is Nothing, " (not served)", ""))
        Send(context, name, reply)
    End Sub

    ''' <summary>The licence answer: table "aaa", Action 4 (block).</summary>
    Private Function Refusal() As DataSet
        Dim ds As New DataSet("NewDataSet")
        Dim t = ds.Tables.Add("aaa")
        t.Columns.Add("Action", GetType(Integer))
        t.Columns.Add("ActionString", GetType(String))
        t.Rows.Add(4, "")
        Return ds
    End Function

    Private Sub WriteDataSet(w As XmlWriter, elementName As String, ds As DataSet)
        w.WriteStartElement(elementName, Tempuri)
        CType(ds, IXmlSerializable).WriteXml(w)
        w.WriteEndElement()
    End Sub

    Private Sub Send(context As HttpListenerContext, name As String, reply As Action(Of XmlWriter))
        Dim buffer As New MemoryStream()
        Using w = XmlWriter.Create(buffer, New XmlWriterSettings With {.Encoding = New UTF8Encoding(False)})
            w.WriteStartElement("soap", "Envelope", "http://schemas.xmlsoap.org/soap/envelope/")
            w.WriteStartElement("soap", "Body", "http://schemas.xmlsoap.org/soap/envelope/")
            If reply Is Nothing Then
                w.WriteStartElement("soap", "Fault", "http://schemas.xmlsoap.org/soap/envelope/")
                w.WriteElementString("faultcode", "soap:Client")
                w.WriteElementString("faultstring", "The stand-in server does not serve '" & name & "' here.")
                w.WriteEndElement()
                context.Response.StatusCode = 500
            Else
                w.WriteStartElement(name & "Response", Tempuri)
                reply(w)
                w.WriteEndElement()
            End If
            w.WriteEndElement()
            w.WriteEndElement()
        End Using
        context.Response.ContentType = "text/xml; charset=utf-8"
        context.Response.ContentLength64 = buffer.Length
        context.Response.OutputStream.Write(buffer.ToArray(), 0, CInt(buffer.Length))
        context.Response.Close()
    End Sub

#Region "Logs web server"
    Private Function Field(r As String(), i As Integer) As String
        Return If(r IsNot Nothing AndAlso i < r.Length, r(i), "")
    End Function

    ''' <summary>1 stored, 2 duplicate, 3 error, 4 device unknown, 5 login failed.</summary>
    Private Function AppendLog(login As String, password As String, empCode As String, logDate As String, direction As String, workCode As String, device As String, ByRef employee As String()) As Integer
        Try
            Dim known = File.ReadAllLines(DataFile).Where(Function(l) l.Trim() <> "" AndAlso Not l.TrimStart().StartsWith("#")).Select(Function(l) l.Split("|"c).Select(Function(f) f.Trim()).ToArray()).ToList()
            If Not known.Any(Function(r) r(0) = "login" AndAlso Field(r, 1) = login AndAlso Field(r, 2) = password) Then Return 5
            If Not known.Any(Function(r) r(0) = "device" AndAlso Field(r, 1).Equals(device, StringComparison.OrdinalIgnoreCase)) Then Return 4
            employee = known.FirstOrDefault(Function(r) r(0) = "employee" AndAlso Field(r, 1) = empCode)
            If employee Is Nothing Then employee = {"employee", empCode, empCode, "", ""}
            Dim line = String.Join(",", {device, empCode, logDate, direction, workCode}.Select(AddressOf Csv))
            If File.Exists(LogsFile) AndAlso File.ReadLines(LogsFile).Any(Function(l) l.StartsWith(line & ",")) Then Return 2
            If Not File.Exists(LogsFile) Then File.WriteAllText(LogsFile, "DeviceName,EmpCodeInDevice,LogDate,PunchDirection,WorkCode,ReceivedAt" & vbCrLf)
            File.AppendAllText(LogsFile, line & "," & Now.ToString("yyyy-MM-dd HH:mm:ss") & vbCrLf)
            Return 1
        Catch ex As Exception
            Console.WriteLine("AppenedLogs: " & ex.Message)
            Return 3
        End Try
    End Function

    Private Function Csv(value As String) As String
        value = If(value, "")
        Return If(value.IndexOfAny({","c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0, """" & value.Replace("""", """""") & """", value)
    End Function
#End Region

End Module
