Namespace Data.Master
    ''' <summary>A loan or salary advance given to an employee.</summary>
    Public Class Loan
        Public Property LoanId As Integer
        Public Property EmployeeId As Integer
        Public Property Employee As String = ""
        Public Property LoanType As String = ""
        Public Property LoanDate As String = ""
        ''' <summary>
        ''' Amounts and the interest rate are strings that start as "0", so callers parse them;
        ''' nothing here checks that TotalAmount agrees with LoanAmount and InterestRate.
        ''' </summary>
        Public Property LoanAmount As String = "0"
        Public Property InterestRate As String = "0"
        Public Property TotalAmount As String = "0"
        Public Property IsSalaryAdvance As Boolean
        Public Property Remarks As String = ""
    End Class
End Namespace
