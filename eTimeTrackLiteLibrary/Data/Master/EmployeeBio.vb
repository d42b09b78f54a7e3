Namespace Data.Master
    ''' <summary>A stored biometric (fingerprint, face, palm) of an employee (table EmployeesBio).</summary>
    Public Class EmployeeBio
        Public Property BioId As Integer
        Public Property EmployeeCodeInDevice As String = ""
        Public Property Bio As String = ""
        Public Property BioType As String = ""
        Public Property BioVersion As String = ""
        Public Property CompanyId As Integer
    End Class
End Namespace
