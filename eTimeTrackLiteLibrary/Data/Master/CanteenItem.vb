Namespace Data.Master
    ''' <summary>A canteen menu item: its code (the work code punched at a canteen terminal) and the
    ''' employee's and employer's share of its price.</summary>
    Public Class CanteenItem
        Public Property CanteenItemId As Integer
        Public Property CanteenItemName As String = ""
        Public Property CanteenItemSName As String = ""
        Public Property CanteenItemCode As String = ""
        Public Property EmployeeContribution As String = "0"
        Public Property EmployerContribution As String = "0"
    End Class
End Namespace
