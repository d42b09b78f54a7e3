Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>The access controllers and their doors.</summary>
    Public Class ControllerManagement

        ''' <summary>Adds a controller with its doors (DoorCount doors, Door 1 ...); the new door ids go
        ''' to DoorIdList.</summary>
        Public Shared Sub AddController(ByVal Controller As Controller, ByRef ErrObj As ErrorObj)
            Try
                ' When the name is taken, the method returns without writing anything and sets the
                ' message; no exception is raised.
                If CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Controllers WHERE ControllerName=@p0", Controller.ControllerName)) > 0 Then
                    ErrObj.Message = "A controller with this name already exists." : Exit Sub
                End If
                ' The door rows below use Controller.ControllerId as it stands after this insert.
                DatabaseConnection.InsertEntity("Controllers", Controller, "ControllerId")
                Controller.DoorIdList = New ArrayList
                ' Adds one door per number from 1 to DoorCount, named "Door 1", "Door 2" and so
                ' on. A DoorCount of 4 gives four rows and four ids in DoorIdList, in door order.
                ' A DoorCount of 0 or less adds no doors and leaves the list empty. If a door
                ' insert fails, the controller row and the doors before it stay.
                For i As Integer = 1 To Controller.DoorCount
                    Controller.DoorIdList.Add(DatabaseConnection.Insert("INSERT INTO Doors (ControllerId, DoorNumber, DoorName) VALUES (@p0,@p1,@p2)", Controller.ControllerId, i, "Door " & i))
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateController(ByVal Controller As Controller, ByRef ErrObj As ErrorObj)
            Try
                ' The name check excludes the controller's own row, so saving without a rename
                ' passes. Door rows are not touched, so a changed DoorCount adds or removes no
                ' doors.
                If CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Controllers WHERE ControllerName=@p0 AND ControllerId<>@p1", Controller.ControllerName, Controller.ControllerId)) > 0 Then
                    ErrObj.Message = "A controller with this name already exists." : Exit Sub
                End If
                DatabaseConnection.UpdateEntity("Controllers", Controller, "ControllerId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeleteController(ByVal Controller As Controller, ByRef ErrObj As ErrorObj)
            Try
                ' Only the doors and the controller row are deleted here. The controller's queued
                ' commands are removed separately, through DeleteControllerCommandByContrlllerId.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM Doors WHERE ControllerId=@p0", Controller.ControllerId)
                DatabaseConnection.ExecuteNonQuery("DELETE FROM Controllers WHERE ControllerId=@p0", Controller.ControllerId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetControllerDetailsById(ByRef Controller As Controller, ByRef ErrObj As ErrorObj)
            Try
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM Controllers WHERE ControllerId=@p0", Controller.ControllerId)
                ' When no row matches, the controller object keeps its values and only the message
                ' is set.
                If Table.Rows.Count = 0 Then ErrObj.Message = "Controller not found." : Exit Sub
                DatabaseConnection.FillEntity(Controller, Table.Rows(0))
                ' Keeps the name as loaded, before any edit, in PreviousControllerName.
                Controller.PreviousControllerName = Controller.ControllerName
                Controller.DoorIdList = New ArrayList
                ' Door ids are read ordered by door number, so index 0 holds the lowest-numbered
                ' door.
                For Each Row As DataRow In DatabaseConnection.GetDataTable("SELECT ControllerDoorId FROM Doors WHERE ControllerId=@p0 ORDER BY DoorNumber", Controller.ControllerId).Rows
                    Controller.DoorIdList.Add(CInt(Row(0)))
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Every controller with each of its doors, one row a door.</summary>
        Public Shared Sub GetControllerDoorsByControllerId(ByRef ControllerDoorView As DataView, ByRef ErrObj As ErrorObj)
            Try
                ' There is one row per door, plus one row with null door columns for a controller
                ' that has no doors. IPPortNo is returned twice, the second time as PortNumber.
                ControllerDoorView = DatabaseConnection.GetDataTable("SELECT c.ControllerId, c.ControllerName, c.Type, c.IPAddress, c.IsTCTIP, c.IPPortNo, c.IPPortNo AS PortNumber, c.SerialPortNo, d.ControllerDoorId, d.DoorNumber, d.DoorName FROM Controllers c LEFT JOIN Doors d ON d.ControllerId=c.ControllerId ORDER BY c.ControllerId, d.DoorNumber").DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The controllers (Id, Name).</summary>
        Public Shared Sub GetControllerList(ByRef ControllerList As ArrayList, ByRef ErrObj As ErrorObj)
            Try
                ' Results are appended to the caller's list, which is not cleared and must not be
                ' Nothing. Adding to Nothing throws, and the error is reported through ErrObj.
                For Each Row As DataRow In DatabaseConnection.GetDataTable("SELECT ControllerId, ControllerName FROM Controllers ORDER BY ControllerId").Rows
                    ControllerList.Add(New RecordList With {.Id = CInt(Row(0)), .Name = CStr(Row(1))})
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The building locations (Id, Name).</summary>
        Public Shared Sub GetBuildingLocationList(ByRef LocationList As ArrayList, ByRef ErrObj As ErrorObj)
            Try
                ' Appends in the same way, but ordered by location name rather than by id.
                For Each Row As DataRow In DatabaseConnection.GetDataTable("SELECT BuildingLocationId, BuildingLocationName FROM BuildingLocations ORDER BY BuildingLocationName").Rows
                    LocationList.Add(New RecordList With {.Id = CInt(Row(0)), .Name = CStr(Row(1))})
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The controllers' logs with the controller's name; the filter may name ControllerLogs.ControllerLogId
        ''' and Controllers.ControllerId.</summary>
        Public Shared Sub GetControllerLogs(ByRef LogView As DataView, ByVal Sort As String, ByVal FilterExpression As String, ByRef ErrObj As ErrorObj)
            Try
                ' The bracketed aliases create columns whose names contain the dots,
                ' "ControllerLogs.ControllerLogId" and "Controllers.ControllerId", so a filter
                ' written with those qualified names resolves against the loaded table. The filter
                ' and the sort are applied by FilterTable after the whole log table has been read.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT l.*, l.ControllerLogId AS [ControllerLogs.ControllerLogId], l.ControllerId AS [Controllers.ControllerId], c.ControllerName FROM ControllerLogs l LEFT JOIN Controllers c ON c.ControllerId=l.ControllerId")
                LogView = DatabaseConnection.FilterTable(Table, FilterExpression, Sort).DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
