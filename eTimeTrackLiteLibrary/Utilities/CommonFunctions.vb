Imports System.Net

Namespace Utilities
    ''' <summary>Small helpers the forms share.</summary>
    Public Class CommonFunctions

        ''' <summary>The first IPv4 address of this machine, for the audit trail.</summary>
        Public Shared Function GetIpAddress() As String
            Try
                For Each Address As IPAddress In Dns.GetHostAddresses(Dns.GetHostName())
                    If Address.AddressFamily = Sockets.AddressFamily.InterNetwork Then Return Address.ToString()
                Next
            Catch ex As Exception
            End Try
            Return "127.0.0.1"
        End Function

    End Class
End Namespace
