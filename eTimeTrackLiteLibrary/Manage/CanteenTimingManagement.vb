Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>The canteen meal windows.</summary>
    Public Class CanteenTimingManagement

        Public Shared Sub AddCanteenTiming(ByRef Timing As CanteenTiming, ByRef objError As ErrorObj)
            Try
                objError.Message = ""
                ' The id returned by InsertEntity is written to the ByRef timing, so the caller
                ' can refer to the new window.
                Timing.CanteenTimingId = DatabaseConnection.InsertEntity("CanteenTimings", Timing, "CanteenTimingId")
            Catch ex As Exception
                objError.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateCanteenTiming(ByRef Timing As CanteenTiming, ByRef objError As ErrorObj)
            Try
                objError.Message = ""
                ' No check is made before the write; UpdateEntity overwrites the row keyed by
                ' CanteenTimingId with the timing's values.
                DatabaseConnection.UpdateEntity("CanteenTimings", Timing, "CanteenTimingId")
            Catch ex As Exception
                objError.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeleteCanteenTiming(ByVal CanteenTimingId As Integer, ByRef objError As ErrorObj)
            Try
                objError.Message = ""
                ' Only the window row is removed; the item it names as default stays in
                ' CanteenItems.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM CanteenTimings WHERE CanteenTimingId=@p0", CanteenTimingId)
            Catch ex As Exception
                objError.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Every window with its default item's short name and contributions (the canteen
        ''' report reads them for work code 0 punches).</summary>
        Public Shared Sub GetCanteenTimingDetails(ByRef TimingView As DataView, ByRef objError As ErrorObj)
            Try
                objError.Message = ""
                ' The LEFT JOIN keeps windows whose DefaultItem matches no item, and their item
                ' columns come back as DBNull, so readers must allow for that. Rows are sorted by
                ' BeginTime.
                TimingView = New DataView(DatabaseConnection.GetDataTable("SELECT t.*, i.CanteenItemName, i.CanteenItemSName, i.CanteenItemCode, i.EmployeeContribution, i.EmployerContribution " &
                    "FROM CanteenTimings t LEFT JOIN CanteenItems i ON i.CanteenItemId=t.DefaultItem ORDER BY t.BeginTime"))
            Catch ex As Exception
                objError.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetCanteenTimingDetailsById(ByRef Timing As CanteenTiming, ByRef objError As ErrorObj)
            Try
                objError.Message = ""
                ' The lookup key comes in on the timing object. FillEntity copies the first row
                ' into it, and a missing id only sets the message, leaving the object unchanged.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM CanteenTimings WHERE CanteenTimingId=@p0", Timing.CanteenTimingId)
                If Table.Rows.Count = 0 Then
                    objError.Message = "Canteen timing not found."
                Else
                    DatabaseConnection.FillEntity(Timing, Table.Rows(0))
                End If
            Catch ex As Exception
                objError.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
