Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>Groups of employees for multi-card door opening, and their members.</summary>
    Public Class MultiGroupManagement

        ''' <summary>The employee columns the member grids show; {0} is the member table, {1} its key.</summary>
        Friend Const MemberSelect As String = "SELECT m.rowid AS MultiGroupMemberId, e.EmployeeId, e.EmployeeCode, e.EmployeeName, e.EmployeeRFIDNumber, e.DeviceCode AS EmployeeCodeInDevice, e.CompanyId, e.DepartmentId, c.CompanySName, d.DepartmentSName FROM {0} m JOIN Employees e ON e.EmployeeId=m.EmployeeId LEFT JOIN Companies c ON c.CompanyId=e.CompanyId LEFT JOIN Departments d ON d.DepartmentId=e.DepartmentId WHERE m.{1}=@p0 ORDER BY e.EmployeeCode"

        Public Shared Sub AddMultiGroup(ByVal Group As MultiGroup, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.InsertEntity("MultiGroups", Group, "MultiGroupId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateMultiGroup(ByVal Group As MultiGroup, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.UpdateEntity("MultiGroups", Group, "MultiGroupId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeleteMultiGroup(ByVal MultiGroupId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' Members are removed before the group so none is left pointing at a deleted
                ' group; if this delete throws, the group delete is skipped and both stay.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM MultiGroupMembers WHERE MultiGroupId=@p0", MultiGroupId)
                DatabaseConnection.ExecuteNonQuery("DELETE FROM MultiGroups WHERE MultiGroupId=@p0", MultiGroupId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetMultiGroupDetailsById(ByRef Group As MultiGroup, ByRef ErrObj As ErrorObj)
            Try
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM MultiGroups WHERE MultiGroupId=@p0", Group.MultiGroupId)
                ' When no row matches, the message is set and Group keeps its values.
                If Table.Rows.Count = 0 Then ErrObj.Message = "Multi group not found." Else DatabaseConnection.FillEntity(Group, Table.Rows(0))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetMultiGroups(ByRef GroupView As DataView, ByRef ErrObj As ErrorObj)
            Try
                ' MultiGroupId is also returned as Id, ahead of all the table's columns, so the
                ' view has both names.
                GroupView = DatabaseConnection.GetDataTable("SELECT MultiGroupId AS Id, * FROM MultiGroups ORDER BY MultiGroupId").DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Adds the employees of EmplyeeIdList; the codes of those already members are listed in ErrorMessage.</summary>
        Public Shared Sub AddMultiGroupMembers(ByVal Group As MultiGroup, ByRef ErrorMessage As String, ByRef ErrObj As ErrorObj)
            Try
                ' Items may be Employee objects or ids; EmployeeIdOf turns either into an employee
                ' id.
                For Each Item As Object In Group.EmplyeeIdList
                    Dim Id As Integer = EmployeeIdOf(Item)
                    ' A membership already present is reported instead of inserted. The check also
                    ' sees earlier inserts of this loop, so an id listed twice is added once and
                    ' reported once.
                    If CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM MultiGroupMembers WHERE MultiGroupId=@p0 AND EmployeeId=@p1", Group.MultiGroupId, Id)) > 0 Then
                        ' The code comes from Employees, or the id itself when no employee row
                        ' exists; each is followed by a comma and appended, so two repeats give
                        ' e.g. "E01,E07,". ErrorMessage is not cleared here, so a caller reusing
                        ' it also sees earlier text.
                        ErrorMessage &= CStr(If(DatabaseConnection.ExecuteScalar("SELECT EmployeeCode FROM Employees WHERE EmployeeId=@p0", Id), Id)) & ","
                    Else
                        DatabaseConnection.ExecuteNonQuery("INSERT INTO MultiGroupMembers (MultiGroupId, EmployeeId) VALUES (@p0,@p1)", Group.MultiGroupId, Id)
                    End If
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeleteMultiGroupMembers(ByVal MultiGroupId As Integer, ByVal EmployeeId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' Removes one employee from one group; the employee's memberships of other groups
                ' stay.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM MultiGroupMembers WHERE MultiGroupId=@p0 AND EmployeeId=@p1", MultiGroupId, EmployeeId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetMultiGroupMembers(ByVal MultiGroupId As Integer, ByRef MemberView As DataView, ByRef ErrObj As ErrorObj)
            Try
                ' String.Format fills the member table and key column into MemberSelect;
                ' MultiGroupMemberId is the member row's rowid.
                MemberView = DatabaseConnection.GetDataTable(String.Format(MemberSelect, "MultiGroupMembers", "MultiGroupId"), MultiGroupId).DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The employee id of an item of a member list: frmSelectEmployees returns Employee
        ''' objects, the delete menus ids.</summary>
        Friend Shared Function EmployeeIdOf(ByVal Item As Object) As Integer
            ' Anything but an Employee goes through CInt, so numbers and numeric text work; other
            ' values throw InvalidCastException, which AddMultiGroupMembers catches, ending its
            ' loop with earlier members already added.
            If TypeOf Item Is Employee Then Return CType(Item, Employee).EmployeeId
            Return CInt(Item)
        End Function

    End Class
End Namespace
