Namespace Data.Master
    ''' <summary>A company the employees belong to.</summary>
    Public Class Company
        Public Property CompanyId As Integer
        Public Property CompanyFName As String = ""
        Public Property CompanySName As String = ""
        Public Property Address As String = ""
        Public Property CompanyeMail As String = ""
        Public Property CompanyWebsite As String = ""
        ''' <summary>
        ''' IsVisible is False on a new instance.
        ''' </summary>
        Public Property IsVisible As Boolean
        ''' <summary>
        ''' Unlike the string properties, pic has no initial value and is Nothing until set, so
        ''' callers must check it before reading bytes.
        ''' </summary>
        Public Property pic As Byte()
    End Class
End Namespace
