Imports System.Security.Cryptography
Imports System.Text

Namespace Utilities
    ''' <summary>The one-way form in which login passwords are stored: the MD5 hash in hex.</summary>
    Public Class EncryptPassword
        Public Shared Function getEncryptedPassword(ByVal Password As String) As String
            Using Md5 As MD5 = MD5.Create()
                Dim Hash() As Byte = Md5.ComputeHash(Encoding.UTF8.GetBytes(Password))
                Dim Text As New StringBuilder
                For Each B As Byte In Hash
                    Text.Append(B.ToString("x2"))
                Next
                Return Text.ToString()
            End Using
        End Function
    End Class
End Namespace
