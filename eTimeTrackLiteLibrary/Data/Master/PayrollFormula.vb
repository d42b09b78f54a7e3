Namespace Data.Master
    ''' <summary>The formula that works out a pay component (HRA, DA, PF ...) from the others.</summary>
    Public Class PayrollFormula
        Public Property FormulaName As String = ""
        Public Property FormulaValue As String = ""
    End Class
End Namespace
