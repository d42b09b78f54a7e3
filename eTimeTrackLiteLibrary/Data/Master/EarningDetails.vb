Namespace Data.Master
    ''' <summary>An extra earning line of a salary structure (SalaryStructureEarningId) or of a
    ''' payslip (PaySlipEarningId).</summary>
    Public Class EarningDetails
        Public Property SalaryStructureEarningId As Integer
        Public Property SalaryStructureId As Integer
        Public Property PaySlipEarningId As Integer
        Public Property PaySlipRecordId As Integer
        Public Property EarningType As String = ""
        Public Property Amount As String = "0"
        Public Property IsTaxable As String = "0"
        Public Property Remarks As String = ""
    End Class
End Namespace
