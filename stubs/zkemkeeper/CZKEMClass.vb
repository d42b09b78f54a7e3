' Stand-in for the terminal SDK class zkemkeeper.CZKEMClass (a COM class in the original): only the
' members the project calls, on the terminal's file devices/<address>.txt (see TerminalFile.vb).
Namespace zkemkeeper

    Public Class CZKEMClass

        Private T As TerminalFile

        Public Function Connect_Net(IPAdd As String, Portl As Integer) As Boolean
            T = TerminalFile.Open(IPAdd)
            If T IsNot Nothing AndAlso Val(T.Setting("Port", "4370")) <> Portl Then T = Nothing
            Return T IsNot Nothing
        End Function

        ''' <summary>Photos are not kept by the stand-in: there is never one to read.</summary>
        Public Function GetPhotoByName(MachineNumber As Integer, PhotoName As String, ByRef PhotoData As Byte, ByRef PhotoLength As Integer) As Boolean
            PhotoLength = 0
            Return False
        End Function

        Public Sub Disconnect()
            T = Nothing
        End Sub

    End Class

End Namespace
