Namespace Data.Master
    ''' <summary>An expense an employee claims back; approved ones are paid with the month's payslip.</summary>
    Public Class Reimbursement
        Public Property ReimbursementId As Integer
        Public Property EmployeeId As Integer
        Public Property Employee As String = ""
        Public Property ReimbursementDate As String = ""
        Public Property ReimbursementReason As String = ""
        Public Property ReimbursementAmount As String = "0"
        Public Property IsApproved As Boolean
        Public Property Remarks As String = ""
    End Class
End Namespace
