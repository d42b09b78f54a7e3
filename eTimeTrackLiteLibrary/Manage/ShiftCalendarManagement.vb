Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>Shift calendars: rows of Shifts with ShiftType 'ShiftCalendar' (so employees and
    ''' departments take either by id) and, in ShiftCalendarShifts, the shift of each of their dates.</summary>
    Public Class ShiftCalendarManagement

        Public Shared Sub AddShiftCalendar(ByRef Calendar As ShiftCalendar, ByRef ErrObj As ErrorObj)
            Try
                ' CheckName gets id 0 when adding and the calendar's own id when updating. When it
                ' returns False, nothing is written and ErrObj carries whatever it set.
                If Not ShiftManagement.CheckName(Calendar.ShiftCalendarShortName, 0, ErrObj) Then Exit Sub
                ' The id of the new Shifts row becomes the calendar id, which is why calendars and
                ' shifts share one id range.
                Calendar.ShiftCalendarId = DatabaseConnection.Insert("INSERT INTO Shifts (ShiftFullName, ShiftShortName, ShiftType) VALUES (@p0,@p1,'ShiftCalendar')", Calendar.ShiftCalendarFullName, Calendar.ShiftCalendarShortName)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateShiftCalendar(ByRef Calendar As ShiftCalendar, ByRef ErrObj As ErrorObj)
            Try
                ' Passing the calendar's own id lets it keep its current short name.
                If Not ShiftManagement.CheckName(Calendar.ShiftCalendarShortName, Calendar.ShiftCalendarId, ErrObj) Then Exit Sub
                ' Only the two names change, and the row's ShiftType is left as it is.
                DatabaseConnection.ExecuteNonQuery("UPDATE Shifts SET ShiftFullName=@p0, ShiftShortName=@p1 WHERE ShiftId=@p2", Calendar.ShiftCalendarFullName, Calendar.ShiftCalendarShortName, Calendar.ShiftCalendarId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeleteShiftCalendarbyId(ByVal ShiftCalendarId As Integer, ByRef ErrObj As ErrorObj)
            Try
                ' The one @p0 value serves both counts, and their sum counts every employee or
                ' department assignment. Any assignment at all blocks the delete.
                If CInt(DatabaseConnection.ExecuteScalar("SELECT (SELECT COUNT(*) FROM EmployeeShifts WHERE ShiftId=@p0)+(SELECT COUNT(*) FROM CompanyDepartmentShifts WHERE ShiftId=@p0)", ShiftCalendarId)) > 0 Then
                    ErrObj.Message = "The shift calendar is assigned and cannot be deleted."
                    Exit Sub
                End If
                ' The calendar's dates go first, so none are left for a removed calendar.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM ShiftCalendarShifts WHERE ShiftCalendarId=@p0", ShiftCalendarId)
                ' The ShiftType condition means an ordinary shift's id deletes no Shifts row.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM Shifts WHERE ShiftId=@p0 AND ShiftType='ShiftCalendar'", ShiftCalendarId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetShiftCalendarDetails(ByRef CalendarView As DataView, ByRef ErrObj As ErrorObj)
            Try
                ' The id and the short name are each returned under two column names, so a
                ' consumer that reads either name finds the value.
                CalendarView = New DataView(DatabaseConnection.GetDataTable("SELECT ShiftId, ShiftId AS ShiftCalendarId, ShiftFullName AS ShiftFName, ShiftShortName AS ShiftSName, ShiftShortName AS ShiftCalendarShortName FROM Shifts WHERE ShiftType='ShiftCalendar' ORDER BY ShiftId"))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetShiftCalendarDetailsById(ByRef Calendar As ShiftCalendar, ByRef ErrObj As ErrorObj)
            Try
                ' The ShiftType condition makes the id of an ordinary shift report "not found".
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM Shifts WHERE ShiftId=@p0 AND ShiftType='ShiftCalendar'", Calendar.ShiftCalendarId)
                If Table.Rows.Count = 0 Then
                    ErrObj.Message = "Shift calendar not found."
                    Exit Sub
                End If
                Calendar.ShiftCalendarFullName = CStr(Table.Rows(0)("ShiftFullName"))
                Calendar.ShiftCalendarShortName = CStr(Table.Rows(0)("ShiftShortName"))
                ' ShiftType is set by hand, because the names are the only columns copied from the
                ' row.
                Calendar.ShiftType = "ShiftCalendar"
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Gives the calendar's dates in Shiftdatelist ("yyyy-MM-dd" separated by commas) the shift ShiftId.</summary>
        Public Shared Sub AddShiftCalendarShifts(ByRef Calendar As ShiftCalendar, ByRef ErrObj As ErrorObj)
            Try
                ' Commas and semicolons both separate dates, and empty pieces are dropped, so a
                ' trailing comma does no harm.
                For Each Text As String In Calendar.Shiftdatelist.Split(New Char() {","c, ";"c}, StringSplitOptions.RemoveEmptyEntries)
                    ' CDate parses with the current culture, and .Date drops any time so the
                    ' delete matches stored days. Text that cannot be parsed throws, and the dates
                    ' handled before it stay saved.
                    Dim Day As Date = CDate(Text.Trim()).Date
                    ' Each date's old entry is removed first, so assigning a date again replaces
                    ' its shift instead of adding a second row.
                    DatabaseConnection.ExecuteNonQuery("DELETE FROM ShiftCalendarShifts WHERE ShiftCalendarId=@p0 AND ShiftDate=@p1", Calendar.ShiftCalendarId, Day)
                    ' A ShiftId of 0 only clears the listed dates. For example, two dates with
                    ' ShiftId 5 give two rows, and the same list with ShiftId 0 removes both.
                    If Calendar.ShiftId <> 0 Then DatabaseConnection.ExecuteNonQuery("INSERT INTO ShiftCalendarShifts (ShiftCalendarId, ShiftDate, ShiftId) VALUES (@p0,@p1,@p2)", Calendar.ShiftCalendarId, Day, Calendar.ShiftId)
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
