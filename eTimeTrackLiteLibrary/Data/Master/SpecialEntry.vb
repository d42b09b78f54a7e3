Namespace Data.Master
    ''' <summary>An outdoor duty (OD) or special off (SO) entry of an employee.</summary>
    Public Class SpecialEntry
        Public Property SpecialEntryId As Integer
        Public Property EmployeeId As Integer
        Public Property EmployeeName As String = ""
        ''' <summary>
        ''' InsertEntity and UpdateEntity never store this list, because ToDbValue turns any
        ''' ICollection into NULL. FillEntity cannot set it from a column either, so it lives only
        ''' in memory.
        ''' </summary>
        Public Property EmployeeList As ArrayList = New ArrayList
        Public Property SpecialType As String = ""
        ''' <summary>
        ''' A date left at its default Date.MinValue is written as NULL, and a NULL column leaves it
        ''' unchanged when the entity is filled.
        ''' </summary>
        Public Property FromDate As Date
        Public Property ToDate As Date
        Public Property BeginTime As String = ""
        Public Property EndTime As String = ""
        Public Property BeginTime2 As String = ""
        Public Property EndTime2 As String = ""
        Public Property Duration As String = ""
        Public Property Remarks As String = ""
        Public Property ApprovedBy As String = ""
        Public Property IsApproved As Boolean
        Public Property CreatedDate As Date
        Public Property LastModifiedBy As String = ""
        Public Property LastModifiedDate As Date
    End Class
End Namespace
