Namespace Data.Master
    ''' <summary>Groups whose cards together open a door (table MultiCardCombinations).</summary>
    Public Class MultiCardCombination
        Public Property MultiCardCombinationId As Integer
        Public Property MultiCardCombinationName As String = ""
        Public Property ControllerId As Integer
        Public Property DoorId As Integer
        Public Property DoorName As String = ""
        Public Property DoorNumber As Integer
        Public Property PersonCount As Integer
        Public Property TotalGroupCount As Integer
        ''' <summary>
        ''' Group1 to Group5 are five fixed slots, so at most five groups fit; an unused slot stays
        ''' 0, and nothing ties TotalGroupCount or PersonCount to the filled slots.
        ''' </summary>
        Public Property Group1 As Integer
        Public Property Group2 As Integer
        Public Property Group3 As Integer
        Public Property Group4 As Integer
        Public Property Group5 As Integer
    End Class
End Namespace
