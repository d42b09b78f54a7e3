Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>Greetings the terminals show, public or for chosen employees.</summary>
    Public Class DeviceGreetingManagement

        Public Shared Sub AddDeviceGreeting(ByVal Greeting As DeviceGreeting, ByRef ErrObj As ErrorObj)
            Try
                ' The greeting's properties are mapped to DeviceGreetings by InsertEntity, with
                ' DeviceGreetingId named as the key column.
                DatabaseConnection.InsertEntity("DeviceGreetings", Greeting, "DeviceGreetingId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateDeviceGreeting(ByVal Greeting As DeviceGreeting, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.UpdateEntity("DeviceGreetings", Greeting, "DeviceGreetingId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeleteDeviceGreeting(ByVal DeviceGreetingId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' The employee links are removed first. If this delete fails, the greeting row
                ' stays too; if only the second fails, a greeting is left with no employees.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM EmployeeGreetings WHERE DeviceGreetingId=@p0", DeviceGreetingId)
                DatabaseConnection.ExecuteNonQuery("DELETE FROM DeviceGreetings WHERE DeviceGreetingId=@p0", DeviceGreetingId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetDeviceGreetingDetails(ByRef GreetingView As DataView, ByVal FilterExpression As String, ByRef ErrObj As ErrorObj)
            Try
                ' The LEFT JOIN keeps greetings with no device, or whose device row is gone, with
                ' DeviceSName null. FilterTable applies the expression to the loaded rows.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT g.*, d.DeviceSName FROM DeviceGreetings g LEFT JOIN Devices d ON d.DeviceId=g.DeviceId ORDER BY g.DeviceGreetingId")
                GreetingView = DatabaseConnection.FilterTable(Table, FilterExpression).DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetDeviceGreetingDetailsById(ByRef Greeting As DeviceGreeting, ByRef ErrObj As ErrorObj)
            Try
                ' The caller sets DeviceGreetingId, and the object is filled in place. When no row
                ' matches, it keeps its values and only the message is set.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM DeviceGreetings WHERE DeviceGreetingId=@p0", Greeting.DeviceGreetingId)
                If Table.Rows.Count = 0 Then ErrObj.Message = "Greeting not found." Else DatabaseConnection.FillEntity(Greeting, Table.Rows(0))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Assigns the greeting to the employees whose codes in the devices EmployeeList holds, once each.</summary>
        Public Shared Sub AddEmployeeGreeting(ByVal Greeting As EmployeeGreeting, ByRef ErrObj As ErrorObj)
            Try
                For Each Code As Object In Greeting.EmployeeList
                    ' The employee is looked up by DeviceCode alone; EmployeeCode is not used as a
                    ' fallback here. If several employees share the code, the first row returned
                    ' is used.
                    Dim Id As Integer = CInt(DatabaseConnection.ExecuteScalar("SELECT EmployeeId FROM Employees WHERE DeviceCode=@p0", CStr(Code)))
                    ' The count check skips pairs that are already linked. Overlapping lists, or a
                    ' code listed twice, add each employee once.
                    If CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM EmployeeGreetings WHERE DeviceGreetingId=@p0 AND EmployeeId=@p1", Greeting.DeviceGreetingId, Id)) = 0 Then
                        DatabaseConnection.ExecuteNonQuery("INSERT INTO EmployeeGreetings (DeviceGreetingId, EmployeeId) VALUES (@p0,@p1)", Greeting.DeviceGreetingId, Id)
                    End If
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeleteEmployeeGreetingById(ByVal EmployeeGreetingIds As ArrayList, ByRef ErrObj As ErrorObj)
            Try
                ' Each id is converted with CInt. A failure ends the loop, and the ids before it
                ' are already deleted.
                For Each Id As Object In EmployeeGreetingIds
                    DatabaseConnection.ExecuteNonQuery("DELETE FROM EmployeeGreetings WHERE EmployeeGreetingId=@p0", CInt(Id))
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The employees (Id, Name = code in the device) a greeting is for.</summary>
        Public Shared Sub GetEmployeeDeviceGreetingDetailsByDeviceGreetingId(ByRef EmployeeList As ArrayList, ByVal DeviceGreetingId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' The name column falls back to EmployeeCode when DeviceCode is null or empty, so
                ' DeviceCode null with EmployeeCode "E01" gives "E01". The Id returned is the
                ' EmployeeId, not the link id. Results are appended to the caller's list.
                For Each Row As DataRow In DatabaseConnection.GetDataTable("SELECT e.EmployeeId, CASE WHEN IFNULL(e.DeviceCode,'')='' THEN e.EmployeeCode ELSE e.DeviceCode END FROM EmployeeGreetings g JOIN Employees e ON e.EmployeeId=g.EmployeeId WHERE g.DeviceGreetingId=@p0", DeviceGreetingId).Rows
                    EmployeeList.Add(New RecordList With {.Id = CInt(Row(0)), .Name = CStr(Row(1))})
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetEmployeeDeviceGreetingDetailsWithFilterExperession(ByRef GreetingView As DataView, ByVal CompanyIdList As String, ByVal AccessInvisible As Boolean, ByVal FilterExpression As String, ByRef ErrObj As ErrorObj, Optional ByVal SortOrder As String = "")
            Try
                ' Every link is loaded with its employee, its greeting and the lookup names. The
                ' link id is aliased EmployeesGreetingId, and Status appears a second time as
                ' EmployeesStatus.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT g.EmployeeGreetingId AS EmployeesGreetingId, e.EmployeeId, e.EmployeeCode, e.EmployeeName, e.CompanyId, e.DepartmentId, e.CategoryId, c.CompanySName, d.DepartmentSName, e.Location, k.CategorySName, e.Status, e.Status AS EmployeesStatus, e.Designation, e.EmployementType, s.StartTime, v.DeviceSName, s.Content FROM EmployeeGreetings g JOIN Employees e ON e.EmployeeId=g.EmployeeId JOIN DeviceGreetings s ON s.DeviceGreetingId=g.DeviceGreetingId LEFT JOIN Devices v ON v.DeviceId=s.DeviceId LEFT JOIN Companies c ON c.CompanyId=e.CompanyId LEFT JOIN Departments d ON d.DepartmentId=e.DepartmentId LEFT JOIN Categories k ON k.CategoryId=e.CategoryId")
                Dim Filter As String = FilterExpression
                ' A non-blank company list is put in front of the filter. The list "1,3" with the
                ' filter "Status='Working'" gives "CompanyId in (1,3) and Status='Working'". With
                ' a blank filter only the company clause is used.
                If Trim(CompanyIdList) <> "" Then Filter = "CompanyId in (" & CompanyIdList & ")" & If(Trim(Filter) = "", "", " and " & Filter)
                ' A blank sort stays blank, and a sort that contains a space, such as
                ' "EmployeeName DESC", is used as it is. A single word is put after EmployeeCode,
                ' so "DESC" becomes "EmployeeCode DESC".
                GreetingView = DatabaseConnection.FilterTable(Table, Filter, If(Trim(SortOrder) = "" OrElse Trim(SortOrder).Contains(" "), Trim(SortOrder), "EmployeeCode " & Trim(SortOrder))).DefaultView
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
