Namespace Utilities
    ''' <summary>Time formats of the attendance screens and reports.</summary>
    Public Class DateFormat

        ''' <summary>Minutes as HH:mm (hours may pass 24), e.g. 545 is "09:05"; negative values get a "-".</summary>
        Public Shared Function ConvertMinuteToProperFormat(ByVal Minutes As Integer) As String
            Dim Value As Integer = Math.Abs(Minutes)
            Return If(Minutes < 0, "-", "") & (Value \ 60).ToString("00") & ":" & (Value Mod 60).ToString("00")
        End Function

    End Class
End Namespace
