Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>Employee categories with their attendance rules.</summary>
    Public Class CategoryManagement

        Public Shared Sub GetCategoryNamesList(ByRef CategoryList As ArrayList, ByRef ErrObj As ErrorObj)
            Try
                ' Rows are appended to the caller's list rather than replacing it, in CategoryId
                ' order. The message is written only on failure, so otherwise it keeps whatever
                ' the caller left in it.
                For Each Row As DataRow In DatabaseConnection.GetDataTable("SELECT CategoryId, CategoryFName FROM Categories ORDER BY CategoryId").Rows
                    CategoryList.Add(New RecordList With {.Id = CInt(Row("CategoryId")), .Name = CStr(Row("CategoryFName"))})
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The grid of the categories screen: CategoryId, CategoryFName, CategorySName.</summary>
        Public Shared Sub GetCategoryDetails(ByRef View As DataView, ByRef ErrObj As ErrorObj)
            Try
                ' The view is the table's DefaultView, so sorting or filtering it on the screen
                ' works directly on this table's rows.
                View = DatabaseConnection.GetDataTable("SELECT CategoryId, CategoryFName, CategorySName FROM Categories ORDER BY CategoryId").DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetCategoryDetailsById(ByRef Category As Category, ByRef ErrObj As ErrorObj)
            Try
                ' Category.CategoryId is the key on entry. Exit Sub on no match leaves the object
                ' as it was passed.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM Categories WHERE CategoryId=@p0", Category.CategoryId)
                If Table.Rows.Count = 0 Then
                    ErrObj.Message = "Category not found."
                    Exit Sub
                End If
                DatabaseConnection.FillEntity(Category, Table.Rows(0))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Private Shared Function Validate(ByVal Category As Category) As String
            ' Both names are required, and this check runs first so the database is not queried
            ' for blank input.
            If Category.CategoryFName = "" OrElse Category.CategorySName = "" Then Return "Please enter the category's full and short name."
            ' A clash on either name with any other category fails. Example: if category 2 is
            ' "Staff"/"ST", saving category 2 again with those names passes because of
            ' CategoryId<>@p2, but any other category using the short name "ST" is refused.
            If CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Categories WHERE (CategoryFName=@p0 OR CategorySName=@p1) AND CategoryId<>@p2", Category.CategoryFName, Category.CategorySName, Category.CategoryId)) > 0 Then Return "Category name already exists."
            ' An empty string means valid. AddCategory and UpdateCategoryById write only in that
            ' case, and otherwise pass this text on as the error.
            Return ""
        End Function

        Public Shared Sub AddCategory(ByRef Category As Category, ByRef ErrObj As ErrorObj)
            Try
                ErrObj.Message = Validate(Category)
                If ErrObj.Message = "" Then DatabaseConnection.InsertEntity("Categories", Category, "CategoryId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateCategoryById(ByVal Category As Category, ByRef ErrObj As ErrorObj)
            Try
                ErrObj.Message = Validate(Category)
                If ErrObj.Message = "" Then DatabaseConnection.UpdateEntity("Categories", Category, "CategoryId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Deletes a category that no employee belongs to.</summary>
        Public Shared Sub DeleteCategoryById(ByVal CategoryId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' Any employee still in the category blocks the delete, so no employee row is left
                ' pointing at a removed category.
                If CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Employees WHERE CategoryId=@p0", CategoryId)) > 0 Then
                    ErrObj.Message = "Employees belong to this category: it can not be deleted."
                    Exit Sub
                End If
                DatabaseConnection.ExecuteNonQuery("DELETE FROM Categories WHERE CategoryId=@p0", CategoryId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
