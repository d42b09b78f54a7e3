Imports System.Text.RegularExpressions
Imports eTimeTrackLiteLibrary.Data.Common

Namespace Manage
    ''' <summary>The calculated attendance (AttendanceLogs) as the registers, reports and payroll read it,
    ''' and the employee view the lists of this area join their rows to.</summary>
    Public Class AttendenceManagement

        ''' <summary>Employees with their company, department and category names, the code in devices and
        ''' status under the names the grids and filters use (as EmployeeManagement's view).</summary>
        Friend Const EmployeeViewSql As String = "SELECT e.*, e.DeviceCode AS EmployeeCodeInDevice, e.Status AS EmployeesStatus, c.CompanySName, c.CompanyFName, c.IsVisible AS CompanyIsVisible, d.DepartmentSName, d.DepartmentFName, g.CategorySName, g.CategoryFName " &
            "FROM Employees e LEFT JOIN Companies c ON c.CompanyId=e.CompanyId LEFT JOIN Departments d ON d.DepartmentId=e.DepartmentId LEFT JOIN Categories g ON g.CategoryId=e.CategoryId"

        ''' <summary>Keeps the rows of the user's companies (visible ones unless AccessInvisible) that
        ''' match the form's filter expression; "Employees.EmployeeCode"-style names lose their table.</summary>
        Friend Shared Function Scope(ByVal Table As DataTable, ByVal CompanyIdList As String, ByVal AccessInvisible As Boolean, ByVal FilterExpression As String, Optional ByVal Sort As String = "") As DataTable
            Dim Parts As New List(Of String)
            If Not String.IsNullOrEmpty(CompanyIdList) AndAlso Table.Columns.Contains("CompanyId") Then Parts.Add("CompanyId in (" & CompanyIdList & ")")
            If Not AccessInvisible AndAlso Table.Columns.Contains("CompanyIsVisible") Then Parts.Add("(CompanyIsVisible is null or CompanyIsVisible<>0)")
            If Not String.IsNullOrEmpty(FilterExpression) AndAlso FilterExpression.Trim() <> "" Then Parts.Add("(" & Regex.Replace(FilterExpression, "\b(Employees|Departments|Companies|Categories|Shifts|Holidays|AttendanceLogs)\.", "", RegexOptions.IgnoreCase) & ")")
            Return DatabaseConnection.FilterTable(Table, String.Join(" and ", Parts), Sort)
        End Function

        ''' <summary>The employee view's sort for the forms' " Asc"/" Desc" argument.</summary>
        Friend Shared Function SortBy(ByVal Column As String, ByVal AscDesc As String) As String
            If String.IsNullOrEmpty(AscDesc) OrElse AscDesc.Trim() = "" Then Return Column
            Return Column & " " & AscDesc.Trim()
        End Function

        ''' <summary>The attendance rows of the dates with the employee columns, filtered as the forms ask;
        ''' Remarks and Status are the attendance row's (the employee's come as Remarks1, Status1).
        ''' InTime / OutTime come as text (1900-01-01 for a missing punch) so the grids may rewrite them.</summary>
        Public Shared Sub GetEmployeeAttendenceDetails(ByVal FromDate As Date, ByVal ToDate As Date, ByRef AttendanceView As DataView, ByVal CompanyIdList As String, ByVal FilterExpression As String, ByVal AccessInvisible As Boolean, ByRef ErrObj As ErrorObj)
            Try
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT a.*, v.* FROM AttendanceLogs a JOIN (" & EmployeeViewSql & ") v ON v.EmployeeId=a.EmployeeId WHERE a.AttendanceDate>=@p0 AND a.AttendanceDate<=@p1 ORDER BY v.EmployeeCode, a.AttendanceDate", FromDate.Date, ToDate.Date)
                Dim Result As DataTable = Table.Clone()
                Result.Columns("InTime").DataType = GetType(String)
                Result.Columns("OutTime").DataType = GetType(String)
                For Each Row As DataRow In Table.Rows
                    Dim NewRow As DataRow = Result.Rows.Add(Row.ItemArray)
                    For Each Name As String In {"InTime", "OutTime"}
                        NewRow(Name) = If(IsDBNull(Row(Name)), "1900-01-01 00:00:00", CDate(Row(Name)).ToString("yyyy-MM-dd HH:mm:ss"))
                    Next
                Next
                AttendanceView = New DataView(Scope(Result, CompanyIdList, AccessInvisible, FilterExpression))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Function GetAttLogIdByEmployeeIdAndAttDate(ByVal EmployeeId As Integer, ByVal AttendanceDate As Date, ByRef ErrObj As ErrorObj) As Integer
            Try
                Dim Id As Object = DatabaseConnection.ExecuteScalar("SELECT AttendanceLogId FROM AttendanceLogs WHERE EmployeeId=@p0 AND AttendanceDate=@p1", EmployeeId, AttendanceDate.Date)
                Return If(Id Is Nothing, 0, CInt(Id))
            Catch ex As Exception
                ErrObj.Message = ex.Message
                Return 0
            End Try
        End Function

        ''' <summary>Sets the overtime (minutes) of the rows by hand; preserved values survive a recalculation.</summary>
        Public Shared Sub UpdateOverTime(ByVal AttendanceLogIds As ArrayList, ByVal OverTime As String, ByVal IsPreserved As Boolean, ByRef ErrObj As ErrorObj)
            Try
                Dim Minutes As Integer = CInt(Val(OverTime))
                For Each Id As Object In AttendanceLogIds
                    DatabaseConnection.ExecuteNonQuery("UPDATE AttendanceLogs SET OverTime=@p0, OverTimeE=@p0, IsOTPreserved=@p1 WHERE AttendanceLogId=@p2", Minutes, IsPreserved, CInt(Id))
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Drops the hand-set overtime of the rows: the next calculation computes it again.</summary>
        Public Shared Sub DeletePreservedOverTime(ByVal AttendanceLogIds As ArrayList, ByRef ErrObj As ErrorObj)
            Try
                For Each Id As Object In AttendanceLogIds
                    DatabaseConnection.ExecuteNonQuery("UPDATE AttendanceLogs SET OverTimeE=-1, IsOTPreserved=0 WHERE AttendanceLogId=@p0", CInt(Id))
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateAttRemarks(ByVal AttendanceLogIds As ArrayList, ByVal Remarks As String, ByRef ErrObj As ErrorObj)
            Try
                For Each Id As Object In AttendanceLogIds
                    DatabaseConnection.ExecuteNonQuery("UPDATE AttendanceLogs SET Remarks=@p0 WHERE AttendanceLogId=@p1", Remarks, CInt(Id))
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The attendance of the dates for a payroll export, as one table.</summary>
        Public Shared Sub LoadPayrollExportData(ByVal FromDate As Date, ByVal ToDate As Date, ByRef Data As DataSet, ByRef ErrObj As ErrorObj)
            Dim View As DataView = Nothing
            GetEmployeeAttendenceDetails(FromDate, ToDate, View, "", "", True, ErrObj)
            If ErrObj.Message <> "" Then Exit Sub
            If Data Is Nothing Then Data = New DataSet
            Data.Tables.Add(View.ToTable("AttendanceLogs"))
        End Sub

    End Class
End Namespace
