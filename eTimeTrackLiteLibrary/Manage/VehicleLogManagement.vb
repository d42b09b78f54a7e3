Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>The entries of vehicles (VehicleLogs), with their vehicle's details.</summary>
    Public Class VehicleLogManagement

        Private Const VehicleLogsSql As String = "SELECT vl.*, vl.VehicleLogId AS Id, vl.Purpose AS PurposeOfEntry, v.VehicleNumber, v.VehicleType, v.VehicleBrand, v.VehicleModel, " &
            "v.VehicleEdition, v.VehicleOwnerName, v.VehicleOwnerPhoneNumber FROM VehicleLogs vl LEFT JOIN Vehicles v ON v.VehicleId = vl.VehicleId"

        ''' <summary>The vehicle logs matching a filter of the vehicle screens and reports.</summary>
        Friend Shared Function LoadVehicleLogs(ByVal FilterExpression As String) As DataTable
            ' Every log is read, ordered by VehicleInTime, and the filter is applied to the loaded
            ' table. PlainFilter first strips the "Vehicles." and "VehicleLogs." prefixes, because
            ' the columns of the result carry bare names.
            Return DatabaseConnection.FilterTable(DatabaseConnection.GetDataTable(VehicleLogsSql & " ORDER BY vl.VehicleInTime"), VehicleManagement.PlainFilter(FilterExpression))
        End Function

        ''' <summary>
        ''' Failures are not thrown. The exception's message is put in ErrObj.Message, and the
        ''' caller must check it, as with every method in these classes.
        ''' </summary>
        Public Shared Sub AddVehicleLogs(ByRef VehicleLog As VehicleLogs, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.InsertEntity("VehicleLogs", VehicleLog, "VehicleLogId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateVehicleLogById(ByRef VehicleLog As VehicleLogs, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.UpdateEntity("VehicleLogs", VehicleLog, "VehicleLogId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>
        ''' Removes the log row itself, unlike DeleteVehicle, which only marks a vehicle.
        ''' </summary>
        Public Shared Sub DeleteVehicleLogById(ByVal VehicleLogId As Integer, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.ExecuteNonQuery("DELETE FROM VehicleLogs WHERE VehicleLogId=@p0", VehicleLogId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetVehicleLogsDetailsById(ByRef VehicleLog As VehicleLogs, ByRef ErrObj As ErrorObj)
            Try
                ' Reuses the joined query, so FillEntity gets the vehicle columns and the Id and
                ' PurposeOfEntry aliases as well as the log's own columns. VehicleLogId must be
                ' set on entry.
                Dim Table As DataTable = DatabaseConnection.GetDataTable(VehicleLogsSql & " WHERE vl.VehicleLogId=@p0", VehicleLog.VehicleLogId)
                If Table.Rows.Count = 0 Then
                    ' When no row matches, VehicleLog is left as passed and only the message is
                    ' set.
                    ErrObj.Message = "Vehicle log not found."
                Else
                    DatabaseConnection.FillEntity(VehicleLog, Table.Rows(0))
                End If
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetVehicleLogDetailsWithFilterExperession(ByRef View As DataView, ByVal FilterExpression As String, ByRef ErrObj As ErrorObj)
            Try
                ' On failure View keeps whatever the caller passed in.
                View = New DataView(LoadVehicleLogs(FilterExpression))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>
        ''' Appends to the caller's list and skips DBNull, "" and values the list already holds.
        ''' ArrayList.Contains compares strings exactly, so "Gate1" and "gate1" are both kept. If
        ''' the loop fails partway, the values added before the failure remain in the list.
        ''' </summary>
        Private Shared Sub AddDistinct(ByVal List As ArrayList, ByVal Sql As String, ByRef ErrObj As ErrorObj)
            Try
                For Each Row As DataRow In DatabaseConnection.GetDataTable(Sql).Rows
                    If Not IsDBNull(Row(0)) AndAlso CStr(Row(0)) <> "" AndAlso Not List.Contains(CStr(Row(0))) Then List.Add(CStr(Row(0)))
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetGateNumberList(ByRef List As ArrayList, ByRef ErrObj As ErrorObj)
            ' The ORDER BY keeps the new items sorted, but they come after anything the list
            ' already held.
            AddDistinct(List, "SELECT DISTINCT GateNumber FROM VehicleLogs ORDER BY GateNumber", ErrObj)
        End Sub

        Public Shared Sub GetPurposeList(ByRef List As ArrayList, ByRef ErrObj As ErrorObj)
            AddDistinct(List, "SELECT DISTINCT Purpose FROM VehicleLogs ORDER BY Purpose", ErrObj)
        End Sub

    End Class
End Namespace
