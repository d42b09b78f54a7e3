Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>Access groups: employees and the controller doors they may open in a time zone.</summary>
    Public Class AccessGroupManagement

        Public Shared Sub GetAccessGroups(ByRef GroupView As DataView, ByRef ErrObj As ErrorObj)
            Try
                GroupView = DatabaseConnection.GetDataTable("SELECT g.AccessGroupId AS Id, g.AccessGroupId, g.AccessGroupName, g.Description, (SELECT t.TimeZoneName FROM AccessGroupDoors a JOIN TimeZones t ON t.TimeZoneId=a.TimeZoneId WHERE a.AccessGroupId=g.AccessGroupId LIMIT 1) AS TimeZoneName FROM AccessGroups g ORDER BY g.AccessGroupId").DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeleteAccessGroup(ByVal AccessGroupId As Integer, ByRef ErrObj As ErrorObj)
            Try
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
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT e.*, e.DeviceCode AS EmployeeCodeInDevice, c.CompanySName, d.DepartmentSName FROM Employees e LEFT JOIN Companies c ON c.CompanyId=e.CompanyId LEFT JOIN Departments d ON d.DepartmentId=e.DepartmentId")
                Dim Filter As String = FilterExpression
                If Trim(CompanyIdList) <> "" Then Filter = "CompanyId in (" & CompanyIdList & ")" & If(Trim(Filter) = "", "", " and " & Filter)
                EmployeeView = DatabaseConnection.FilterTable(Table, Filter, "EmployeeCode" & SortOrder).DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
