Namespace Data.Master
    ''' <summary>An extra deduction line of a salary structure (SalaryStructureDeductionId) or of a
    ''' payslip (PaySlipDeductionId).</summary>
    Public Class DeductableDetails
        Public Property SalaryStructureDeductionId As Integer
        Public Property SalaryStructureId As Integer
        Public Property PaySlipDeductionId As Integer
        Public Property PaySlipRecordId As Integer
        Public Property DeductionType As String = ""
        Public Property Amount As String = "0"
        Public Property IsTaxable As String = "0"
        Public Property Remarks As String = ""
    End Class
End Namespace
