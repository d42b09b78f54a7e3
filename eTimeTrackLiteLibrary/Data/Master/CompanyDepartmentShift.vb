Namespace Data.Master
    ''' <summary>The shift of a company's department for a period.</summary>
    Public Class CompanyDepartmentShift
        Public Property CompanyDepartmentShiftId As Integer
        Public Property CompanyId As Integer
        Public Property DepartmentId As Integer
        Public Property ShiftId As Integer
        Public Property ShiftType As String = ""
        Public Property FromDate As Date
        Public Property ToDate As Date
    End Class
End Namespace
