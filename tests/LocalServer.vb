Imports System.Net
Imports System.Text.RegularExpressions

''' <summary>Local servers the tests start on this machine: a free port, and a program started on one.</summary>
Public Module LocalServer

    Public Function FreePort() As Integer
        Dim Probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        Probe.Start()
        FreePort = CType(Probe.LocalEndpoint, IPEndPoint).Port
        Probe.Stop()
    End Function

    ''' <summary>Starts a program from Folder on a free local port (the port fills {0} in Arguments) and
    ''' waits until it accepts connections; returns the port. The caller kills it.</summary>
    Public Function StartLocal(ByVal Folder As String, ByVal Program As String, ByVal Arguments As String, ByRef Process As Process) As Integer
        Dim Port As Integer = FreePort()
        Process = Process.Start(New ProcessStartInfo(Program, String.Format(Arguments, Port)) With {.WorkingDirectory = Folder, .UseShellExecute = False, .RedirectStandardOutput = True})
        For Attempt As Integer = 1 To 100
            Try
                Using Client As New Sockets.TcpClient("127.0.0.1", Port)
                End Using
                Exit For
            Catch ex As Exception
                Threading.Thread.Sleep(100)
            End Try
        Next
        Return Port
    End Function

    ''' <summary>Mail as an SMTP sink received it (python3 -m aiosmtpd prints it), each base64 body decoded.</summary>
    Public Function DecodeBodies(ByVal Mail As String) As String
        Return Regex.Replace(Mail, "(?<=Content-Transfer-Encoding: base64\n(?:.+\n)*\n)[A-Za-z0-9+/=\n]+", Function(Body) Text.Encoding.UTF8.GetString(Convert.FromBase64String(Body.Value)))
    End Function
End Module
