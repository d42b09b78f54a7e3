Namespace Data.Master
    ''' <summary>First-card-opens-door rule of a door (table FirstCards) and its members.</summary>
    Public Class FirstCard
        Public Property FirstCardId As Integer
        Public Property FirstCardName As String = ""
        Public Property ControllerId As Integer
        Public Property ControllerName As String = ""
        ''' <summary>
        ''' DoorId and DoorNumber are separate Integers, and nothing here ties one to the other.
        ''' </summary>
        Public Property DoorId As Integer
        Public Property DoorName As String = ""
        Public Property DoorNumber As Integer
        Public Property TimeZoneId As Integer
        ''' <summary>
        ''' EmplyeeIdList is an untyped ArrayList made fresh for each instance, so it starts empty
        ''' and takes items of any type.
        ''' </summary>
        Public Property EmplyeeIdList As ArrayList = New ArrayList
    End Class
End Namespace
