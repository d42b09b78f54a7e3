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

        ''' <summary>Pads Value on the left with zeros to Digits characters.</summary>
        Public Shared Sub PrefixZeroInString(ByRef Value As String, ByVal Digits As Integer)
            Value = Value.PadLeft(Digits, "0"c)
        End Sub

        ''' <summary>The week of the month a date falls in: "1st" .. "5th".</summary>
        Public Shared Function CalculateWeekNumber(ByVal Day As Date) As String
            Return New String() {"1st", "2nd", "3rd", "4th", "5th"}((Day.Day - 1) \ 7)
        End Function

    End Class
End Namespace
