Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>Multi-card combinations: the groups whose cards together open a door.</summary>
    Public Class MultiCardCombinationManagement

        Public Shared Sub AddMultiCardCombination(ByVal Combination As MultiCardCombination, ByRef ErrObj As ErrorObj)
            Try
                ' Errors from the insert are caught and only their message is kept in ErrObj, so
                ' the caller must check it.
                DatabaseConnection.InsertEntity("MultiCardCombinations", Combination, "MultiCardCombinationId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateMultiCardCombination(ByVal Combination As MultiCardCombination, ByRef ErrObj As ErrorObj)
            Try
                ' The row is matched by MultiCardCombinationId, which must be set on Combination.
                DatabaseConnection.UpdateEntity("MultiCardCombinations", Combination, "MultiCardCombinationId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeleteMultiCardCombination(ByVal MultiCardCombinationId As Integer, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.ExecuteNonQuery("DELETE FROM MultiCardCombinations WHERE MultiCardCombinationId=@p0", MultiCardCombinationId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetMultiCardCombinationDetailsById(ByRef Combination As MultiCardCombination, ByRef ErrObj As ErrorObj)
            Try
                ' The LEFT JOIN matches the combination's DoorId against Doors.ControllerDoorId,
                ' so a combination whose door is missing still loads, with DoorName and DoorNumber
                ' null. MultiCardCombinationId must be set before the call.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT m.*, d.DoorName, d.DoorNumber FROM MultiCardCombinations m LEFT JOIN Doors d ON d.ControllerDoorId=m.DoorId WHERE m.MultiCardCombinationId=@p0", Combination.MultiCardCombinationId)
                ' When no row matches, the message is set and Combination keeps its values.
                If Table.Rows.Count = 0 Then ErrObj.Message = "Combination not found." Else DatabaseConnection.FillEntity(Combination, Table.Rows(0))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetMultiCardCombinations(ByRef CombinationView As DataView, ByVal DoorId As Integer, ByVal ControllerId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' A combination is listed only when both its DoorId and ControllerId match, in
                ' order of id; DoorId is the same value the details query matches against
                ' Doors.ControllerDoorId.
                CombinationView = DatabaseConnection.GetDataTable("SELECT * FROM MultiCardCombinations WHERE DoorId=@p0 AND ControllerId=@p1 ORDER BY MultiCardCombinationId", DoorId, ControllerId).DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
