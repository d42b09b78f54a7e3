''' <summary>The data set the payroll reports are filled into (frmPayrollReportViewer): one table a
''' report data source, with the columns the viewer writes.</summary>
Public Class PayrollDetails
    Inherits DataSet

    ''' <summary>
    ''' Builds six named tables in a fixed order; each AddTable call adds one table, so two calls
    ''' with the same name would make Tables.Add throw.
    ''' </summary>
    Public Sub New()
        DataSetName = "PayrollDetails"
        AddTable("PayslipDetails", "EmployeeName EmployeeCode Company Department EmployementType Location Designation CompanyAddress PayslipMonthYear LOPDays " &
                 "BankName BankAccountNumber ESICNumber PFNumber PANNumber EarningType EarningAmount IsEarningTaxable DeductionType DeductionAmount IsDeductionTaxable " &
                 "TotalDeductions TotalEarnings NetSalary NetSalaryInWords DaysWorked Holidays WeeklyOff LeaveRecords OTDays OTHours " &
                 "PLSanctionCount PLConsumedCount CLConsumedCount CLSanctionCount SLConsumedCount SLSanctionCount OtherLeaveConsumedCount OtherLeaveSanctionCount " &
                 "LoanBalance AdvanceBalance Basic HRA DA TotalOT Conveyance TDS TotalLOP PF PT ESIC PFEmployerContribution ESICEmployerContribution " &
                 "OTPerHour LOPPerDay AbsentDays LWOPDays CompanyLogo")
        ' An empty column list makes the split return nothing, so this table and the next one are
        ' created with no columns.
        AddTable("PayslipEarnings", "")
        AddTable("PayslipDeductions", "")
        AddTable("ReportDetails", "ReportName FromDate ToDate PrintDate UserName UserRole")
        AddTable("LoanDetails", "EmployeeName EmployeeCode Company Department LoanType LoanDate LoanAmount InterestRate PrincipalAmount AmountPaid BalanceAmount CompanyLogo")
        AddTable("ReimbursementDetails", "EmployeeName EmployeeCode Company Department ReimbursementReason ReimbursementDate IsApproved Remarks ReimbursementAmount CompanyLogo")
    End Sub

    ''' <summary>
    ''' Columns is one space-separated list, and each word becomes one column name.
    ''' </summary>
    Private Sub AddTable(ByVal Name As String, ByVal Columns As String)
        Dim Table As DataTable = Tables.Add(Name)
        ' RemoveEmptyEntries skips repeated or trailing spaces, such as those where the string
        ' pieces above are joined, so no empty column name is added.
        For Each Column As String In Columns.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            ' CompanyLogo is typed Object so it can hold a non-text value; every other column is
            ' String.
            Table.Columns.Add(Column, If(Column = "CompanyLogo", GetType(Object), GetType(String)))
        Next
    End Sub
End Class
