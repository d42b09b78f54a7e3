Namespace Data.Master
    ''' <summary>A public holiday of a company.</summary>
    Public Class Holiday
        Public Property HolidayId As Integer
        Public Property HolidayName As String = ""
        Public Property HolidayDate As Date
        Public Property Description As String = ""
        Public Property CompanyId As Integer
        ''' <summary>
        ''' HolidayGroups is a string while Employee.HolidayGroup is an Integer, so matching the two
        ''' needs a conversion by the caller.
        ''' </summary>
        Public Property HolidayGroups As String = ""
    End Class
End Namespace
