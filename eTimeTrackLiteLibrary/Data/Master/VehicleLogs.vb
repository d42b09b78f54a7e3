Namespace Data.Master
    ''' <summary>A vehicle's entry (VehicleLogs row) with the details of its vehicle and of the
    ''' employee concerned; the out time is 1900-01-01 while the vehicle has not left.</summary>
    Public Class VehicleLogs
        Public Property VehicleLogId As Integer
        Public Property VehicleId As Integer
        Public Property VehicleNumber As String = ""
        Public Property VehicleType As String = ""
        Public Property VehicleBrand As String = ""
        Public Property VehicleModel As String = ""
        Public Property VehicleEdition As String = ""
        Public Property VehicleOwnerName As String = ""
        Public Property VehicleOwnerPhoneNumber As String = ""
        Public Property EmployeeId As Integer
        Public Property EmployeeCode As String = ""
        Public Property EmployeeName As String = ""
        Public Property CompanySName As String = ""
        Public Property DepartmentSName As String = ""
        Public Property Purpose As String = ""
        Public Property GateNumber As String = ""
        Public Property MaterialCarriedInside As String = ""
        Public Property Status As String = ""
        Public Property VehicleIntime As Date
        Public Property VehicleOutTime As Date
        Public Property BadgeRemarks As String = ""
        Public Property BadgeValidity As String = ""
    End Class
End Namespace
