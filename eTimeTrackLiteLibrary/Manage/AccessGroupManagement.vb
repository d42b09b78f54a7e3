Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>Access groups: employees and the controller doors they may open in a time zone.</summary>
    Public Class AccessGroupManagement

        Public Shared Sub GetAccessGroups(ByRef GroupView As DataView, ByRef ErrObj As ErrorObj)
            Try
                ' Id is a copy of AccessGroupId. TimeZoneName comes from any one door row of the
                ' group, because LIMIT 1 has no ORDER BY. SaveAccessGroupDoors gives every door
                ' the same zone, so that value is the group's zone. A group without doors gets
                ' NULL.
                GroupView = DatabaseConnection.GetDataTable("SELECT g.AccessGroupId AS Id, g.AccessGroupId, g.AccessGroupName, g.Description, (SELECT t.TimeZoneName FROM AccessGroupDoors a JOIN TimeZones t ON t.TimeZoneId=a.TimeZoneId WHERE a.AccessGroupId=g.AccessGroupId LIMIT 1) AS TimeZoneName FROM AccessGroups g ORDER BY g.AccessGroupId").DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeleteAccessGroup(ByVal AccessGroupId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' Doors and members are removed before the group row, each by its own statement,
                ' so an error part way leaves the earlier deletes done.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM AccessGroupDoors WHERE AccessGroupId=@p0", AccessGroupId)
                DatabaseConnection.ExecuteNonQuery("DELETE FROM AccessGroupEmployees WHERE AccessGroupId=@p0", AccessGroupId)
                DatabaseConnection.ExecuteNonQuery("DELETE FROM AccessGroups WHERE AccessGroupId=@p0", AccessGroupId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The controllers (Id, Name) whose doors the group opens.</summary>
        Public Shared Sub GetAccessGroupControllerlistInArraylist(ByRef ControllerList As ArrayList, ByVal AccessGroupId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' A group has one AccessGroupDoors row per door, so DISTINCT lists a controller
                ' once however many of its doors the group opens.
                For Each Row As DataRow In DatabaseConnection.GetDataTable("SELECT DISTINCT c.ControllerId, c.ControllerName FROM AccessGroupDoors a JOIN Controllers c ON c.ControllerId=a.ControllerId WHERE a.AccessGroupId=@p0", AccessGroupId).Rows
                    ControllerList.Add(New RecordList With {.Id = CInt(Row(0)), .Name = CStr(Row(1))})
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The employees of the companies given that the filter expression keeps.</summary>
        Public Shared Sub GetAccessEmployees(ByRef EmployeeView As DataView, ByVal CompanyIdList As String, ByVal FilterExpression As String, ByRef ErrObj As ErrorObj, Optional ByVal SortOrder As String = " asc")
            Try
                ' Every employee is loaded with its company and department short names, and
                ' DeviceCode is also exposed as EmployeeCodeInDevice. Filtering and sorting then
                ' happen in memory.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT e.*, e.DeviceCode AS EmployeeCodeInDevice, c.CompanySName, d.DepartmentSName FROM Employees e LEFT JOIN Companies c ON c.CompanyId=e.CompanyId LEFT JOIN Departments d ON d.DepartmentId=e.DepartmentId")
                Dim Filter As String = FilterExpression
                ' CompanyIdList is a comma-separated id list pasted into an IN clause. For
                ' example, "1,3" with filter "DepartmentId=2" gives "CompanyId in (1,3) and
                ' DepartmentId=2". An empty list leaves the filter as given.
                If Trim(CompanyIdList) <> "" Then Filter = "CompanyId in (" & CompanyIdList & ")" & If(Trim(Filter) = "", "", " and " & Filter)
                ' SortOrder is appended directly, so it needs its leading space; the default gives
                ' "EmployeeCode asc".
                EmployeeView = DatabaseConnection.FilterTable(Table, Filter, "EmployeeCode" & SortOrder).DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Adds the group and its doors; AccessGroupId is set to the new id.</summary>
        Public Shared Sub AddAccessGroup(ByVal Group As AccessGroup, ByRef ErrObj As ErrorObj)
            Try
                ' InsertEntity puts the new id into Group.AccessGroupId, which
                ' SaveAccessGroupDoors needs next. Reversing the two calls would save the doors
                ' under the old id.
                DatabaseConnection.InsertEntity("AccessGroups", Group, "AccessGroupId")
                SaveAccessGroupDoors(Group)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateAccessGroup(ByVal Group As AccessGroup, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.UpdateEntity("AccessGroups", Group, "AccessGroupId")
                SaveAccessGroupDoors(Group)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>
        ''' Replaces the group's doors: all old rows go, then one row is added per entry of
        ''' DoorIdList, each with Group.TimeZoneId.
        ''' </summary>
        Private Shared Sub SaveAccessGroupDoors(ByVal Group As AccessGroup)
            DatabaseConnection.ExecuteNonQuery("DELETE FROM AccessGroupDoors WHERE AccessGroupId=@p0", Group.AccessGroupId)
            For Each DoorId As Object In Group.DoorIdList
                ' The INSERT ... SELECT takes ControllerId from the door's Doors row. A door id
                ' with no Doors row inserts nothing, without an error.
                DatabaseConnection.ExecuteNonQuery("INSERT INTO AccessGroupDoors (AccessGroupId, ControllerId, ControllerDoorId, TimeZoneId) SELECT @p0, ControllerId, ControllerDoorId, @p1 FROM Doors WHERE ControllerDoorId=@p2", Group.AccessGroupId, Group.TimeZoneId, CInt(DoorId))
            Next
        End Sub

        ''' <summary>The group's name, description, time zone and doors.</summary>
        Public Shared Sub GetAccessGroupDetailsById(ByRef Group As AccessGroup, ByRef ErrObj As ErrorObj)
            Try
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM AccessGroups WHERE AccessGroupId=@p0", Group.AccessGroupId)
                If Table.Rows.Count = 0 Then
                    ErrObj.Message = "Access group not found."
                    Exit Sub
                End If
                DatabaseConnection.FillEntity(Group, Table.Rows(0))
                ' DoorIdList is rebuilt from the saved door rows, and TimeZoneId takes the value
                ' of the last row. Since all rows share one zone, that is the group's zone. With
                ' no doors it keeps what FillEntity or the caller set.
                Group.DoorIdList = New ArrayList
                For Each Row As DataRow In DatabaseConnection.GetDataTable("SELECT ControllerDoorId, TimeZoneId FROM AccessGroupDoors WHERE AccessGroupId=@p0", Group.AccessGroupId).Rows
                    Group.DoorIdList.Add(CInt(Row(0)))
                    Group.TimeZoneId = CInt(Row(1))
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The group's doors with their controller and door number (for its commands).</summary>
        Public Shared Sub GetAccessGroupDoors(ByVal AccessGroupId As Integer, ByRef DoorView As DataView, ByRef ErrObj As ErrorObj)
            Try
                ' Rows are ordered by controller and then door number, so a caller walking them
                ' meets each controller's doors together and in number order.
                DoorView = DatabaseConnection.GetDataTable("SELECT a.ControllerId, a.ControllerDoorId, a.TimeZoneId, d.DoorNumber FROM AccessGroupDoors a JOIN Doors d ON d.ControllerDoorId=a.ControllerDoorId WHERE a.AccessGroupId=@p0 ORDER BY a.ControllerId, d.DoorNumber", AccessGroupId).DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Adds the employees of EmplyeeIdList; the codes of those already members are listed in ErrorMessage.</summary>
        Public Shared Sub AddAccessGroupMembers(ByVal Group As AccessGroup, ByRef ErrorMessage As String, ByRef ErrObj As ErrorObj)
            Try
                For Each Item As Object In Group.EmplyeeIdList
                    Dim Id As Integer = MultiGroupManagement.EmployeeIdOf(Item)
                    ' An employee already in the group is not inserted again. Instead its code, or
                    ' its id when the employee row is gone, is appended with a trailing comma. For
                    ' example, code E1 and missing employee 7 give "E1,7,". ErrorMessage is
                    ' appended to, not cleared.
                    If CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM AccessGroupEmployees WHERE AccessGroupId=@p0 AND EmployeeId=@p1", Group.AccessGroupId, Id)) > 0 Then
                        ErrorMessage &= CStr(If(DatabaseConnection.ExecuteScalar("SELECT EmployeeCode FROM Employees WHERE EmployeeId=@p0", Id), Id)) & ","
                    Else
                        ' Each insert is its own statement, so an error part way leaves the
                        ' members added so far.
                        DatabaseConnection.ExecuteNonQuery("INSERT INTO AccessGroupEmployees (AccessGroupId, EmployeeId) VALUES (@p0,@p1)", Group.AccessGroupId, Id)
                    End If
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeleteAccessGroupMembers(ByVal AccessGroupId As Integer, ByVal EmployeeId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' Removes one employee from one group; the employee's other groups stay.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM AccessGroupEmployees WHERE AccessGroupId=@p0 AND EmployeeId=@p1", AccessGroupId, EmployeeId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetAccessGroupMembers(ByVal AccessGroupId As Integer, ByRef MemberView As DataView, ByRef ErrObj As ErrorObj)
            Try
                ' The member query is the shared MultiGroupManagement.MemberSelect template,
                ' filled by String.Format with this group's table and key column. AccessGroupId
                ' binds as @p0.
                MemberView = DatabaseConnection.GetDataTable(String.Format(MultiGroupManagement.MemberSelect, "AccessGroupEmployees", "AccessGroupId"), AccessGroupId).DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
