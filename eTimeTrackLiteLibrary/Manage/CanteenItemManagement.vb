Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>The canteen menu items.</summary>
    Public Class CanteenItemManagement

        Public Shared Sub AddCanteenItem(ByRef Item As CanteenItem, ByRef objError As ErrorObj)
            Try
                ' Clearing the message first makes an empty Message the success signal for the
                ' caller, because failures only ever set it.
                objError.Message = ""
                ' Item codes are unique: any existing row with this code stops the add, and the
                ' early Return leaves the table untouched.
                If CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM CanteenItems WHERE CanteenItemCode=@p0", Item.CanteenItemCode)) > 0 Then
                    objError.Message = "Canteen item code already exists."
                    Return
                End If
                ' InsertEntity's result is written back into the ByRef item, so the caller holds
                ' the new CanteenItemId afterwards.
                Item.CanteenItemId = DatabaseConnection.InsertEntity("CanteenItems", Item, "CanteenItemId")
            Catch ex As Exception
                objError.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateCanteenItem(ByRef Item As CanteenItem, ByRef objError As ErrorObj)
            Try
                objError.Message = ""
                ' The same uniqueness rule as the add applies, but the item's own row is excluded
                ' so it can be saved with its unchanged code; only another row holding the code
                ' blocks the update.
                If CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM CanteenItems WHERE CanteenItemCode=@p0 AND CanteenItemId<>@p1", Item.CanteenItemCode, Item.CanteenItemId)) > 0 Then
                    objError.Message = "Canteen item code already exists."
                    Return
                End If
                DatabaseConnection.UpdateEntity("CanteenItems", Item, "CanteenItemId")
            Catch ex As Exception
                objError.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeleteCanteenItem(ByVal CanteenItemId As Integer, ByRef objError As ErrorObj)
            Try
                objError.Message = ""
                ' Deletes by id alone; unlike the category and company deletes, no other table is
                ' checked first.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM CanteenItems WHERE CanteenItemId=@p0", CanteenItemId)
            Catch ex As Exception
                objError.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetCanteenItemDetails(ByRef ItemView As DataView, ByRef objError As ErrorObj)
            Try
                objError.Message = ""
                ' Loads every column of every item, sorted by name; on failure ItemView keeps
                ' whatever the caller passed in.
                ItemView = New DataView(DatabaseConnection.GetDataTable("SELECT * FROM CanteenItems ORDER BY CanteenItemName"))
            Catch ex As Exception
                objError.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetCanteenItemDetailsById(ByRef Item As CanteenItem, ByRef objError As ErrorObj)
            Try
                objError.Message = ""
                ' The caller sets CanteenItemId on entry. The same object is then filled from the
                ' first matching row, and it is left as it was when no row matches.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM CanteenItems WHERE CanteenItemId=@p0", Item.CanteenItemId)
                If Table.Rows.Count = 0 Then
                    objError.Message = "Canteen item not found."
                Else
                    DatabaseConnection.FillEntity(Item, Table.Rows(0))
                End If
            Catch ex As Exception
                objError.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Id and name of every item, for the default-item list of a canteen timing.</summary>
        Public Shared Sub GetCanteenItemNamesList(ByRef ItemList As ArrayList, ByRef objError As ErrorObj)
            Try
                objError.Message = ""
                ItemList = New ArrayList
                For Each Row As DataRow In DatabaseConnection.GetDataTable("SELECT CanteenItemId, CanteenItemName FROM CanteenItems ORDER BY CanteenItemName").Rows
                    ' Each row becomes a RecordList of id and name. A fresh list is created on
                    ' each call, so anything the caller had in ItemList is dropped.
                    ItemList.Add(New RecordList With {.Id = CInt(Row("CanteenItemId")), .Name = CStr(Row("CanteenItemName"))})
                Next
            Catch ex As Exception
                objError.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
