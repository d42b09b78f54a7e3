Imports eTimeTrackLiteLibrary.Data.Common

Namespace Manage
    ''' <summary>The report data of eVisitorTrack: its members of ReportManagement.</summary>
    Partial Public Class ReportManagement

        ''' <summary>The vehicle logs of the vehicle reports, in the data set's first table.</summary>
        Public Shared Sub LoadReportDataForVehicleLogs(ByVal FilterExpression As String, ByRef ErrObj As ErrorObj, ByRef Result As DataSet)
            Try
                Result = New DataSet
                Result.Tables.Add(VehicleLogManagement.LoadVehicleLogs(FilterExpression))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
