Imports eTimeTrackLiteLibrary.Data.Common

Namespace Manage
    ''' <summary>The data the report filters and the report viewer read: calculated attendance, device
    ''' and canteen logs, leave / outdoor / manual entries, memo lists, custom export fields and the
    ''' custom OT settings. Each query joins the employee's names and applies the caller's DataColumn
    ''' filter expression to the rows it loaded.</summary>
    Partial Public Class ReportManagement

        ' Calculated attendance days with the employee, company, department, category and shift names; the
        ' in and out punches' date and time, and the loss of shift hours: the minutes of the shift not worked
        ' on a day present.
        Private Const AttendanceSql As String = "SELECT a.*, a.ShiftBeginTime AS BeginTime, a.ShiftEndTime AS EndTime, s.Break1BeginTime, s.Break1EndTime, a.LeaveTypeSName AS LeaveType, " &
            "a.InTime AS InDateTime, a.OutTime AS OutDateTime, CASE WHEN a.Present>0 AND a.ShiftDuration>a.Duration+a.OverTime THEN a.ShiftDuration-a.Duration-a.OverTime ELSE 0 END AS LossOfHours, " &
            "IFNULL(CASE WHEN s.Break1<>0 THEN (strftime('%s', s.Break1EndTime) - strftime('%s', s.Break1BeginTime)) / 60 END, 0) AS Break1Duration, " &
            "IFNULL(CASE WHEN s.Break2<>0 THEN (strftime('%s', s.Break2EndTime) - strftime('%s', s.Break2BeginTime)) / 60 END, 0) AS Break2Duration, e.EmployeeCode, e.EmployeeName, e.CompanyId, e.DepartmentId, e.CategoryId, e.Designation, " &
            "e.EmployementType, e.Location, e.Grade, e.Team, e.Gender, e.DOJ, e.ContactNo, e.Email, e.RecordStatus, e.Status AS EmployeeStatus, " &
            "e.DeviceCode AS EmployeeCodeInDevice, c.CompanyFName, c.CompanySName, d.DepartmentFName, d.DepartmentSName, g.CategoryFName, g.CategorySName " &
            "FROM AttendanceLogs a JOIN Employees e ON e.EmployeeId=a.EmployeeId LEFT JOIN Companies c ON c.CompanyId=e.CompanyId " &
            "LEFT JOIN Departments d ON d.DepartmentId=e.DepartmentId LEFT JOIN Categories g ON g.CategoryId=e.CategoryId LEFT JOIN Shifts s ON s.ShiftId=a.ShiftId"

        ' Device punches with the employee (matched on the code the terminal knows) and the device.
        Private Const LogSql As String = "SELECT l.*, e.EmployeeId, e.EmployeeCode, e.EmployeeName, e.CompanyId, e.DepartmentId, e.CategoryId, " &
            "e.Designation, e.EmployementType, e.Location, e.RecordStatus, e.DeviceCode AS EmployeeCodeInDevice, c.CompanyFName, c.CompanySName, " &
            "d.DepartmentFName, d.DepartmentSName, g.CategorySName, v.DeviceFName, v.DeviceSName, v.DeviceType, v.DeviceDirection{0} " &
            "FROM DeviceLogs l JOIN Employees e ON e.DeviceCode=l.UserId LEFT JOIN Devices v ON v.DeviceId=l.DeviceId " &
            "LEFT JOIN Companies c ON c.CompanyId=e.CompanyId LEFT JOIN Departments d ON d.DepartmentId=e.DepartmentId " &
            "LEFT JOIN Categories g ON g.CategoryId=e.CategoryId{1} WHERE l.LogDate>=@p0 AND l.LogDate<@p1 ORDER BY l.LogDate"

        ''' <summary>
        ''' Strips the # marks around date text, trims it, converts it with CDate and keeps only the
        ''' date, so any time in the text is dropped.
        ''' </summary>
        Private Shared Function ToDay(ByVal Value As String) As DateTime
            Return CDate(Value.Replace("#", "").Trim()).Date
        End Function

        ''' <summary>Puts a filtered table into the caller's DataSet as its first table.</summary>
        Private Shared Sub Fill(ByRef Target As DataSet, ByVal Table As DataTable, ByVal TableName As String)
            ' Any table of the same name is removed first, so repeated calls replace rather than
            ' duplicate; a table that already belongs to another DataSet makes Tables.Add throw.
            If Target Is Nothing Then Target = New DataSet
            Table.TableName = TableName
            If Target.Tables.Contains(TableName) Then Target.Tables.Remove(TableName)
            Target.Tables.Add(Table)
        End Sub

        ''' <summary>Calculated attendance matching FilterExpression (which carries the date range),
        ''' plus the employees' category settings and the holidays the monthly reports read.</summary>
        Public Shared Sub LoadReportData(ByVal FilterExpression As String, ByRef objError As ErrorObj, ByRef AttDataSet As DataSet)
            Try
                ' Cleared first so that a message left by an earlier call does not look like a
                ' failure of this one; the other loaders here do the same.
                objError.Message = ""
                ' All calculated days are read sorted by employee code and date, the filter is
                ' applied in memory, and only the rows that are left get the period columns.
                Fill(AttDataSet, AddPeriodStatus(DatabaseConnection.FilterTable(DatabaseConnection.GetDataTable(AttendanceSql & " ORDER BY e.EmployeeCode, a.AttendanceDate"), FilterExpression)), "AttendanceLogs")
                ' Category settings are read for every employee, whatever the filter.
                Fill(AttDataSet, DatabaseConnection.GetDataTable("SELECT e.EmployeeId, e.EmployeeCode, g.* FROM Employees e LEFT JOIN Categories g ON g.CategoryId=e.CategoryId"), "Employee&CategoryDetails")
                ' The shift scheduler reads the shift assignments, the shifts and the holidays beside the days.
                For Each Source As String() In {({"EmployeeShift", "EmployeeShifts"}), ({"Departmentshift", "CompanyDepartmentShifts"}), ({"EmployeeShiftSchedule", "EmployeeShiftSchedule"}),
                                                ({"ShiftCalendershift", "ShiftCalendarShifts"}), ({"HolidayDetails", "Holidays"})}
                    ' Source(0) is the name in the data set and Source(1) the database table, e.g.
                    ' Holidays is loaded as HolidayDetails.
                    Fill(AttDataSet, DatabaseConnection.GetDataTable("SELECT * FROM " & Source(1)), Source(0))
                Next
                ' ShiftShortName is given a second time under the name ShiftSName.
                Fill(AttDataSet, DatabaseConnection.GetDataTable("SELECT *, ShiftShortName AS ShiftSName FROM Shifts"), "ShiftDetails")
            Catch ex As Exception
                objError.Message = ex.Message
            End Try
        End Sub

        ''' <summary>P1Status to P3Status of the period-wise report: the shift cut in three equal periods,
        ''' each P when the day's in and out punches cover at least half of it, else A; a day that is not
        ''' a working day (weekly off, holiday, leave, absent) or misses a punch (1900-01-01) keeps its
        ''' status code in all three.</summary>
        Private Shared Function AddPeriodStatus(ByVal Table As DataTable) As DataTable
            For p As Integer = 1 To 3
                Table.Columns.Add("P" & p & "Status", GetType(String))
            Next
            For Each Row As DataRow In Table.Rows
                Dim Begin, Finish As Date
                ' A day counts as worked only when Present is above 0, both punches fall after the
                ' year 1900, and both shift times parse when written after the day's date;
                ' Date.TryParse uses the current culture.
                Dim Worked As Boolean = CDbl(Row("Present")) > 0 AndAlso CDate(Row("InTime")).Year > 1900 AndAlso CDate(Row("OutTime")).Year > 1900 AndAlso
                    Date.TryParse(CDate(Row("AttendanceDate")).ToString("yyyy-MM-dd ") & Row("ShiftBeginTime").ToString(), Begin) AndAlso
                    Date.TryParse(CDate(Row("AttendanceDate")).ToString("yyyy-MM-dd ") & Row("ShiftEndTime").ToString(), Finish)
                ' An overnight shift ends the next day: 22:00 to 06:00 becomes eight hours
                ' starting at 22:00.
                If Worked AndAlso Finish <= Begin Then Finish = Finish.AddDays(1)
                For p As Integer = 1 To 3
                    If Not Worked Then
                        ' On a day not worked, all three periods show the day's StatusCode.
                        Row("P" & p & "Status") = Row("StatusCode").ToString()
                        Continue For
                    End If
                    ' Period p runs from (p-1)/3 to p/3 of the shift, in ticks with integer
                    ' division: a 09:00 to 18:00 shift gives 09:00-12:00, 12:00-15:00 and
                    ' 15:00-18:00.
                    Dim PFrom As Date = Begin.AddTicks((Finish - Begin).Ticks * (p - 1) \ 3), PTo As Date = Begin.AddTicks((Finish - Begin).Ticks * p \ 3)
                    ' The overlap is the earlier of out time and period end, minus the later of in
                    ' time and period start, in minutes; it is negative when they do not meet.
                    Dim Covered As Double = (If(CDate(Row("OutTime")) < PTo, CDate(Row("OutTime")), PTo) - If(CDate(Row("InTime")) > PFrom, CDate(Row("InTime")), PFrom)).TotalMinutes
                    ' On that shift, an in punch at 10:45 with out at 18:00 covers 75 of period
                    ' 1's 180 minutes, and 150 < 180 gives A; an in punch at 10:30 covers 90
                    ' minutes and gives P.
                    Row("P" & p & "Status") = If(Covered * 2 >= (PTo - PFrom).TotalMinutes, "P", "A")
                Next
            Next
            Return Table
        End Function

        ''' <summary>The yearly summary reads the same calculated days as the other reports.</summary>
        Public Shared Sub LoadReportDataForYearlySummary(ByVal FilterExpression As String, ByRef objError As ErrorObj, ByRef AttDataSet As DataSet)
            LoadReportData(FilterExpression, objError, AttDataSet)
        End Sub

        ''' <summary>Device punches from FromDate to the end of ToDate that match FilterExpression.</summary>
        Public Shared Sub GetEmployeeLogDetailsByDatasset(ByRef LogDataSet As DataSet, ByVal FilterExpression As String, ByRef objError As ErrorObj, ByVal FromDate As String, ByVal ToDate As String, ByVal SortOrder As String)
            Try
                objError.Message = ""
                ' Both placeholders of LogSql stay empty, so no extra columns or join are added;
                ' the range runs from the start of FromDate up to, but not including, the start of
                ' the day after ToDate, so all of ToDate is in.
                Dim Table As DataTable = DatabaseConnection.GetDataTable(String.Format(LogSql, "", ""), ToDay(FromDate), ToDay(ToDate).AddDays(1))
                ' SortOrder is appended to "LogDate" as is, so it brings its own leading space,
                ' e.g. " Desc".
                Fill(LogDataSet, DatabaseConnection.FilterTable(Table, FilterExpression, "LogDate" & SortOrder), "DeviceLogs")
            Catch ex As Exception
                objError.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Punches with the canteen item their work code names and its contributions.</summary>
        Public Shared Sub GetEmployeeCanteenLogsInDatasset(ByRef LogDataSet As DataSet, ByVal FilterExpression As String, ByRef objError As ErrorObj, ByVal FromDate As String, ByVal ToDate As String, ByVal SortOrder As String)
            Try
                objError.Message = ""
                ' {0} adds the canteen item's columns and {1} joins CanteenItems on its code
                ' against the work code as text; WorkCodeName falls back to the raw work code when
                ' no item matches.
                Dim Sql As String = String.Format(LogSql, ", i.CanteenItemName, i.CanteenItemSName, i.EmployeeContribution, i.EmployerContribution, " &
                    "IFNULL(i.CanteenItemName, l.WorkCode) AS WorkCodeName", " LEFT JOIN CanteenItems i ON i.CanteenItemCode=CAST(l.WorkCode AS TEXT)")
                ' Uses the same date range as the device log loader.
                Dim Table As DataTable = DatabaseConnection.GetDataTable(Sql, ToDay(FromDate), ToDay(ToDate).AddDays(1))
                Fill(LogDataSet, DatabaseConnection.FilterTable(Table, FilterExpression, "LogDate" & SortOrder), "DeviceLogs")
            Catch ex As Exception
                objError.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The work-code-wise canteen reports read the same punches.</summary>
        Public Shared Sub GetEmployeeCanteenWorkCodeLogsInDatasset(ByRef LogDataSet As DataSet, ByVal FilterExpression As String, ByRef objError As ErrorObj, ByVal FromDate As String, ByVal ToDate As String, ByVal SortOrder As String)
            GetEmployeeCanteenLogsInDatasset(LogDataSet, FilterExpression, objError, FromDate, ToDate, SortOrder)
        End Sub

        ''' <summary>
        ''' Shared by the leave and outdoor loaders: all rows are read, IsApproved is normalized,
        ''' then the rows are filtered and filled.
        ''' </summary>
        Private Shared Sub GetEntries(ByVal Sql As String, ByVal FilterExpression As String, ByRef objError As ErrorObj, ByRef EntryDataSet As DataSet, ByVal TableName As String)
            Try
                objError.Message = ""
                Dim Table As DataTable = DatabaseConnection.GetDataTable(Sql)
                For Each Row As DataRow In Table.Rows
                    ' Normalizing before FilterTable lets the filter match any non-zero stored
                    ' value, so 1 becomes -1; a null IsApproved makes CInt throw, and the call
                    ' ends with only objError set.
                    Row("IsApproved") = If(CInt(Row("IsApproved")) <> 0, -1, 0) ' the forms filter IsApproved=-1 (true) or 0
                Next
                Fill(EntryDataSet, DatabaseConnection.FilterTable(Table, FilterExpression), TableName)
            Catch ex As Exception
                objError.Message = ex.Message
            End Try
        End Sub

        ''' <summary>
        ''' Begins with a comma so it continues the caller's SELECT list after "x.*"; {0} is the
        ''' entry table aliased x, and the inner join keeps only entries that have a matching
        ''' employee.
        ''' </summary>
        Private Const EmployeeJoin As String = ", e.EmployeeCode, e.EmployeeName, e.CompanyId, e.DepartmentId, e.CategoryId, e.Designation, e.EmployementType, " &
            "e.RecordStatus, c.CompanySName, d.DepartmentSName, g.CategorySName FROM {0} x JOIN Employees e ON e.EmployeeId=x.EmployeeId " &
            "LEFT JOIN Companies c ON c.CompanyId=e.CompanyId LEFT JOIN Departments d ON d.DepartmentId=e.DepartmentId LEFT JOIN Categories g ON g.CategoryId=e.CategoryId"

        ''' <summary>Leave entries with the leave type's short name.</summary>
        Public Shared Sub GetLeaveEntryDetailsWithFilterExperession(ByVal FilterExpression As String, ByRef objError As ErrorObj, ByRef EntryDataSet As DataSet)
            ' Leave types are a left join, so an entry whose type is missing is still listed, with
            ' empty type names.
            GetEntries("SELECT x.*, x.Remarks AS LeaveRemarks, t.LeaveTypeFName, t.LeaveTypeSName" & String.Format(EmployeeJoin, "LeaveEntries") & " LEFT JOIN LeaveTypes t ON t.LeaveTypeId=x.LeaveTypeId",
                       FilterExpression, objError, EntryDataSet, "LeaveEntries")
        End Sub

        Public Shared Sub GetOutDoorEntryDetailsWithFilterExperession(ByVal FilterExpression As String, ByRef objError As ErrorObj, ByRef EntryDataSet As DataSet)
            ' Only SpecialEntries of type OD are read, into the OutDoorEntries table.
            GetEntries("SELECT x.*, x.Remarks AS SpecialEntriesRemarks" & String.Format(EmployeeJoin, "SpecialEntries") & " WHERE x.SpecialType='OD'", FilterExpression, objError, EntryDataSet, "OutDoorEntries")
        End Sub

        ''' <summary>Manual punches (device logs entered by hand) between FromDate and ToDate.</summary>
        Public Shared Sub GetManualEntryDetailsWithFilterExperession(ByVal FilterExpression As String, ByRef objError As ErrorObj, ByRef EntryDataSet As DataSet, ByVal FromDate As String, ByVal ToDate As String, ByVal SortOrder As String)
            Try
                objError.Message = ""
                ' Manual entries carry the device user id, so the join is switched to
                ' e.DeviceCode=x.UserId; the date range works as it does for device logs.
                Dim Table As DataTable = DatabaseConnection.GetDataTable("SELECT x.*, e.EmployeeId, x.ManualEntryDate AS LogDate, x.EntryBy AS DC2, x.EntryStatus AS DC3" & String.Format(EmployeeJoin, "ManualEntries").Replace("e.EmployeeId=x.EmployeeId", "e.DeviceCode=x.UserId") &
                                                                         " WHERE x.ManualEntryDate>=@p0 AND x.ManualEntryDate<@p1 ORDER BY x.ManualEntryDate",
                                                                         ToDay(FromDate), ToDay(ToDate).AddDays(1))
                ' The caller's filter is applied after the date range, in memory.
                Fill(EntryDataSet, DatabaseConnection.FilterTable(Table, FilterExpression), "ManualEntries")
            Catch ex As Exception
                objError.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The calculated days matching the memo filter (status, company, department, date),
        ''' one grid row per employee and day.</summary>
        Public Shared Sub GetGenerateMemoDetails(ByRef MemoView As DataView, ByVal CompanyIdList As String, ByVal FilterExpression As String, ByRef objError As ErrorObj)
            Try
                objError.Message = ""
                ' The company ids go into a DataColumn IN filter, so "1,3" gives "CompanyId in
                ' (1,3)"; it is applied before the caller's filter.
                Dim Table As DataTable = DatabaseConnection.FilterTable(DatabaseConnection.GetDataTable(AttendanceSql & " ORDER BY e.EmployeeCode"), "CompanyId in (" & CompanyIdList & ")")
                MemoView = New DataView(DatabaseConnection.FilterTable(Table, FilterExpression))
            Catch ex As Exception
                objError.Message = ex.Message
            End Try
        End Sub

        ''' <summary>The fields saved for a custom export, in their saved order.</summary>
        Public Shared Sub GetCustomReportField(ByVal ReportName As String, ByRef objError As ErrorObj, ByRef ExportedList As ArrayList)
            Try
                objError.Message = ""
                ' A new list is made on each call, so nothing the caller's old list held is kept.
                ExportedList = New ArrayList
                ' Rows come in FieldOrder order, and each becomes a RecordList whose Id is that
                ' FieldOrder; a null Name or Valuename makes CStr throw.
                For Each Row As DataRow In DatabaseConnection.GetDataTable("SELECT * FROM ExportedLists WHERE ReportName=@p0 ORDER BY FieldOrder", ReportName).Rows
                    ExportedList.Add(New RecordList With {.Id = CInt(Row("FieldOrder")), .Name = CStr(Row("Name")), .Valuename = CStr(Row("Valuename"))})
                Next
            Catch ex As Exception
                objError.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub SaveExportedList(ByVal ReportName As String, ByVal ExportedList As ArrayList, ByRef objError As ErrorObj)
            Try
                objError.Message = ""
                ' Saving replaces the report's whole field list: the old rows are deleted, then
                ' the list is written with FieldOrder 0, 1, 2 in list order, whatever Ids the
                ' items carry.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM ExportedLists WHERE ReportName=@p0", ReportName)
                For i As Integer = 0 To ExportedList.Count - 1
                    Dim Field As RecordList = CType(ExportedList(i), RecordList)
                    ' Each insert is a separate call, so a failing item leaves the report with
                    ' only the fields before it.
                    DatabaseConnection.ExecuteNonQuery("INSERT INTO ExportedLists (ReportName, FieldOrder, Name, Valuename) VALUES (@p0, @p1, @p2, @p3)", ReportName, i, Field.Name, Field.Valuename)
                Next
            Catch ex As Exception
                objError.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub GetCustomOTSettings(ByRef objError As ErrorObj, ByRef SettingsDataSet As DataSet)
            Try
                objError.Message = ""
                Fill(SettingsDataSet, DatabaseConnection.GetDataTable("SELECT * FROM CustomOTSettings"), "CustomOTSettings")
            Catch ex As Exception
                objError.Message = ex.Message
            End Try
        End Sub

        Public Shared Sub UpdateCustomOTSettings(ByVal WorkDurationCode As String, ByVal NormalOTCode As String, ByVal HolidayOTCode As String, ByVal WeeklyOffOTCode As String,
                                                 ByVal NormalOTMultiplyBy As Double, ByVal HolidayOTMultiplyBy As Double, ByVal WeekOffOTMultiplyBy As Double, ByRef objError As ErrorObj)
            Try
                objError.Message = ""
                ' The table is emptied first, so after a successful save it holds only this one
                ' row.
                DatabaseConnection.ExecuteNonQuery("DELETE FROM CustomOTSettings")
                ' VALUES names no columns, so the seven parameters must follow the table's column
                ' order.
                DatabaseConnection.ExecuteNonQuery("INSERT INTO CustomOTSettings VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6)", WorkDurationCode, NormalOTCode, HolidayOTCode,
                                                   WeeklyOffOTCode, NormalOTMultiplyBy, HolidayOTMultiplyBy, WeekOffOTMultiplyBy)
            Catch ex As Exception
                objError.Message = ex.Message
            End Try
        End Sub

    End Class
End Namespace
