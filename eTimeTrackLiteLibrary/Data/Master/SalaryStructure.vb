Namespace Data.Master
    ''' <summary>An employee's salary structure from its effective date: fixed components, statutory
    ''' deductions, employer contributions, OT and LOP rates and which of them apply.</summary>
    Public Class SalaryStructure
        Public Property SalaryStructureId As Integer
        Public Property EmployeeId As Integer
        Public Property Employee As String = ""
        ''' <summary>
        ''' EffectiveDate is text rather than a Date, so sorting structures by it is right only if
        ''' the stored format also sorts correctly as a string.
        ''' </summary>
        Public Property EffectiveDate As String = ""
        ''' <summary>
        ''' Component amounts and rates are strings that start as "0"; callers parse them before any
        ''' arithmetic.
        ''' </summary>
        Public Property Basic As String = "0"
        Public Property HRA As String = "0"
        Public Property DA As String = "0"
        Public Property Conveyance As String = "0"
        Public Property TDS As String = "0"
        Public Property PF As String = "0"
        Public Property PT As String = "0"
        Public Property ESIC As String = "0"
        Public Property PFEmployerContribution As String = "0"
        Public Property ESICEmployerContribution As String = "0"
        Public Property OTPerHour As String = "0"
        Public Property LOPPerHour As String = "0"
        ''' <summary>
        ''' Every ...Applicable flag starts False, so a new structure has each of them off until a
        ''' caller sets it.
        ''' </summary>
        Public Property TDSApplicable As Boolean
        Public Property PFApplicable As Boolean
        Public Property PTApplicable As Boolean
        Public Property ESICApplicable As Boolean
        Public Property OTApplicable As Boolean
        Public Property LOPApplicable As Boolean
        ''' <summary>
        ''' The floating and fixed flags are independent of the Applicable flags; nothing here stops
        ''' IsPFFloating being True while PFApplicable is False.
        ''' </summary>
        Public Property IsPFFloating As Boolean
        Public Property IsESICFloating As Boolean
        Public Property IsPTFloating As Boolean
        Public Property IsLOPFixed As Boolean
    End Class
End Namespace
