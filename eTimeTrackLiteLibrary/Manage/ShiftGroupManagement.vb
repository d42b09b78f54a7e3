Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>Shift groups: the shifts an employee of the group may work (the auto shift picks among them).</summary>
    Public Class ShiftGroupManagement

        ''' <summary>
        ''' The group row is written first and its shifts second. SaveShifts keys every member row
        ''' by Group.ShiftGroupId, so that id must already be on Group when SaveShifts runs.
        ''' </summary>
        Public Shared Sub AddShiftGroup(ByRef Group As ShiftGroup, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.InsertEntity("ShiftGroups", Group, "ShiftGroupId")
                SaveShifts(Group)
            Catch ex As Exception
                ' Errors are returned, not thrown: the exception text goes into ErrObj.Message.
                ' ErrObj must not be Nothing, or this assignment itself throws out of the Catch.
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateShiftGroup(ByRef Group As ShiftGroup, ByRef ErrObj As ErrorObj)
            Try
                ' Besides the group row, the member shifts are replaced as a whole by SaveShifts.
                DatabaseConnection.UpdateEntity("ShiftGroups", Group, "ShiftGroupId")
                SaveShifts(Group)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The form hands the chosen shifts as RecordList items (or ids).</summary>
        Private Shared Sub SaveShifts(ByVal Group As ShiftGroup)
            ' The shifts are replaced, not merged: every existing member row of the group is
            ' removed first. An empty ShiftList therefore leaves the group with no shifts, and
            ' each list entry, repeats included, becomes one new row.
            DatabaseConnection.ExecuteNonQuery("DELETE FROM ShiftGroupShifts WHERE ShiftGroupId=@p0", Group.ShiftGroupId)
            For Each Item As Object In Group.ShiftList
                ' An item is either a RecordList, as the name lists give them, or a value that
                ' CInt converts, as GetShiftGroupDetailsById loads them. For example,
                ' RecordList{Id=5} and 5 both store ShiftId 5.
                DatabaseConnection.ExecuteNonQuery("INSERT INTO ShiftGroupShifts (ShiftGroupId, ShiftId) VALUES (@p0,@p1)", Group.ShiftGroupId, If(TypeOf Item Is RecordList, CType(Item, RecordList).Id, CInt(Item)))
            Next
        End Sub

        Public Shared Sub DeleteShiftGroup(ByVal ShiftGroupId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' The member rows go before the group row they refer to.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM ShiftGroupShifts WHERE ShiftGroupId=@p0", ShiftGroupId)
                DatabaseConnection.ExecuteNonQuery("DELETE FROM ShiftGroups WHERE ShiftGroupId=@p0", ShiftGroupId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Loads the group by its id, its ShiftList as the shift ids.</summary>
        Public Shared Sub GetShiftGroupDetailsById(ByRef Group As ShiftGroup, ByRef ErrObj As ErrorObj)
            Try
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM ShiftGroups WHERE ShiftGroupId=@p0", Group.ShiftGroupId)
                ' An unknown id sets the message and leaves Group as it was.
                If Table.Rows.Count = 0 Then
                    ErrObj.Message = "Shift group not found."
                    Exit Sub
                End If
                DatabaseConnection.FillEntity(Group, Table.Rows(0))
                ' ShiftList becomes plain Integer ids. SaveShifts accepts these through its CInt
                ' branch, so a loaded group can be saved back unchanged.
                Group.ShiftList = New ArrayList
                For Each Row As DataRow In DatabaseConnection.GetDataTable("SELECT ShiftId FROM ShiftGroupShifts WHERE ShiftGroupId=@p0", Group.ShiftGroupId).Rows
                    Group.ShiftList.Add(CInt(Row(0)))
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetShiftGroupList(ByRef GroupView As DataView, ByRef ErrObj As ErrorObj)
            Try
                GroupView = New DataView(DatabaseConnection.GetDataTable("SELECT * FROM ShiftGroups ORDER BY ShiftGroupFName"))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetShiftGroupNamesList(ByRef GroupList As ArrayList, ByRef ErrObj As ErrorObj)
            ' This reuses the shift list filler: RecordList items (Id, Name) are appended to
            ' GroupList, which is created when Nothing.
            ShiftManagement.FillList("SELECT ShiftGroupId, ShiftGroupFName FROM ShiftGroups ORDER BY ShiftGroupFName", GroupList, ErrObj)
        End Sub

    End Class
End Namespace
