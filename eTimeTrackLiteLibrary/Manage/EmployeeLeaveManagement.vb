Imports eTimeTrackLiteLibrary.Data.Common

Namespace Manage
    ''' <summary>The leaves each employee is allowed in a year (EmployeeLeaves), where they differ from the
    ''' leave type's yearly limit: the leave balance.</summary>
    Public Class EmployeeLeaveManagement

        ''' <summary>The leaves allowed to the employee of the type in the year; -1 when none were set.</summary>
        Public Shared Function GetEmployeeLeaveLimitByLeaveTypeID(ByVal EmployeeId As Integer, ByVal LeaveTypeId As Integer, ByVal Year As String, ByRef ErrObj As ErrorObj) As Double
            Try
                Dim Allowed As Object = DatabaseConnection.ExecuteScalar("SELECT AllowedLeaves FROM EmployeeLeaves WHERE EmployeeId=@p0 AND LeaveTypeId=@p1 AND LeaveYear=@p2", EmployeeId, LeaveTypeId, Year)
                Return If(Allowed Is Nothing, -1, CDbl(Allowed))
            Catch ex As Exception
                ErrObj.Message = ex.Message
                Return -1
            End Try
        End Function

        ''' <summary>Sets the leaves allowed of one employee and type, or of each pair of the two lists.</summary>
        Public Shared Sub UpdateActualLeavesByEmployeeIdAndYear(ByVal EmployeeId As Object, ByVal LeaveTypeId As Object, ByVal Year As Object, ByVal AllowedLeaves As Double, ByRef ErrObj As ErrorObj)
            Try
                Dim Employees As IList = If(TypeOf EmployeeId Is IList, CType(EmployeeId, IList), New Object() {EmployeeId})
                Dim Types As IList = If(TypeOf LeaveTypeId Is IList, CType(LeaveTypeId, IList), New Object() {LeaveTypeId})
                For i As Integer = 0 To Employees.Count - 1
                    Dim TypeId As Integer = CInt(Types(Math.Min(i, Types.Count - 1)))
                    DatabaseConnection.ExecuteNonQuery("DELETE FROM EmployeeLeaves WHERE EmployeeId=@p0 AND LeaveTypeId=@p1 AND LeaveYear=@p2", CInt(Employees(i)), TypeId, CStr(Year))
                    DatabaseConnection.ExecuteNonQuery("INSERT INTO EmployeeLeaves (EmployeeId, LeaveTypeId, LeaveYear, AllowedLeaves) VALUES (@p0,@p1,@p2,@p3)", CInt(Employees(i)), TypeId, CStr(Year), AllowedLeaves)
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Per leave type: the leaves allowed to the employee in the year (set ones, else the
        ''' type's yearly limit), taken and the balance.</summary>
        Public Shared Sub GetEmployeeLeaveSummary(ByVal EmployeeId As Integer, ByVal Year As Object, ByRef SummaryView As DataView, ByRef ErrObj As ErrorObj, ByVal FilterExpression As String)
            Try
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT t.LeaveTypeId, t.LeaveTypeSName, t.LeaveTypeFName, t.MarkedAs, COALESCE(l.AllowedLeaves, t.YearlyLimit) AS AllowedLeaves, 0.0 AS LeaveTaken, 0.0 AS LeaveBalance FROM LeaveTypes t LEFT JOIN EmployeeLeaves l ON l.LeaveTypeId=t.LeaveTypeId AND l.EmployeeId=@p0 AND l.LeaveYear=@p1 ORDER BY t.LeaveTypeId", EmployeeId, CStr(Year))
                For Each Row As DataRow In Table.Rows
                    Row("LeaveTaken") = LeaveEntryManagement.LeaveTaken(EmployeeId, CInt(Row("LeaveTypeId")), CInt(Year))
                    Row("LeaveBalance") = CDbl(Row("AllowedLeaves")) - CDbl(Row("LeaveTaken"))
                Next
                SummaryView = New DataView(DatabaseConnection.FilterTable(Table, FilterExpression))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
