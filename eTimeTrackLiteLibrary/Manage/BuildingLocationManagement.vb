Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>Buildings and places, each inside a parent (0 = none).</summary>
    Public Class BuildingLocationManagement

        ''' <summary>
        ''' Inserts through DatabaseConnection.InsertEntity with BuildingLocationId as the key
        ''' column. A failure never throws to the caller; its message goes to ErrObj.Message.
        ''' </summary>
        Public Shared Sub AddBuildingLocation(ByVal Location As BuildingLocation, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.InsertEntity("BuildingLocations", Location, "BuildingLocationId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>
        ''' Writes the object's values back to the BuildingLocations row whose BuildingLocationId
        ''' matches the object's.
        ''' </summary>
        Public Shared Sub UpdateBuildingLocation(ByVal Location As BuildingLocation, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.UpdateEntity("BuildingLocations", Location, "BuildingLocationId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Deletes a location unless other locations or controllers are inside it.</summary>
        Public Shared Sub DeleteBuildingLocation(ByVal BuildingLocationId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' One scalar adds the locations that name this one as their parent to the
                ' controllers placed in it. For example, 0 child locations plus 2 controllers
                ' gives 2, so the message is set and nothing is deleted. Only a total of 0 reaches
                ' the DELETE.
                If CInt(DatabaseConnection.ExecuteScalar("SELECT (SELECT COUNT(*) FROM BuildingLocations WHERE ParentBuildingLocationId=@p0)+(SELECT COUNT(*) FROM Controllers WHERE BuildingLocationId=@p0)", BuildingLocationId)) > 0 Then
                    ErrObj.Message = "The building location is in use." : Exit Sub
                End If
                DatabaseConnection.ExecuteNonQuery("DELETE FROM BuildingLocations WHERE BuildingLocationId=@p0", BuildingLocationId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetBuildingLocationDetails(ByRef LocationView As DataView, ByRef ErrObj As ErrorObj)
            Try
                ' The self-join fetches each row's parent. A parent id of 0, or one with no row,
                ' gets ParentBuildingLocationName '' through IFNULL. Id, ParentId and Type repeat
                ' columns of b.* under the names the view's readers use.
                LocationView = DatabaseConnection.GetDataTable("SELECT b.BuildingLocationId AS Id, b.*, b.ParentBuildingLocationId AS ParentId, b.BuildingLocationType AS Type, IFNULL(p.BuildingLocationName,'') AS ParentBuildingLocationName FROM BuildingLocations b LEFT JOIN BuildingLocations p ON p.BuildingLocationId=b.ParentBuildingLocationId ORDER BY b.BuildingLocationId").DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetBuildingLocationDetailsById(ByRef Location As BuildingLocation, ByRef ErrObj As ErrorObj)
            Try
                ' Only the BuildingLocationId of the passed object is read.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT b.*, IFNULL(p.BuildingLocationName,'') AS ParentBuildingLocationName FROM BuildingLocations b LEFT JOIN BuildingLocations p ON p.BuildingLocationId=b.ParentBuildingLocationId WHERE b.BuildingLocationId=@p0", Location.BuildingLocationId)
                ' When a row is found, FillEntity copies it into the same object, so the caller
                ' sees it filled in place. When none is found, the object stays as passed.
                If Table.Rows.Count = 0 Then ErrObj.Message = "Building location not found." Else DatabaseConnection.FillEntity(Location, Table.Rows(0))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
