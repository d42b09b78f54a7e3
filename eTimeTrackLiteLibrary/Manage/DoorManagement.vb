Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>The doors of the access controllers.</summary>
    Public Class DoorManagement

        ''' <summary>
        ''' Looks the door up by Door.ControllerDoorId, joins its controller's name, and fills the
        ''' same Door object in place. When no row matches, ErrObj.Message is set and Door is left
        ''' as passed.
        ''' </summary>
        Public Shared Sub GetDoorDetailsById(ByRef Door As Door, ByRef ErrObj As ErrorObj)
            Try
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT d.*, c.ControllerName FROM Doors d LEFT JOIN Controllers c ON c.ControllerId=d.ControllerId WHERE d.ControllerDoorId=@p0", Door.ControllerDoorId)
                If Table.Rows.Count = 0 Then ErrObj.Message = "Door not found." Else DatabaseConnection.FillEntity(Door, Table.Rows(0))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateDoor(ByVal Door As Door, ByRef ErrObj As ErrorObj)
            Try
                ' Hands Door to UpdateEntity with ControllerDoorId as the key column. Any
                ' exception goes to ErrObj.Message rather than being thrown.
                DatabaseConnection.UpdateEntity("Doors", Door, "ControllerDoorId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
