Namespace Data.Master
    ''' <summary>One month's repayment of a loan; auto-deducted ones go into that month's payslip.</summary>
    Public Class LoanRepayment
        Public Property LoanRepaymentId As Integer
        Public Property LoanId As Integer
        Public Property RepaymentMonth As Integer
        Public Property RepaymentYear As Integer
        Public Property TotalAmount As String = "0"
        Public Property IsAutoDeduct As Boolean
        Public Property Remarks As String = ""
    End Class
End Namespace
