Namespace Data.Master
    ''' <summary>A vehicle kept in Vehicles; RecordStatus 0 marks a deleted one.</summary>
    Public Class Vehicle
        Public Property VehicleId As Integer
        Public Property VehicleNumber As String = ""
        Public Property VehicleType As String = ""
        Public Property VehicleBrand As String = ""
        Public Property VehicleModel As String = ""
        Public Property VehicleEdition As String = ""
        Public Property VehicleOwnerName As String = ""
        Public Property VehicleOwnerPhoneNumber As String = ""
        ''' <summary>
        ''' New vehicles start as 1, so an inserted row stays live until RecordStatus is set to 0.
        ''' NewCommand passes this Integer through unchanged.
        ''' </summary>
        Public Property RecordStatus As Integer = 1
    End Class
End Namespace
