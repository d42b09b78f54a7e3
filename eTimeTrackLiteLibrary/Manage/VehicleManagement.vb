Imports System.Text.RegularExpressions
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>Vehicles and their types. Deleting a vehicle marks it (RecordStatus 0), so its
    ''' logs keep their vehicle.</summary>
    Public Class VehicleManagement

        ''' <summary>The forms name the columns of their filters after the tables (Vehicles.VehicleId,
        ''' VehicleLogs.Status); the loaded rows hold them by their own names.</summary>
        Friend Shared Function PlainFilter(ByVal FilterExpression As String) As String
            ' The pattern needs a word boundary before the table name. So "Vehicles.VehicleId = 5
            ' AND VehicleLogs.Status = 1" becomes "VehicleId = 5 AND Status = 1", while
            ' "MyVehicles.X" is left alone. The match ignores case, and a Nothing filter becomes
            ' "".
            Return Regex.Replace(If(FilterExpression, ""), "\b(Vehicles|VehicleLogs)\.", "", RegexOptions.IgnoreCase)
        End Function

        Private Shared Function LoadVehicles(ByVal FilterExpression As String, Optional ByVal Sort As String = "") As DataTable
            ' Every vehicle row is read, including those marked deleted with RecordStatus 0, so
            ' only the filter can leave them out. The optional Sort is passed on to FilterTable
            ' with the filter.
            Return DatabaseConnection.FilterTable(DatabaseConnection.GetDataTable("SELECT * FROM Vehicles ORDER BY VehicleNumber"), PlainFilter(FilterExpression), Sort)
        End Function

        Public Shared Sub AddVehicle(ByRef Vehicle As Vehicle, ByRef ErrObj As ErrorObj)
            Try
                ' VB's Trim turns Nothing into "", so a missing number is refused just like a
                ' blank one. Exit Sub inside the Try skips the insert, and the message is the only
                ' sign of the refusal.
                If Trim(Vehicle.VehicleNumber) = "" Then
                    ErrObj.Message = "Please enter the Vehicle Number."
                    Exit Sub
                End If
                DatabaseConnection.InsertEntity("Vehicles", Vehicle, "VehicleId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateVehicle(ByRef Vehicle As Vehicle, ByRef ErrObj As ErrorObj)
            Try
                ' Same check as AddVehicle, so an update cannot blank the vehicle number.
                If Trim(Vehicle.VehicleNumber) = "" Then
                    ErrObj.Message = "Please enter the Vehicle Number."
                    Exit Sub
                End If
                DatabaseConnection.UpdateEntity("Vehicles", Vehicle, "VehicleId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeleteVehicle(ByVal VehicleId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' This is a soft delete. The row stays, so VehicleLogs joined to it keep their
                ' vehicle details in LoadVehicleLogs.
                DatabaseConnection.ExecuteNonQuery("UPDATE Vehicles SET RecordStatus=0 WHERE VehicleId=@p0", VehicleId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetVehicleDetailsById(ByRef Vehicle As Vehicle, ByRef ErrObj As ErrorObj)
            Try
                ' VehicleId must be set on entry. When no row matches, the object is left
                ' untouched and only the message is set.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM Vehicles WHERE VehicleId=@p0", Vehicle.VehicleId)
                If Table.Rows.Count = 0 Then
                    ErrObj.Message = "Vehicle not found."
                Else
                    DatabaseConnection.FillEntity(Vehicle, Table.Rows(0))
                End If
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetVehicleDetailsWithFilterExperession(ByRef View As DataView, ByVal FilterExpression As String, ByRef ErrObj As ErrorObj)
            Try
                View = New DataView(LoadVehicles(FilterExpression))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetSelectedVehicles(ByRef View As DataView, ByVal FilterExpression As String, ByRef ErrObj As ErrorObj, Optional ByVal AscDesc As String = " asc")
            Try
                ' AscDesc is appended as it is, so it needs its leading space. The default gives
                ' "VehicleNumber asc", and " desc" gives "VehicleNumber desc".
                View = New DataView(LoadVehicles(FilterExpression, "VehicleNumber" & AscDesc))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The vehicles matching the filter, as Vehicle objects.</summary>
        Public Shared Sub GetVehicleDetailsInArraylist(ByVal FilterExpression As String, ByRef VehicleList As ArrayList, ByRef ErrObj As ErrorObj)
            ' Objects are appended to VehicleList, which is not cleared first. On failure, the
            ' objects filled before the error stay in the list.
            Try
                For Each Row As DataRow In LoadVehicles(FilterExpression).Rows
                    Dim Vehicle As New Vehicle
                    DatabaseConnection.FillEntity(Vehicle, Row)
                    VehicleList.Add(Vehicle)
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The vehicle types: the fixed ones and those given to vehicles.</summary>
        Public Shared Sub GetVehicleTypeList(ByRef List As ArrayList, ByRef ErrObj As ErrorObj)
            Try
                ' UNION drops names that appear in both tables, and the Contains test also drops
                ' names the list already held. Empty types are excluded from Vehicles only.
                For Each Row As DataRow In DatabaseConnection.GetDataTable("SELECT VehicleType FROM VehicleTypes UNION SELECT VehicleType FROM Vehicles WHERE VehicleType<>''").Rows
                    If Not List.Contains(CStr(Row(0))) Then List.Add(CStr(Row(0)))
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
