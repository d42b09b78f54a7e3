Imports System.Text

Namespace Manage
    ''' <summary>
    ''' The records of the USB-disk files the terminals read and write: users (user.dat, 72 bytes a
    ''' user), fingerprint templates (template.dat, 608 bytes; template.fp10, variable) and faces
    ''' (face.dat, 2576 bytes). Numbers are little-endian; texts are ASCII padded with zeros.
    ''' User: PIN(2) privilege(1) password(8) name(24) card(4) group(1) time zones(8) user id(24).
    ''' Template / face: size(2) PIN(2) index(1) flag(1) then, for faces, version(2) valid(1)
    ''' duress(1) active time(4), and the data.
    ''' </summary>
    Public Class UDiskManagement

        Private Shared Sub PutText(ByVal Buffer() As Byte, ByVal Offset As Integer, ByVal Length As Integer, ByVal Text As String)
            ' A Nothing text is written as an empty one. Encoding.ASCII turns any character
            ' outside ASCII into '?'.
            Dim Bytes() As Byte = Encoding.ASCII.GetBytes(If(Text, ""))
            ' The whole field is zeroed before the copy, and the copy is cut at Length. For
            ' example, 'Ann' in an 8-byte field gives 3 text bytes and 5 zeros, and a 30-character
            ' name in 24 bytes keeps its first 24.
            Array.Clear(Buffer, Offset, Length)
            Array.Copy(Bytes, 0, Buffer, Offset, Math.Min(Bytes.Length, Length))
        End Sub

        Private Shared Function GetText(ByVal Buffer() As Byte, ByVal Offset As Integer, ByVal Length As Integer) As String
            ' This reads at most to the end of the buffer and trims trailing zeros only; a zero
            ' inside the field stays in the text.
            Return Encoding.ASCII.GetString(Buffer, Offset, Math.Min(Length, Buffer.Length - Offset)).TrimEnd(ChrW(0))
        End Function

        Private Shared Sub PutShort(ByVal Buffer() As Byte, ByVal Offset As Integer, ByVal Value As Integer)
            ' The low byte is written first, and only 16 bits are kept. For example, 70000 is
            ' stored as 4464 (70000 - 65536).
            Buffer(Offset) = CByte(Value And &HFF) : Buffer(Offset + 1) = CByte((Value >> 8) And &HFF)
        End Sub

        Private Shared Function GetShort(ByVal Buffer() As Byte, ByVal Offset As Integer) As Integer
            ' BitConverter follows the machine's byte order, which matches PutShort on a
            ' little-endian machine. The result is 0 to 65535.
            Return BitConverter.ToUInt16(Buffer, Offset)
        End Function

        Public Shared Sub SetSSRUserInfoToDat(ByRef Buffer() As Byte, ByVal PIN As Integer, ByVal Privilege As Integer, ByVal Password As String, ByVal Name As String, ByVal Card As Integer, ByVal Group As Integer, ByVal TimeZones As String, ByVal PIN2 As Integer)
            ' A buffer that is Nothing or shorter than 72 bytes is replaced, and the caller sees
            ' the new one through ByRef. A longer buffer is kept, and only its first 72 bytes are
            ' written.
            If Buffer Is Nothing OrElse Buffer.Length < 72 Then ReDim Buffer(71)
            PutShort(Buffer, 0, PIN) : Buffer(2) = CByte(Privilege And &HFF) : PutText(Buffer, 3, 8, Password) : PutText(Buffer, 11, 24, Name)
            ' The card takes 4 bytes in machine order. PIN2 is stored as decimal text; for
            ' example, 1234 becomes four digit characters followed by 20 zeros.
            Array.Copy(BitConverter.GetBytes(Card), 0, Buffer, 35, 4) : Buffer(39) = CByte(Group And &HFF) : PutText(Buffer, 40, 8, TimeZones) : PutText(Buffer, 48, 24, CStr(PIN2))
        End Sub

        Public Shared Sub GetSSRUserInfoFromDat(ByVal Buffer() As Byte, ByRef PIN As Integer, ByRef Privilege As Integer, ByRef Password As String, ByRef Name As String, ByRef Card As Integer, ByRef Group As Integer, ByRef TimeZones As String, ByRef PIN2 As String)
            PIN = GetShort(Buffer, 0) : Privilege = Buffer(2) : Password = GetText(Buffer, 3, 8) : Name = GetText(Buffer, 11, 24)
            ' PIN2 comes back as the text stored at offset 48, not as a number.
            Card = BitConverter.ToInt32(Buffer, 35) : Group = Buffer(39) : TimeZones = GetText(Buffer, 40, 8) : PIN2 = GetText(Buffer, 48, 24)
        End Sub

        Public Shared Sub SetTemplateToDat(ByRef Buffer() As Byte, ByVal Size As Integer, ByVal PIN As Integer, ByVal FingerIndex As Integer, ByVal Flag As Integer, ByVal Template As String)
            ' The buffer is always new and exactly Size bytes long, so Size includes the 6 header
            ' bytes and must be at least 6. The template fills the remaining Size - 6 bytes, cut
            ' or zero-padded.
            ReDim Buffer(Size - 1)
            PutShort(Buffer, 0, Size) : PutShort(Buffer, 2, PIN) : Buffer(4) = CByte(FingerIndex And &HFF) : Buffer(5) = CByte(Flag And &HFF)
            PutText(Buffer, 6, Size - 6, Template)
        End Sub

        Public Shared Sub GetTemplateFromDat(ByVal Buffer() As Byte, ByRef Size As Integer, ByRef PIN As Integer, ByRef FingerIndex As Integer, ByRef Flag As Integer, ByRef Template As String)
            Size = GetShort(Buffer, 0) : PIN = GetShort(Buffer, 2) : FingerIndex = Buffer(4) : Flag = Buffer(5)
            ' The text length follows the stored size, capped by the buffer length. For example,
            ' Size 608 in a 608-byte buffer gives 602 bytes of text from offset 6.
            Template = GetText(Buffer, 6, Math.Min(Size, Buffer.Length) - 6)
        End Sub

        ''' <summary>A version 10 template record: as SetTemplateToDat, its size the template's own.</summary>
        Public Shared Sub SetTmp10ToFp10(ByRef Buffer() As Byte, ByRef Size As Integer, ByVal PIN As Integer, ByVal FingerIndex As Integer, ByVal Flag As Integer, ByVal Template As String)
            ' Size is the 6 header bytes plus the template's ASCII bytes, at most 16384. For
            ' example, a 1000-character template gives 1006, and a Nothing template gives 6.
            Size = Math.Min(6 + Encoding.ASCII.GetByteCount(If(Template, "")), 16384)
            SetTemplateToDat(Buffer, Size, PIN, FingerIndex, Flag, Template)
        End Sub

        Public Shared Sub GetTmp10FromFp10(ByVal Buffer() As Byte, ByRef Size As Integer, ByRef PIN As Integer, ByRef FingerIndex As Integer, ByRef Flag As Integer, ByRef Template As String)
            ' The fp10 record has the same layout as template.dat, with the size read from the
            ' record itself.
            GetTemplateFromDat(Buffer, Size, PIN, FingerIndex, Flag, Template)
        End Sub

        Public Shared Sub SetFaceToDat(ByRef Buffer() As Byte, ByVal Size As Integer, ByVal PIN As Integer, ByVal FaceIndex As Integer, ByVal Flag As Integer, ByVal MajorVersion As Integer, ByVal Valid As Integer, ByVal Duress As Integer, ByVal Face As String)
            ' Face records are always 2576 bytes, and the header's size field says 2576.
            ReDim Buffer(2575)
            PutShort(Buffer, 0, 2576) : PutShort(Buffer, 2, PIN) : Buffer(4) = CByte(FaceIndex And &HFF) : Buffer(5) = CByte(Flag And &HFF)
            PutShort(Buffer, 6, MajorVersion) : Buffer(8) = CByte(Valid And &HFF) : Buffer(9) = CByte(Duress And &HFF)
            ' The face text starts at offset 14 and holds at most 2562 bytes.
            PutText(Buffer, 14, 2576 - 14, Face)
            ' Offset 10 holds the face text's length, capped at 2562; for example, 1000 for a
            ' 1000-character face. GetFaceFromDat reads exactly that many bytes back.
            PutShort(Buffer, 10, Math.Min(Encoding.ASCII.GetByteCount(If(Face, "")), 2576 - 14))
        End Sub

        Public Shared Sub GetFaceFromDat(ByVal Buffer() As Byte, ByRef Size As Integer, ByRef PIN As Integer, ByRef FaceIndex As Integer, ByRef Flag As Integer, ByRef FaceSize As Integer, ByRef Reserve As Integer, ByRef ActiveTime As Integer, ByRef Face As String)
            Size = GetShort(Buffer, 0) : PIN = GetShort(Buffer, 2) : FaceIndex = Buffer(4) : Flag = Buffer(5) : Reserve = GetShort(Buffer, 6)
            FaceSize = GetShort(Buffer, 10) : ActiveTime = Buffer(8) : Face = GetText(Buffer, 14, FaceSize)
        End Sub

    End Class
End Namespace
