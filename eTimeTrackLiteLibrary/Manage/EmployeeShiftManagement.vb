Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>Shifts of employees: ranges of days (EmployeeShifts, a shift or a shift calendar) and
    ''' single days of the shift schedule (EmployeeShiftSchedule), which come first.</summary>
    Public Class EmployeeShiftManagement

        ''' <summary>Gives each employee of EmployeeList the shift from FromDate to ToDate; the days of
        ''' earlier ranges that the new one covers are cut out of them.</summary>
        Public Shared Sub AddEmployeeShift(ByRef EmployeeShift As EmployeeShift, ByRef ErrObj As ErrorObj)
            Try
                ' Each id is converted with CInt, so a non-numeric entry raises an exception and
                ' stops the loop; rows written for earlier employees are not undone here.
                For Each EmployeeId As Object In EmployeeShift.EmployeeList
                    ' Clearing the overlap first keeps the employee's ranges from sharing days
                    ' once the new range is inserted.
                    CutRange(CInt(EmployeeId), EmployeeShift.FromDate.Date, EmployeeShift.ToDate.Date)
                    ' An empty ShiftType is stored as "Shift". EmployeeShiftId receives the value
                    ' Insert returns, so after the loop it holds the one for the last employee.
                    EmployeeShift.EmployeeShiftId = DatabaseConnection.Insert("INSERT INTO EmployeeShifts (EmployeeId, ShiftId, ShiftType, FromDate, ToDate, LastModifiedBy, LastModifiedDate) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6)", CInt(EmployeeId), EmployeeShift.ShiftId, If(EmployeeShift.ShiftType = "", "Shift", EmployeeShift.ShiftType), EmployeeShift.FromDate.Date, EmployeeShift.ToDate.Date, EmployeeShift.LastModifiedBy, Now)
                Next
            Catch ex As Exception
                ' Failures are reported only through ErrObj.Message, so callers must check it
                ' rather than catch an exception.
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Removes the days FromDate..ToDate from the employee's shift ranges (splitting a range around them).</summary>
        Private Shared Sub CutRange(ByVal EmployeeId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, Optional ByVal ExceptId As Integer = 0)
            ' Selects every range of the employee that overlaps FromDate..ToDate (the range starts
            ' on or before ToDate and ends on or after FromDate), leaving out the row whose id is
            ' ExceptId. Each such row is deleted and up to two leftover pieces are inserted back
            ' under new ids, keeping its shift, type and LastModifiedBy. For example, a range 1–31
            ' cut by 10–15 becomes 1–9 and 16–31, while a range 12–14 inside the cut is simply
            ' removed.
            For Each Row As DataRow In DatabaseConnection.GetDataTable("SELECT * FROM EmployeeShifts WHERE EmployeeId=@p0 AND FromDate<=@p2 AND ToDate>=@p1 AND EmployeeShiftId<>@p3", EmployeeId, FromDate, ToDate, ExceptId).Rows
                Dim RowFrom As Date = CDate(Row("FromDate")), RowTo As Date = CDate(Row("ToDate"))
                DatabaseConnection.ExecuteNonQuery("DELETE FROM EmployeeShifts WHERE EmployeeShiftId=@p0", Row("EmployeeShiftId"))
                ' Left piece, only when the old range started before the cut: it ends on the day
                ' before FromDate.
                If RowFrom < FromDate Then DatabaseConnection.ExecuteNonQuery("INSERT INTO EmployeeShifts (EmployeeId, ShiftId, ShiftType, FromDate, ToDate, LastModifiedBy, LastModifiedDate) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6)", EmployeeId, Row("ShiftId"), Row("ShiftType"), RowFrom, FromDate.AddDays(-1), Row("LastModifiedBy"), Now)
                ' Right piece, only when the old range ended after the cut: it starts on the day
                ' after ToDate.
                If RowTo > ToDate Then DatabaseConnection.ExecuteNonQuery("INSERT INTO EmployeeShifts (EmployeeId, ShiftId, ShiftType, FromDate, ToDate, LastModifiedBy, LastModifiedDate) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6)", EmployeeId, Row("ShiftId"), Row("ShiftType"), ToDate.AddDays(1), RowTo, Row("LastModifiedBy"), Now)
            Next
        End Sub

        Public Shared Sub UpdateEmployeeShiftById(ByRef EmployeeShift As EmployeeShift, ByRef ErrObj As ErrorObj)
            Try
                ' Looks up the owner of the range so the cut applies to that employee; the
                ' employee itself is never changed by the update below.
                Dim EmployeeId As Object = DatabaseConnection.ExecuteScalar("SELECT EmployeeId FROM EmployeeShifts WHERE EmployeeShiftId=@p0", EmployeeShift.EmployeeShiftId)
                If EmployeeId Is Nothing Then
                    ErrObj.Message = "Employee shift not found."
                    Exit Sub
                End If
                ' Passing the row's own id as ExceptId keeps CutRange from deleting or splitting
                ' the range that is about to be rewritten.
                CutRange(CInt(EmployeeId), EmployeeShift.FromDate.Date, EmployeeShift.ToDate.Date, EmployeeShift.EmployeeShiftId)
                ' Overwrites shift, type and dates of the existing row; as on insert, an empty
                ' ShiftType becomes "Shift".
                DatabaseConnection.ExecuteNonQuery("UPDATE EmployeeShifts SET ShiftId=@p0, ShiftType=@p1, FromDate=@p2, ToDate=@p3, LastModifiedBy=@p4, LastModifiedDate=@p5 WHERE EmployeeShiftId=@p6", EmployeeShift.ShiftId, If(EmployeeShift.ShiftType = "", "Shift", EmployeeShift.ShiftType), EmployeeShift.FromDate.Date, EmployeeShift.ToDate.Date, EmployeeShift.LastModifiedBy, Now, EmployeeShift.EmployeeShiftId)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetEmployeeShiftDetailsById(ByRef EmployeeShift As EmployeeShift, ByRef ErrObj As ErrorObj)
            Try
                ' The LEFT JOIN still returns the range when its employee row is missing, with
                ' EmployeeName left null.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT s.*, e.EmployeeName FROM EmployeeShifts s LEFT JOIN Employees e ON e.EmployeeId=s.EmployeeId WHERE s.EmployeeShiftId=@p0", EmployeeShift.EmployeeShiftId)
                ' FillEntity copies the found row onto the passed object; with no row, only the
                ' message is set and the object is left as it was.
                If Table.Rows.Count = 0 Then ErrObj.Message = "Employee shift not found." Else DatabaseConnection.FillEntity(EmployeeShift, Table.Rows(0))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub DeleteEmployeeShiftById(ByVal IdList As ArrayList, ByRef ErrObj As ErrorObj)
            Try
                For Each Id As Object In IdList
                    ' Only EmployeeShifts rows are removed; schedule days in EmployeeShiftSchedule
                    ' are untouched.
                    DatabaseConnection.ExecuteNonQuery("DELETE FROM EmployeeShifts WHERE EmployeeShiftId=@p0", CInt(Id))
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Takes the day out of the employee's shift ranges and schedule.</summary>
        Public Shared Sub DeleteEmployeeShiftByEmployeeIdandDate(ByVal EmployeeId As Integer, ByVal Day As Date, ByRef ErrObj As ErrorObj)
            Try
                ' Cutting a single day splits a covering range, e.g. 1–10 cut on day 5 leaves 1–4
                ' and 6–10.
                CutRange(EmployeeId, Day.Date, Day.Date)
                ' Removes the day's schedule entry too, so neither source gives the employee a
                ' shift that day.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM EmployeeShiftSchedule WHERE EmployeeId=@p0 AND ShiftDate=@p1", EmployeeId, Day.Date)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The shift ranges with the employee columns and the shift's short name.</summary>
        Public Shared Sub GetEmployeeShiftDetailsWithFilterExperession(ByRef EmployeeShiftView As DataView, ByVal CompanyIdList As String, ByVal AccessInvisible As Boolean, ByVal FilterExpression As String, ByRef ErrObj As ErrorObj, Optional ByVal AscDesc As String = "")
            Try
                ' All ranges are read, and the inner join drops any whose employee is not in the
                ' employee view; filtering by company, visibility and expression happens in memory
                ' in Scope.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT v.*, s.*, sh.ShiftShortName AS ShiftSName FROM EmployeeShifts s JOIN (" & AttendenceManagement.EmployeeViewSql & ") v ON v.EmployeeId=s.EmployeeId LEFT JOIN Shifts sh ON sh.ShiftId=s.ShiftId")
                ' Sorted by employee code in the requested direction, then by the range start, so
                ' each employee's ranges appear in date order.
                EmployeeShiftView = New DataView(AttendenceManagement.Scope(Table, CompanyIdList, AccessInvisible, FilterExpression, AttendenceManagement.SortBy("EmployeeCode", AscDesc) & ", FromDate"))
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>One row per employee (EmployeeId, EmployeeCode, EmployeeName) and one column per day of the
        ''' month of FromDate holding the short name of the day's scheduled shift.</summary>
        Public Shared Sub GetEmployeeShiftsSchedule(ByRef Schedule As DataSet, ByVal CompanyIdList As String, ByVal AccessInvisible As Boolean, ByVal FilterExpression As String, ByRef ErrObj As ErrorObj, ByVal FromDate As Date)
            Try
                ' The employees, already narrowed and ordered by code, decide which rows the grid
                ' gets, including employees with nothing scheduled.
                Dim Employees As DataTable = AttendenceManagement.Scope(DatabaseConnection.GetDataTable(AttendenceManagement.EmployeeViewSql), CompanyIdList, AccessInvisible, FilterExpression, "EmployeeCode")
                ' The grid always covers the whole month containing FromDate, whatever day
                ' FromDate falls on.
                Dim First As New Date(FromDate.Year, FromDate.Month, 1)
                Dim Days As Integer = Date.DaysInMonth(First.Year, First.Month)
                Dim Table As New DataTable("EmployeeShiftSchedule")
                Table.Columns.Add("EmployeeId", GetType(Integer))
                Table.Columns.Add("EmployeeCode")
                Table.Columns.Add("EmployeeName")
                For d As Integer = 1 To Days
                    ' Day columns are named "1" to "Days" (e.g. "1".."30" for a 30-day month) and
                    ' are filled below by the day number of ShiftDate.
                    Table.Columns.Add(CStr(d))
                Next
                ' The inner join to Shifts leaves out entries whose shift id has no row in Shifts;
                ' the bounds are the first and last day of the month.
                Dim Shifts As DataTable = DatabaseConnection.GetDataTable("SELECT s.EmployeeId, s.ShiftDate, h.ShiftShortName FROM EmployeeShiftSchedule s JOIN Shifts h ON h.ShiftId=s.ShiftId WHERE s.ShiftDate>=@p0 AND s.ShiftDate<=@p1", First, First.AddDays(Days - 1))
                For Each Employee As DataRow In Employees.Rows
                    Dim Row As DataRow = Table.Rows.Add(Employee("EmployeeId"), Employee("EmployeeCode"), Employee("EmployeeName"))
                    ' Picks this employee's entries from the month's rows in memory; if two
                    ' entries fall on the same day, the one met last fills the cell.
                    For Each Shift As DataRow In Shifts.Select("EmployeeId=" & CInt(Employee("EmployeeId")))
                        Row(CStr(CDate(Shift("ShiftDate")).Day)) = Shift("ShiftShortName")
                    Next
                Next
                Schedule = New DataSet
                Schedule.Tables.Add(Table)
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Schedules the shift on the cells chosen, each "EmployeeId'yyyy-MM-dd".</summary>
        Public Shared Sub AddEmployeeShiftScheduleShifts(ByVal ShiftId As Integer, ByVal Cells As ArrayList, ByRef ErrObj As ErrorObj)
            Try
                ' Clearing the cells first leaves each cell with only the new shift. That call
                ' handles its own errors, so the inserts still run after a failed delete, with
                ' ErrObj already set.
                DeleteEmployeeShiftScheduleShifts(ShiftId, Cells, ErrObj)
                For Each Cell As String In Cells
                    ' A cell reads "EmployeeId'date": the part before the apostrophe is the
                    ' employee id, the part after is parsed by CDate and its time is dropped.
                    Dim Parts() As String = Cell.Split("'"c)
                    DatabaseConnection.ExecuteNonQuery("INSERT INTO EmployeeShiftSchedule (EmployeeId, ShiftDate, ShiftId) VALUES (@p0,@p1,@p2)", CInt(Parts(0)), CDate(Parts(1)).Date, ShiftId)
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Clears the schedule of the cells chosen (any shift).</summary>
        Public Shared Sub DeleteEmployeeShiftScheduleShifts(ByVal ShiftId As Integer, ByVal Cells As ArrayList, ByRef ErrObj As ErrorObj)
            Try
                For Each Cell As String In Cells
                    Dim Parts() As String = Cell.Split("'"c)
                    ' Every entry of the employee on that day is deleted, whatever its shift; the
                    ' ShiftId argument plays no part in the match.
                    DatabaseConnection.ExecuteNonQuery("DELETE FROM EmployeeShiftSchedule WHERE EmployeeId=@p0 AND ShiftDate=@p1", CInt(Parts(0)), CDate(Parts(1)).Date)
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
