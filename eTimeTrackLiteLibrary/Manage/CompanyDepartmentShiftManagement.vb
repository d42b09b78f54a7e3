Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>The shift (or shift calendar) of a company's department for a period: the shift of its
    ''' employees who have none of their own.</summary>
    Public Class CompanyDepartmentShiftManagement

        Public Shared Sub AddCompanyDepartmentShift(ByRef DepartmentShift As CompanyDepartmentShift, ByRef ErrObj As ErrorObj)
            Try
                ' The insert runs only when CheckOverlap returns True. Both dates are cut to their
                ' .Date part so periods compare by whole days, and LastModifiedDate takes the
                ' current time.
                If CheckOverlap(DepartmentShift, ErrObj) Then DatabaseConnection.Insert("INSERT INTO CompanyDepartmentShifts (CompanyId, DepartmentId, ShiftId, ShiftType, FromDate, ToDate, LastModifiedDate) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6)", DepartmentShift.CompanyId, DepartmentShift.DepartmentId, DepartmentShift.ShiftId, DepartmentShift.ShiftType, DepartmentShift.FromDate.Date, DepartmentShift.ToDate.Date, Now)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateCompanyDepartmentShift(ByRef DepartmentShift As CompanyDepartmentShift, ByRef ErrObj As ErrorObj)
            Try
                ' This uses the same overlap gate as the add. The row is found by
                ' CompanyDepartmentShiftId, and every column, including the period, is rewritten.
                If CheckOverlap(DepartmentShift, ErrObj) Then DatabaseConnection.ExecuteNonQuery("UPDATE CompanyDepartmentShifts SET CompanyId=@p0, DepartmentId=@p1, ShiftId=@p2, ShiftType=@p3, FromDate=@p4, ToDate=@p5, LastModifiedDate=@p6 WHERE CompanyDepartmentShiftId=@p7", DepartmentShift.CompanyId, DepartmentShift.DepartmentId, DepartmentShift.ShiftId, DepartmentShift.ShiftType, DepartmentShift.FromDate.Date, DepartmentShift.ToDate.Date, Now, DepartmentShift.CompanyDepartmentShiftId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>One department has one shift on a day.</summary>
        Private Shared Function CheckOverlap(ByVal DepartmentShift As CompanyDepartmentShift, ByRef ErrObj As ErrorObj) As Boolean
            ' Two periods overlap when each starts no later than the other ends, with both ends
            ' inclusive. Example: an existing row for days 1 to 10 and a new period for days 10 to
            ' 20 give 1<=20 and 10>=10, so the new period is refused. Excluding the row's own id
            ' lets an update keep or move its own period.
            If CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM CompanyDepartmentShifts WHERE CompanyId=@p0 AND DepartmentId=@p1 AND FromDate<=@p3 AND ToDate>=@p2 AND CompanyDepartmentShiftId<>@p4", DepartmentShift.CompanyId, DepartmentShift.DepartmentId, DepartmentShift.FromDate.Date, DepartmentShift.ToDate.Date, DepartmentShift.CompanyDepartmentShiftId)) > 0 Then
                ErrObj.Message = "A shift is already assigned to this department in the period."
            End If
            ' True means clear to write. The message is not reset here, so the caller's ErrObj has
            ' to arrive empty or the write is skipped.
            Return ErrObj.Message = ""
        End Function

        Public Shared Sub DeleteCompanyDepartmentShift(ByVal IdList As ArrayList, ByRef ErrObj As ErrorObj)
            Try
                ' Each id is deleted in its own statement. If one fails, the loop stops at the
                ' Catch, and rows deleted before it stay deleted.
                For Each Id As Object In IdList
                    DatabaseConnection.ExecuteNonQuery("DELETE FROM CompanyDepartmentShifts WHERE CompanyDepartmentShiftId=@p0", CInt(Id))
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetCompanyDepartmentShiftDetailsById(ByRef DepartmentShift As CompanyDepartmentShift, ByRef ErrObj As ErrorObj)
            Try
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM CompanyDepartmentShifts WHERE CompanyDepartmentShiftId=@p0", DepartmentShift.CompanyDepartmentShiftId)
                ' The id on entry selects the row, and FillEntity fills the same object on a
                ' match.
                If Table.Rows.Count = 0 Then ErrObj.Message = "Department shift not found." Else DatabaseConnection.FillEntity(DepartmentShift, Table.Rows(0))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The department shifts with company, department and shift names.</summary>
        Public Shared Sub GetDepartmentDetailsWithFilterExperession(ByRef DepartmentShiftView As DataView, ByVal CompanyIdList As String, ByVal FilterExpression As String, ByRef ErrObj As ErrorObj)
            Try
                ' The LEFT JOINs keep rows whose company, department or shift is missing, with
                ' DBNull names. ShiftShortName is renamed ShiftSName for the grid.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT s.*, c.CompanySName, d.DepartmentSName, sh.ShiftShortName AS ShiftSName FROM CompanyDepartmentShifts s LEFT JOIN Companies c ON c.CompanyId=s.CompanyId LEFT JOIN Departments d ON d.DepartmentId=s.DepartmentId LEFT JOIN Shifts sh ON sh.ShiftId=s.ShiftId ORDER BY s.FromDate")
                ' Before the view is built, AttendenceManagement.Scope narrows the joined table
                ' using the caller's company list and filter expression.
                DepartmentShiftView = New DataView(AttendenceManagement.Scope(Table, CompanyIdList, True, FilterExpression))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
