Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>First-card rules of the doors and the employees whose card counts as first card.</summary>
    Public Class FirstCardManagement

        ''' <summary>
        ''' Inserts the card row through InsertEntity with FirstCardId as the key column. A failure
        ''' is not thrown but left in ErrObj.Message, as in every method of this class, so callers
        ''' check the message after each call.
        ''' </summary>
        Public Shared Sub AddFirstCard(ByVal FirstCard As FirstCard, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.InsertEntity("FirstCards", FirstCard, "FirstCardId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateFirstCard(ByVal FirstCard As FirstCard, ByRef ErrObj As ErrorObj)
            Try
                ' Overwrites the card through UpdateEntity with FirstCardId as the key column. Its
                ' rows in FirstCardMembers are not touched.
                DatabaseConnection.UpdateEntity("FirstCards", FirstCard, "FirstCardId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeleteFirstCard(ByVal FirstCardId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' Members are deleted first so no FirstCardMembers row keeps the id of a deleted
                ' card. The two deletes are separate statements, so if the second fails, the card
                ' is left with no members.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM FirstCardMembers WHERE FirstCardId=@p0", FirstCardId)
                DatabaseConnection.ExecuteNonQuery("DELETE FROM FirstCards WHERE FirstCardId=@p0", FirstCardId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetFirstCardDetailsById(ByRef FirstCard As FirstCard, ByRef ErrObj As ErrorObj)
            Try
                ' The left joins let the card load even when its controller or door row is gone.
                ' The door is matched on ControllerDoorId, and the extra name columns go to
                ' FillEntity with the card's own columns.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT f.*, c.ControllerName, d.DoorName, d.DoorNumber FROM FirstCards f LEFT JOIN Controllers c ON c.ControllerId=f.ControllerId LEFT JOIN Doors d ON d.ControllerDoorId=f.DoorId WHERE f.FirstCardId=@p0", FirstCard.FirstCardId)
                ' A missing card is reported as a message, not an exception. When the card is
                ' found, the passed FirstCard is filled in place.
                If Table.Rows.Count = 0 Then ErrObj.Message = "First card not found." Else DatabaseConnection.FillEntity(FirstCard, Table.Rows(0))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetFirstCards(ByVal DoorId As Integer, ByRef FirstCardView As DataView, ByRef ErrObj As ErrorObj)
            Try
                ' The time zone name is joined in for display. Cards with no matching zone still
                ' appear, with a null TimeZoneName.
                FirstCardView = DatabaseConnection.GetDataTable("SELECT f.*, t.TimeZoneName FROM FirstCards f LEFT JOIN TimeZones t ON t.TimeZoneId=f.TimeZoneId WHERE f.DoorId=@p0 ORDER BY f.FirstCardId", DoorId).DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub AddFirstCardMembers(ByVal FirstCard As FirstCard, ByRef ErrorMessage As String, ByRef ErrObj As ErrorObj)
            Try
                For Each Item As Object In FirstCard.EmplyeeIdList
                    Dim Id As Integer = MultiGroupManagement.EmployeeIdOf(Item)
                    ' An employee already on this card is not inserted again. For a list of 4 and
                    ' 7 where 7 is already a member, 4 is inserted and "7," is appended to
                    ' ErrorMessage.
                    If CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM FirstCardMembers WHERE FirstCardId=@p0 AND EmployeeId=@p1", FirstCard.FirstCardId, Id)) > 0 Then
                        ' ErrorMessage is appended to and never cleared here, so the caller must
                        ' start it empty. Each id carries a trailing comma.
                        ErrorMessage &= CStr(Id) & ","
                    Else
                        DatabaseConnection.ExecuteNonQuery("INSERT INTO FirstCardMembers (FirstCardId, EmployeeId) VALUES (@p0,@p1)", FirstCard.FirstCardId, Id)
                    End If
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Removes the employees of EmplyeeIdList from the first card.</summary>
        Public Shared Sub DeleteFirstCardMembers(ByVal FirstCard As FirstCard, ByRef ErrObj As ErrorObj)
            Try
                For Each Id As Object In FirstCard.EmplyeeIdList
                    ' Each item is converted with CInt, so it must be numeric. An exception stops
                    ' the loop, and the deletions already done stay done.
                    DatabaseConnection.ExecuteNonQuery("DELETE FROM FirstCardMembers WHERE FirstCardId=@p0 AND EmployeeId=@p1", FirstCard.FirstCardId, CInt(Id))
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetFirstCardMembers(ByVal FirstCardId As Integer, ByRef MemberView As DataView, ByRef ErrObj As ErrorObj)
            Try
                ' The shared member query of MultiGroupManagement is filled in with this table and
                ' this key column.
                MemberView = DatabaseConnection.GetDataTable(String.Format(MultiGroupManagement.MemberSelect, "FirstCardMembers", "FirstCardId"), FirstCardId).DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
