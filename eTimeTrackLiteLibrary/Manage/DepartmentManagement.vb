Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>Departments and their heads (employees who get the department's notifications).</summary>
    Public Class DepartmentManagement

        Public Shared Function GetDepartmentNamesList(ByRef DepartmentList As ArrayList, ByRef ErrObj As ErrorObj) As Integer
            Try
                ' Entries are appended after those already in the caller's list.
                For Each Row As DataRow In DatabaseConnection.GetDataTable("SELECT DepartmentId, DepartmentFName FROM Departments ORDER BY DepartmentId").Rows
                    DepartmentList.Add(New RecordList With {.Id = CInt(Row("DepartmentId")), .Name = CStr(Row("DepartmentFName"))})
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
            ' The count returned includes entries that were already in the list. After an error it
            ' counts only what was added before the error.
            Return DepartmentList.Count
        End Function

        ''' <summary>The grid of the departments screen: DepartmentId, DepartmentFName, DepartmentSName, Description.</summary>
        Public Shared Sub GetDepartmentList(ByRef View As DataView, ByRef ErrObj As ErrorObj)
            Try
                View = DatabaseConnection.GetDataTable("SELECT DepartmentId, DepartmentFName, DepartmentSName, Description FROM Departments ORDER BY DepartmentId").DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetDepartmentDetailsById(ByRef Department As Department, ByRef ErrObj As ErrorObj)
            Try
                ' Only the full name, short name and description are filled. Other properties of
                ' the Department object keep their values.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM Departments WHERE DepartmentId=@p0", Department.DepartmentId)
                If Table.Rows.Count = 0 Then
                    ErrObj.Message = "Department not found."
                    Exit Sub
                End If
                ' CStr throws on a null name and the error is caught below. A null Description
                ' becomes "".
                Department.DepartmentFullName = CStr(Table.Rows(0)("DepartmentFName"))
                Department.DepartmentShortName = CStr(Table.Rows(0)("DepartmentSName"))
                Department.Description = If(IsDBNull(Table.Rows(0)("Description")), "", CStr(Table.Rows(0)("Description")))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>
        ''' Returns "" when the department is valid and the message to show when it is not. A name
        ''' made of spaces passes, while Nothing counts as "" in a VB string comparison. Full names
        ''' are compared only with full names and short names only with short names. A clash on
        ''' either one fails, except against the department's own id, so an update may keep its
        ''' names.
        ''' </summary>
        Private Shared Function Validate(ByVal Department As Department) As String
            If Department.DepartmentFullName = "" OrElse Department.DepartmentShortName = "" Then Return "Please enter the department's full and short name."
            If CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Departments WHERE (DepartmentFName=@p0 OR DepartmentSName=@p1) AND DepartmentId<>@p2", Department.DepartmentFullName, Department.DepartmentShortName, Department.DepartmentId)) > 0 Then Return "Department name already exists."
            Return ""
        End Function

        Public Shared Sub AddDepartment(ByRef Department As Department, ByRef ErrObj As ErrorObj)
            Try
                ' On success this assignment writes "" into ErrObj.Message, clearing any message
                ' the caller's object held before.
                ErrObj.Message = Validate(Department)
                If ErrObj.Message <> "" Then Exit Sub
                ' Insert returns the new row's id, which goes back to the caller through the ByRef
                ' Department.
                Department.DepartmentId = DatabaseConnection.Insert("INSERT INTO Departments (DepartmentFName, DepartmentSName, Description) VALUES (@p0,@p1,@p2)", Department.DepartmentFullName, Department.DepartmentShortName, Department.Description)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateDepartment(ByVal Department As Department, ByRef ErrObj As ErrorObj)
            Try
                ' Validation clears or sets ErrObj.Message exactly as in AddDepartment.
                ErrObj.Message = Validate(Department)
                If ErrObj.Message <> "" Then Exit Sub
                DatabaseConnection.ExecuteNonQuery("UPDATE Departments SET DepartmentFName=@p0, DepartmentSName=@p1, Description=@p2 WHERE DepartmentId=@p3", Department.DepartmentFullName, Department.DepartmentShortName, Department.Description, Department.DepartmentId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Deletes a department that no employee belongs to, with its heads.</summary>
        Public Shared Sub DeleteDepartment(ByVal DepartmentId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' The delete is refused when any employee row still references the department.
                If CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Employees WHERE DepartmentId=@p0", DepartmentId)) > 0 Then
                    ErrObj.Message = "Employees belong to this department: it can not be deleted."
                    Exit Sub
                End If
                ' These are two separate deletes: the department row first, then its head links.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM Departments WHERE DepartmentId=@p0", DepartmentId)
                DatabaseConnection.ExecuteNonQuery("DELETE FROM DepartmentHeads WHERE DepartmentId=@p0", DepartmentId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The heads of a department: EmployeeId, EmployeeCode, EmployeeName, Email.</summary>
        Public Shared Sub GetDepartmentHeads(ByVal DepartmentId As Integer, ByRef View As DataView, ByRef ErrObj As ErrorObj)
            Try
                ' The inner JOIN leaves out head links whose employee row is missing.
                View = DatabaseConnection.GetDataTable("SELECT e.EmployeeId, e.EmployeeCode, e.EmployeeName, e.Email FROM DepartmentHeads h JOIN Employees e ON e.EmployeeId=h.EmployeeId WHERE h.DepartmentId=@p0 ORDER BY e.EmployeeCode", DepartmentId).DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Makes the employee a head of the department (once).</summary>
        Public Shared Sub AddEditDepartmentHeads(ByVal DepartmentId As Integer, ByVal EmployeeId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' Deleting any existing pair first leaves at most one row per department and
                ' employee pair, so calling this twice still gives one head row.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM DepartmentHeads WHERE DepartmentId=@p0 AND EmployeeId=@p1", DepartmentId, EmployeeId)
                DatabaseConnection.ExecuteNonQuery("INSERT INTO DepartmentHeads (DepartmentId, EmployeeId) VALUES (@p0,@p1)", DepartmentId, EmployeeId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeleteDepartmentHeads(ByVal DepartmentId As Integer, ByVal EmployeeId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' Only the link is removed; the employee row is not touched.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM DepartmentHeads WHERE DepartmentId=@p0 AND EmployeeId=@p1", DepartmentId, EmployeeId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
