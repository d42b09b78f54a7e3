Namespace Data.Master
    ''' <summary>An employee's payslip for a month: the stored amounts (kept as the text the forms
    ''' edit) and the figures the payslip reports work out for display.</summary>
    Public Class PaySlip
        Public Property PaySlipRecordId As Integer
        Public Property EmployeeId As Integer
        Public Property Employee As String = ""
        Public Property PaySlipDate As String = ""
        ''' <summary>
        ''' IsFreezed starts False, and nothing in this class blocks changes to the amounts when it
        ''' is True.
        ''' </summary>
        Public Property IsFreezed As Boolean
        ''' <summary>
        ''' Amounts are strings that start as "0" and must be parsed before arithmetic; Double.Parse
        ''' throws on an empty string, so a cleared field does not behave like "0".
        ''' </summary>
        Public Property Basic As String = "0"
        Public Property HRA As String = "0"
        Public Property DA As String = "0"
        Public Property Conveyance As String = "0"
        Public Property ESIC As String = "0"
        Public Property TDS As String = "0"
        Public Property PF As String = "0"
        Public Property PT As String = "0"
        Public Property ESICEmployerContribution As String = "0"
        Public Property PFEmployerContribution As String = "0"
        ''' <summary>
        ''' OTHours defaults to "0:00", not "0", so Double.Parse on the default throws and this
        ''' field needs its own parsing.
        ''' </summary>
        Public Property OTHours As String = "0:00"
        Public Property OTPerHour As String = "0"
        Public Property TotalOT As String = "0"
        Public Property AbsentDays As String = "0"
        Public Property LWOPDays As String = "0"
        Public Property LOPPerDay As String = "0"
        Public Property TotalLOP As String = "0"
        ' Report figures, not stored.
        Public Property LOPDays As Double
        ''' <summary>
        ''' These Doubles start at 0 and are not derived from the string amounts, so they stay 0
        ''' until a caller fills them in.
        ''' </summary>
        Public Property TotalEarnings As Double
        Public Property TotalDeductions As Double
        Public Property NetSalary As Double
        ''' <summary>
        ''' NetsalaryinWords is set separately from NetSalary, and nothing here keeps the two in
        ''' step.
        ''' </summary>
        Public Property NetsalaryinWords As String = ""
        Public Property DaysWorked As Double
        Public Property Holiday As Double
        Public Property WeeklyOff As Double
        Public Property OTDays As Double
        Public Property LeaveRecords As String = ""
        ''' <summary>
        ''' Sanction and consumed counts come in pairs for each leave kind, and nothing here checks
        ''' that consumed stays at or below sanctioned.
        ''' </summary>
        Public Property PLSanctionCount As Double
        Public Property PLConsumedCount As Double
        Public Property CLSanctionCount As Double
        Public Property CLConsumedCount As Double
        Public Property SLSanctionCount As Double
        Public Property SLConsumedCount As Double
        Public Property OtherLeaveSanctionCount As Double
        Public Property OtherLeaveConsumedCount As Double
        ''' <summary>
        ''' LoanBalance and AdvanceBalance are Doubles that start at 0 and are filled in by the
        ''' caller.
        ''' </summary>
        Public Property LoanBalance As Double
        Public Property AdvanceBalance As Double
    End Class
End Namespace
