Imports eTimeTrackLiteLibrary.Data.Admin
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>Extra-hour (multi) shifts worked by an employee, for himself or on behalf of another,
    ''' and their compensation within the days the master settings allow (ExtraHourShiftExpires, 0: no limit).</summary>
    Public Class ExtraHourShiftManagement

        Public Shared Sub AddExtraHourshiftManagement(ByRef ExtraHourshift As ExtraHourshift, ByVal Settings As MasterSettings, ByRef ErrObj As ErrorObj)
            Try
                ' Nothing is inserted when the expiry check fails; its message is then left in
                ' ErrObj.
                If CheckExpiry(ExtraHourshift, Settings, ErrObj) Then DatabaseConnection.InsertEntity("ExtraHourShifts", ExtraHourshift, "ExtraHourshiftId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateExtraHourShift(ByRef ExtraHourshift As ExtraHourshift, ByVal Settings As MasterSettings, ByRef ErrObj As ErrorObj)
            Try
                ' As with adding, the row is written only when CheckExpiry passes.
                If CheckExpiry(ExtraHourshift, Settings, ErrObj) Then DatabaseConnection.UpdateEntity("ExtraHourShifts", ExtraHourshift, "ExtraHourshiftId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Private Shared Function CheckExpiry(ByVal ExtraHourshift As ExtraHourshift, ByVal Settings As MasterSettings, ByRef ErrObj As ErrorObj) As Boolean
            ' A missing settings object gives 0, and Val turns a non-numeric setting into 0, both
            ' meaning no limit.
            Dim Days As Integer = If(Settings Is Nothing, 0, CInt(Val(Settings.ExtraHourShiftExpires)))
            ' Only compensated entries are checked. With Days = 30, compensation exactly 30 days
            ' after the shift date passes, and 31 days after fails.
            If ExtraHourshift.IsCompensated AndAlso Days > 0 AndAlso ExtraHourshift.CompensatedDate.Date > ExtraHourshift.MultiShiftdate.Date.AddDays(Days) Then
                ErrObj.Message = "The extra hour shift expired " & Days & " days after " & ExtraHourshift.MultiShiftdate.ToString("yyyy-MM-dd") & "."
            End If
            ' The result is read from ErrObj, so a message already set before the call also makes
            ' the check fail.
            Return ErrObj.Message = ""
        End Function

        Public Shared Sub DeleteExtraHourShift(ByVal ExtraHourshiftId As Integer, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.ExecuteNonQuery("DELETE FROM ExtraHourShifts WHERE ExtraHourshiftId=@p0", ExtraHourshiftId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetExtraHouShiftDetailsById(ByRef ExtraHourshift As ExtraHourshift, ByRef ErrObj As ErrorObj)
            Try
                ' Looks up by the id already in the passed object and fills that same object when
                ' a row is found.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM ExtraHourShifts WHERE ExtraHourshiftId=@p0", ExtraHourshift.ExtraHourshiftId)
                If Table.Rows.Count = 0 Then ErrObj.Message = "Extra hour shift not found." Else DatabaseConnection.FillEntity(ExtraHourshift, Table.Rows(0))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetExtraHourShiftDetailsWithFilterExperession(ByRef ExtraHourShiftView As DataView, ByVal CompanyIdList As String, ByVal AccessInvisible As Boolean, ByVal FilterExpression As String, ByRef ErrObj As ErrorObj)
            Try
                ' The inner join keeps only entries whose employee is in the employee view; the
                ' LEFT JOIN leaves the on-behalf code and name null when no other employee is
                ' named.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT v.*, x.*, b.EmployeeCode AS OnBehalfEmployeeCode, b.EmployeeName AS OnBehalfEmployeeName FROM ExtraHourShifts x JOIN (" & AttendenceManagement.EmployeeViewSql & ") v ON v.EmployeeId=x.EmployeeId LEFT JOIN Employees b ON b.EmployeeId=x.OnBehalfEmployeeId ORDER BY x.MultiShiftdate")
                ' Scope then narrows the rows by the company list, visibility and filter
                ' expression.
                ExtraHourShiftView = New DataView(AttendenceManagement.Scope(Table, CompanyIdList, AccessInvisible, FilterExpression))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
