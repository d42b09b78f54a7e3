Namespace Data.Master
    ''' <summary>A leave taken by an employee for a period (full day or half day).</summary>
    Public Class LeaveEntry
        Public Property LeaveEntryId As Integer
        Public Property EmployeeId As Integer
        Public Property EmployeeCode As String = ""
        Public Property EmployeeName As String = ""
        ''' <summary>
        ''' EmployeeList is an untyped ArrayList created per instance beside the single EmployeeId,
        ''' and nothing here keeps the two consistent.
        ''' </summary>
        Public Property EmployeeList As ArrayList = New ArrayList
        Public Property LeaveTypeId As Integer
        Public Property LeaveTypeSName As String = ""
        ''' <summary>
        ''' FromDate and ToDate read as Date.MinValue until set, and nothing here checks that
        ''' FromDate is not after ToDate.
        ''' </summary>
        Public Property FromDate As Date
        Public Property ToDate As Date
        Public Property LeaveStatus As String = ""
        Public Property LeaveDuration As String = ""
        Public Property Remarks As String = ""
        Public Property ApprovedBy As String = ""
        ''' <summary>
        ''' IsApproved is a String here, unlike the Boolean IsApproved in ManualEntry, so its values
        ''' are whatever text the writer stores.
        ''' </summary>
        Public Property IsApproved As String = ""
        Public Property CreatedDate As Date
        Public Property LastModifiedBy As String = ""
        Public Property LastModifiedDate As Date
    End Class
End Namespace
