Namespace Data.Master
    ''' <summary>A visitor: the record kept in Visitors, with the two fingerprint templates.</summary>
    Public Class Visitors
        Public Property VisitorId As Integer
        Public Property VisitorName As String = ""
        Public Property VisitorCompany As String = ""
        Public Property VisitorAddress As String = ""
        Public Property VisitorPhoneNo As String = ""
        Public Property VisitorMobileNo As String = ""
        Public Property VisitorEmail As String = ""
        Public Property VisitorRemarks As String = ""
        Public Property VisitorLocation As String = ""
        Public Property VisitorType As String = ""
        Public Property VisitorDesignation As String = ""
        ''' <summary>
        ''' Both flags are stored as 1 or 0 by NewCommand and read back with CBool in FillEntity.
        ''' </summary>
        Public Property IsRegularVisitor As Boolean
        Public Property IsVIPVisitor As Boolean
        ''' <summary>
        ''' The templates are plain strings here. A NULL template column fills them with "", so a
        ''' missing fingerprint reads as an empty string.
        ''' </summary>
        Public Property FpTemplate1 As String = ""
        Public Property FpTemplate2 As String = ""
    End Class
End Namespace
