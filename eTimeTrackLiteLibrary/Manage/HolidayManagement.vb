Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>Public holidays of a company (CompanyId 0: of every company).</summary>
    Public Class HolidayManagement

        Public Shared Sub AddHoliday(ByRef Holiday As Holiday, ByRef ErrObj As ErrorObj)
            Try
                ' CheckDate cuts HolidayDate to midnight and refuses a second holiday on that day
                ' for the same CompanyId. The row is inserted only when the check passes.
                If CheckDate(Holiday, ErrObj) Then DatabaseConnection.InsertEntity("Holidays", Holiday, "HolidayId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateHoliday(ByRef Holiday As Holiday, ByRef ErrObj As ErrorObj)
            Try
                If CheckDate(Holiday, ErrObj) Then DatabaseConnection.UpdateEntity("Holidays", Holiday, "HolidayId")
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>
        ''' HolidayDate is truncated on the caller's object, so after an add or update the holiday
        ''' keeps its date without a time part.
        ''' </summary>
        Private Shared Function CheckDate(ByRef Holiday As Holiday, ByRef ErrObj As ErrorObj) As Boolean
            Holiday.HolidayDate = Holiday.HolidayDate.Date
            ' HolidayId<>@p2 lets an update keep its own date. CompanyId is matched exactly, so a
            ' company-wide holiday (CompanyId 0) and a holiday for a single company can fall on
            ' the same day.
            If CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Holidays WHERE HolidayDate=@p0 AND CompanyId=@p1 AND HolidayId<>@p2", Holiday.HolidayDate, Holiday.CompanyId, Holiday.HolidayId)) > 0 Then ErrObj.Message = "A holiday already exists on " & Holiday.HolidayDate.ToString("yyyy-MM-dd") & "."
            ' The result is read from ErrObj.Message. A message that was already set when the
            ' check was called also blocks the save.
            Return ErrObj.Message = ""
        End Function

        Public Shared Sub DeleteHoliday(ByVal HolidayId As Integer, ByRef ErrObj As ErrorObj)
            Try
                DatabaseConnection.ExecuteNonQuery("DELETE FROM Holidays WHERE HolidayId=@p0", HolidayId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetHolidayDetailsById(ByRef Holiday As Holiday, ByRef ErrObj As ErrorObj)
            Try
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM Holidays WHERE HolidayId=@p0", Holiday.HolidayId)
                If Table.Rows.Count = 0 Then ErrObj.Message = "Holiday not found." Else DatabaseConnection.FillEntity(Holiday, Table.Rows(0))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetHolidayDetailsWithFilterExperession(ByRef HolidayView As DataView, ByVal AccessInvisible As Boolean, ByVal CompanyIdList As String, ByVal FilterExpression As String, ByRef ErrObj As ErrorObj)
            Try
                ' COALESCE shows 'All' for holidays that have no matching company row, such as
                ' CompanyId 0.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT h.*, COALESCE(c.CompanySName, 'All') AS CompanySName, c.IsVisible AS CompanyIsVisible FROM Holidays h LEFT JOIN Companies c ON c.CompanyId=h.CompanyId ORDER BY h.HolidayDate")
                ' Appending ",0" keeps company-wide holidays in every company-limited view. A list
                ' "2,5" is scoped as "2,5,0", and an empty list is passed on unchanged.
                HolidayView = New DataView(AttendenceManagement.Scope(Table, If(CompanyIdList = "", "", CompanyIdList & ",0"), AccessInvisible, FilterExpression))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
