Namespace Data.Master
    ''' <summary>How an employee is paid: payment type, bank account and statutory numbers.</summary>
    Public Class EmployeePayDetails
        ''' <summary>
        ''' Both ids are Integers that start at 0 until set.
        ''' </summary>
        Public Property EmployeePayDetailId As Integer
        Public Property EmployeeId As Integer
        Public Property PaymentType As String = ""
        Public Property BankName As String = ""
        ''' <summary>
        ''' The account, PAN, PF and ESIC numbers are held as text, so leading zeros survive and no
        ''' format is checked here.
        ''' </summary>
        Public Property BankAccountNumber As String = ""
        Public Property ISCECode As String = ""
        Public Property PANCardNumber As String = ""
        Public Property PFNumber As String = ""
        Public Property PFScheme As String = ""
        Public Property ESICNumber As String = ""
    End Class
End Namespace
