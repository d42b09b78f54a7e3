Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>Visitors, their fingerprint templates and their visits (VisitorLogs), with the
    ''' lists the visitor screens offer.</summary>
    Public Class VisitorManagement

        ''' <summary>The visits with their visitor's details and their host employee's record
        ''' (CompanyId, DepartmentId ...); the host's company and department names as stored.</summary>
        Private Const VisitorLogsSql As String = "SELECT vl.*, vl.EmployeeCompany AS CompanySName, vl.EmployeeDepartment AS DepartmentSName, " &
            "v.VisitorCompany, v.VisitorAddress, v.VisitorMobileNo, v.VisitorType, v.VisitorLocation, v.VisitorDesignation, v.VisitorPhoneNo, v.VisitorEmail, e.* " &
            "FROM VisitorLogs vl LEFT JOIN Visitors v ON v.VisitorId = vl.VisitorId LEFT JOIN Employees e ON e.EmployeeId = vl.EmployeeId"

        ''' <summary>
        ''' Passes only when ErrObj.Message is empty afterwards, so a message left by an earlier
        ''' call makes a valid visitor fail too. VB treats Nothing as equal to "", so an unset
        ''' message counts as empty.
        ''' </summary>
        Private Shared Function CheckVisitor(ByVal Visitor As Visitors, ByRef ErrObj As ErrorObj) As Boolean
            If Trim(Visitor.VisitorName) = "" Then ErrObj.Message = "Please enter the Visitor Name."
            Return ErrObj.Message = ""
        End Function

        Public Shared Sub AddVisitors(ByRef Visitor As Visitors, ByRef ErrObj As ErrorObj)
            Try
                ' The insert runs only when CheckVisitor passes, and the name rule is the only
                ' validation.
                If CheckVisitor(Visitor, ErrObj) Then DatabaseConnection.InsertEntity("Visitors", Visitor, "VisitorId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Updates the visitor's details; its templates are kept (SaveVisitorsFPtemplate writes them).</summary>
        Public Shared Sub UpdateVisitors(ByRef Visitor As Visitors, ByRef ErrObj As ErrorObj)
            Try
                If Not CheckVisitor(Visitor, ErrObj) Then Exit Sub
                ' Parameters bind by position: @p0 to @p12 follow the argument order, with
                ' VisitorId last for the WHERE. Adding a column means renumbering the SQL and the
                ' argument list together.
                DatabaseConnection.ExecuteNonQuery("UPDATE Visitors SET VisitorName=@p0, VisitorCompany=@p1, VisitorAddress=@p2, VisitorPhoneNo=@p3, VisitorMobileNo=@p4, VisitorEmail=@p5, VisitorRemarks=@p6, VisitorLocation=@p7, VisitorType=@p8, VisitorDesignation=@p9, IsRegularVisitor=@p10, IsVIPVisitor=@p11 WHERE VisitorId=@p12",
                    Visitor.VisitorName, Visitor.VisitorCompany, Visitor.VisitorAddress, Visitor.VisitorPhoneNo, Visitor.VisitorMobileNo, Visitor.VisitorEmail, Visitor.VisitorRemarks, Visitor.VisitorLocation, Visitor.VisitorType, Visitor.VisitorDesignation, Visitor.IsRegularVisitor, Visitor.IsVIPVisitor, Visitor.VisitorId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeleteVisitors(ByVal VisitorId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' Only the visitor row is removed. Its VisitorLogs rows stay and, through this
                ' class's LEFT JOINs, come back with null visitor columns.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM Visitors WHERE VisitorId=@p0", VisitorId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetVisitorsDetailsById(ByRef Visitor As Visitors, ByRef ErrObj As ErrorObj)
            Try
                ' Reads the plain Visitors row, with no joins, and VisitorId must be set on entry.
                ' When no row matches, the object is left as passed.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM Visitors WHERE VisitorId=@p0", Visitor.VisitorId)
                If Table.Rows.Count = 0 Then
                    ErrObj.Message = "Visitor not found."
                Else
                    DatabaseConnection.FillEntity(Visitor, Table.Rows(0))
                End If
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetVisitorsDetailWithFilterExperession(ByRef View As DataView, ByVal FilterExpression As String, ByRef ErrObj As ErrorObj)
            Try
                ' Unlike the vehicle loaders, this method uses the filter as given, so its column
                ' names must match the Visitors columns without table prefixes.
                View = New DataView(DatabaseConnection.FilterTable(DatabaseConnection.GetDataTable("SELECT * FROM Visitors ORDER BY VisitorName"), FilterExpression))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The visitors matching the filter, as Visitors objects.</summary>
        Public Shared Sub GetarrVisitorIdWithFilterExperession(ByRef VisitorList As ArrayList, ByVal FilterExpression As String, ByRef ErrObj As ErrorObj)
            Try
                ' Same rows and order as GetVisitorsDetailWithFilterExperession, each copied into
                ' a new Visitors object and appended to the caller's list.
                For Each Row As DataRow In DatabaseConnection.FilterTable(DatabaseConnection.GetDataTable("SELECT * FROM Visitors ORDER BY VisitorName"), FilterExpression).Rows
                    Dim Visitor As New Visitors
                    DatabaseConnection.FillEntity(Visitor, Row)
                    VisitorList.Add(Visitor)
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Adds the distinct non-empty values of a query's first column to a list.</summary>
        Private Shared Function AddDistinct(ByVal List As ArrayList, ByVal Sql As String, ByRef ErrObj As ErrorObj) As Integer
            ' The returned count covers the whole list, old items included, not just the items
            ' added. For example, a list holding "Guest" and "VIP", with a query giving "Guest",
            ' "" and "Staff", ends with three items and returns 3. On failure the count is still
            ' returned, with the message set.
            Try
                For Each Row As DataRow In DatabaseConnection.GetDataTable(Sql).Rows
                    If Not IsDBNull(Row(0)) AndAlso CStr(Row(0)) <> "" AndAlso Not List.Contains(CStr(Row(0))) Then List.Add(CStr(Row(0)))
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
            Return List.Count
        End Function

        Public Shared Function GetDistinctVisitorType(ByRef List As ArrayList, ByRef ErrObj As ErrorObj) As Integer
            ' The sorted values follow any items the list already held.
            Return AddDistinct(List, "SELECT DISTINCT VisitorType FROM Visitors ORDER BY VisitorType", ErrObj)
        End Function

        Public Shared Function GetDistinctLocation(ByRef List As ArrayList, ByRef ErrObj As ErrorObj) As Integer
            Return AddDistinct(List, "SELECT DISTINCT VisitorLocation FROM Visitors ORDER BY VisitorLocation", ErrObj)
        End Function

        Public Shared Function GetDistinctVisitorCompany(ByRef List As ArrayList, ByRef ErrObj As ErrorObj) As Integer
            Return AddDistinct(List, "SELECT DISTINCT VisitorCompany FROM Visitors ORDER BY VisitorCompany", ErrObj)
        End Function

        Public Shared Function GetDistinctPurpose(ByRef List As ArrayList, ByRef ErrObj As ErrorObj) As Integer
            ' Purpose and gate values come from the visits, not the visitors, so only values
            ' recorded on some visit appear.
            Return AddDistinct(List, "SELECT DISTINCT Purpose FROM VisitorLogs ORDER BY Purpose", ErrObj)
        End Function

        Public Shared Function GetDistinctGateNo(ByRef List As ArrayList, ByRef ErrObj As ErrorObj) As Integer
            Return AddDistinct(List, "SELECT DISTINCT GateNo FROM VisitorLogs ORDER BY GateNo", ErrObj)
        End Function

        Public Shared Function GetDistinctVehicleType(ByRef List As ArrayList, ByRef ErrObj As ErrorObj) As Integer
            ' UNION merges the fixed types with those entered on visits and drops exact
            ' duplicates. AddDistinct then leaves out null or empty values. This query has no
            ' ORDER BY, unlike the other lists.
            Return AddDistinct(List, "SELECT VehicleType FROM VehicleTypes UNION SELECT VehicleType FROM VisitorLogs", ErrObj)
        End Function

        Public Shared Sub SaveVisitorsFPtemplate(ByVal VisitorId As Integer, ByVal FpTemplate1 As String, ByVal FpTemplate2 As String, ByRef ErrObj As ErrorObj)
            Try
                ' A Nothing template is stored as "". Passing Nothing for both templates therefore
                ' removes the visitor from GetFingerprint's results.
                DatabaseConnection.ExecuteNonQuery("UPDATE Visitors SET FpTemplate1=@p0, FpTemplate2=@p1 WHERE VisitorId=@p2", If(FpTemplate1, ""), If(FpTemplate2, ""), VisitorId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The visitors that have a fingerprint template, for identification.</summary>
        Public Shared Sub GetFingerprint(ByRef VisitorList As ArrayList, ByRef ErrObj As ErrorObj)
            Try
                ' A NULL template fails the <>'' test in SQL. So only visitors with at least one
                ' non-empty template are loaded.
                For Each Row As DataRow In DatabaseConnection.GetDataTable("SELECT * FROM Visitors WHERE FpTemplate1<>'' OR FpTemplate2<>''").Rows
                    Dim Visitor As New Visitors
                    DatabaseConnection.FillEntity(Visitor, Row)
                    VisitorList.Add(Visitor)
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub AddVisitorLogs(ByRef VisitorLog As VisitorLogs, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.InsertEntity("VisitorLogs", VisitorLog, "VisitorLogId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateVisitorLogs(ByRef VisitorLog As VisitorLogs, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.UpdateEntity("VisitorLogs", VisitorLog, "VisitorLogId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Function DeleteVisitorLogs(ByVal VisitorLogId As Integer, ByRef ErrObj As ErrorObj) As Integer
            Try
                ' The result is whatever ExecuteNonQuery returns. If it throws, the function ends
                ' without a Return and gives 0, the default value of Integer.
                Return DatabaseConnection.ExecuteNonQuery("DELETE FROM VisitorLogs WHERE VisitorLogId=@p0", VisitorLogId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Function

        ''' <summary>Loads a visit with its visitor's name, company, address and mobile.</summary>
        Public Shared Sub GetVistorLogsDetailsById(ByRef VisitorLog As VisitorLogs, ByRef ErrObj As ErrorObj)
            Try
                ' Uses a lighter join than VisitorLogsSql, with no employee columns and no
                ' CompanySName or DepartmentSName aliases. Only the log and three visitor fields
                ' reach FillEntity.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT vl.*, v.VisitorCompany, v.VisitorAddress, v.VisitorMobileNo FROM VisitorLogs vl LEFT JOIN Visitors v ON v.VisitorId = vl.VisitorId WHERE vl.VisitorLogId=@p0", VisitorLog.VisitorLogId)
                If Table.Rows.Count = 0 Then
                    ErrObj.Message = "Visitor log not found."
                Else
                    DatabaseConnection.FillEntity(VisitorLog, Table.Rows(0))
                End If
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The visits of the user's companies (a visit with no host employee counts for all).</summary>
        Private Shared Function LoadVisitorLogs(ByVal CompanyIdList As String, ByVal FilterExpression As String) As DataTable
            ' CompanyId comes from the joined Employees row. A visit whose EmployeeId matches no
            ' employee therefore has a null CompanyId and passes the company test.
            Dim Table As DataTable = DatabaseConnection.GetDataTable(VisitorLogsSql & " ORDER BY vl.VisitorInTime")
            ' CompanyIdList is a comma-separated id list placed inside IN, so "2,5" gives
            ' "CompanyId IS NULL OR CompanyId IN (2,5)". An empty list, or a result without a
            ' CompanyId column, skips this step and keeps every visit. The caller's filter is then
            ' applied to what is left, without PlainFilter.
            If CompanyIdList <> "" AndAlso Table.Columns.Contains("CompanyId") Then Table = DatabaseConnection.FilterTable(Table, "CompanyId IS NULL OR CompanyId IN (" & CompanyIdList & ")")
            Return DatabaseConnection.FilterTable(Table, FilterExpression)
        End Function

        Public Shared Function GetVisitorLogsWithFilterExperession(ByRef View As DataView, ByVal FilterExpression As String, ByRef ErrObj As ErrorObj) As Integer
            Try
                ' An empty company list means no company restriction.
                View = New DataView(LoadVisitorLogs("", FilterExpression))
                ' Returns the number of rows in the view. If loading fails, the function returns
                ' 0.
                Return View.Count
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Function

        ''' <summary>The visits of the reports, in the data set's first table.</summary>
        Public Shared Sub GetVisitorDetailsInDataSetWithFilterExperession(ByRef Result As DataSet, ByVal CompanyIdList As String, ByVal FilterExpression As String, ByRef ErrObj As ErrorObj)
            Try
                ' Result must already exist. The table is added after any tables it already holds,
                ' so it is the first table only when the set was empty.
                Result.Tables.Add(LoadVisitorLogs(CompanyIdList, FilterExpression))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The visitor of the latest visit that was given the access card.</summary>
        Public Shared Sub GetVisitorIdByAccessCaerdId(ByRef VisitorId As Integer, ByVal AccessCardId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' The highest VisitorLogId counts as the latest visit. When no visit has the card,
                ' the Nothing from ExecuteScalar falls back to 0, so 0 means no visitor.
                VisitorId = CInt(If(DatabaseConnection.ExecuteScalar("SELECT VisitorId FROM VisitorLogs WHERE AccessCardId=@p0 ORDER BY VisitorLogId DESC LIMIT 1", AccessCardId), 0))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The employees a visitor may meet, with their company, department, extension and workplace.</summary>
        Public Shared Sub GetToMeetEmployees(ByRef View As DataView, ByVal CompanyIdList As String, ByVal FilterExpression As String, ByRef ErrObj As ErrorObj, Optional ByVal AscDesc As String = " asc")
            Try
                ' Only employees with RecordStatus 1 are offered. The LEFT JOINs keep employees
                ' with no company or department, whose names come back null.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT e.*, e.EmployeeExtensionNo AS ExtensionNo, e.EmployeeWorkPlace AS WorkPlace, c.CompanySName, d.DepartmentSName FROM Employees e " &
                    "LEFT JOIN Companies c ON c.CompanyId = e.CompanyId LEFT JOIN Departments d ON d.DepartmentId = e.DepartmentId WHERE e.RecordStatus = 1")
                ' Here an employee without a company is dropped by the IN test, unlike
                ' LoadVisitorLogs, which keeps visits with no CompanyId.
                If CompanyIdList <> "" Then Table = DatabaseConnection.FilterTable(Table, "CompanyId IN (" & CompanyIdList & ")")
                ' The sort is "EmployeeName" plus AscDesc, so the leading space in " asc" or "
                ' desc" is required.
                View = New DataView(DatabaseConnection.FilterTable(Table, FilterExpression, "EmployeeName" & AscDesc))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
