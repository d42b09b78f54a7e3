Imports System.Security.Cryptography
Imports System.Text
Imports System.IO

Namespace Utilities
    ''' <summary>Reversible encryption of the programs' own stored values (DES, Base64 text) under a key the caller gives.</summary>
    Public Class Encryption64

        ''' <summary>
        ''' The fixed eight-byte initialization vector shared by Encrypt and Decrypt; both must use
        ''' the same bytes, or text encrypted earlier will no longer decrypt.
        ''' </summary>
        Private Shared ReadOnly IV() As Byte = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}

        ''' <summary>
        ''' The key is padded with spaces and cut to its first eight characters, giving the eight
        ''' bytes DES takes for ASCII keys; e.g. "abc" becomes "abc" plus five spaces, and
        ''' "abcdefghij" becomes "abcdefgh", so keys alike in their first eight characters encrypt
        ''' alike.
        ''' </summary>
        Private Shared Function KeyBytes(ByVal Key As String) As Byte()
            Return Encoding.UTF8.GetBytes((Key & "        ").Substring(0, 8))
        End Function

        Public Shared Function Encrypt(ByVal Text As String, ByVal Key As String) As String
            Using Des As New DESCryptoServiceProvider
                Using Stream As New MemoryStream
                    Using Crypto As New CryptoStream(Stream, Des.CreateEncryptor(KeyBytes(Key), IV), CryptoStreamMode.Write)
                        Dim Data() As Byte = Encoding.UTF8.GetBytes(Text)
                        Crypto.Write(Data, 0, Data.Length)
                        ' FlushFinalBlock pads and writes the last block; without it a final
                        ' partial block would be missing from the output.
                        Crypto.FlushFinalBlock()
                    End Using
                    ' The result is read after the CryptoStream is closed, which
                    ' MemoryStream.ToArray allows.
                    Return Convert.ToBase64String(Stream.ToArray())
                End Using
            End Using
        End Function

        ''' <summary>Returns "" when the text is not something Encrypt made with this key.</summary>
        Public Shared Function Decrypt(ByVal Text As String, ByVal Key As String) As String
            Try
                ' Spaces are turned back into "+" so Base64 text whose plus signs became spaces
                ' still decodes.
                Dim Data() As Byte = Convert.FromBase64String(Text.Replace(" ", "+"))
                Using Des As New DESCryptoServiceProvider
                    Using Stream As New MemoryStream
                        Using Crypto As New CryptoStream(Stream, Des.CreateDecryptor(KeyBytes(Key), IV), CryptoStreamMode.Write)
                            Crypto.Write(Data, 0, Data.Length)
                            ' Here FlushFinalBlock checks and strips the padding; it throws on a
                            ' wrong key or damaged text, which the Catch turns into "".
                            Crypto.FlushFinalBlock()
                        End Using
                        Return Encoding.UTF8.GetString(Stream.ToArray())
                    End Using
                End Using
            Catch ex As Exception
                Return ""
            End Try
        End Function
    End Class
End Namespace
