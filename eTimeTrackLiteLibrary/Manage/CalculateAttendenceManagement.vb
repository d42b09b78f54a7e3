Imports eTimeTrackLiteLibrary.Data.Admin
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Namespace Manage
    ''' <summary>The attendance calculation: for each employee and day, the shift that applies, the day's
    ''' punches (device logs and manual entries), in and out, duration, late / early against the shift
    ''' with its grace, overtime and the status with its code, written to AttendanceLogs.</summary>
    Public Class CalculateAttendenceManagement

        ''' <summary>Deletes the calculated days of the period that the filter keeps (attendance and
        ''' employee columns); rows whose overtime was preserved by hand stay.</summary>
        Public Shared Sub DeleteAttendanceLogByFilter(ByVal CompanyIdList As String, ByVal FilterExpression As String, ByVal FromDate As Date, ByVal ToDate As Date, ByRef ErrObj As ErrorObj)
            ' Runs with AccessInvisible True, so rows of invisible companies are not excluded. The
            ' filter may use attendance and employee columns alike.
            Try
                Dim Logs As New DataView
                AttendenceManagement.GetEmployeeAttendenceDetails(FromDate, ToDate, Logs, CompanyIdList, FilterExpression, True, ErrObj)
                For Each Log As DataRowView In Logs
                    ' Deletes by id, one statement per row. The IsOTPreserved=0 condition keeps
                    ' hand-preserved rows even when the filter selects them.
                    DatabaseConnection.ExecuteNonQuery("DELETE FROM AttendanceLogs WHERE AttendanceLogId=@p0 AND IsOTPreserved=0", Log("AttendanceLogId"))
                Next
            Catch ex As Exception
                ErrObj.Message = ex.Message
            End Try
        End Sub

        ''' <summary>Calculates the employee's days FromDate..ToDate (all of them when Recalculate, else
        ''' the days not yet calculated) and returns "" or the error. Result receives the rows written.</summary>
        Public Shared Function CalculateEmployeeAttendance(ByVal EmployeeId As Integer, ByVal FromDate As Date, ByVal ToDate As Date, ByRef Result As DataSet, ByVal FilterExpression As String, ByVal Recalculate As Boolean, ByVal IsForExport As Boolean) As String
            Try
                ' Field reads the employee's columns by name, so a column that is absent or null
                ' reads as Nothing rather than failing.
                Dim Employees As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM Employees WHERE EmployeeId=@p0", EmployeeId)
                If Employees.Rows.Count = 0 Then Return "Employee " & EmployeeId & " not found."
                Dim Employee As DataRow = Employees.Rows(0)
                Dim Category As DataRow = Nothing
                ' A failure to read the category is swallowed. With no category, CalculateDay
                ' falls back to Sunday as weekly off, zero grace minutes, and no overtime, because
                ' its formula reads as "".
                Try
                    Dim Categories As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM Categories WHERE CategoryId=@p0", Field(Employee, "CategoryId"))
                    If Categories.Rows.Count > 0 Then Category = Categories.Rows(0)
                Catch ex As Exception
                End Try
                ' Errors from loading the settings go to SettingsError, which is never read. The
                ' calculation goes on with whatever Settings holds.
                Dim Settings As New MasterSettings, SettingsError As New ErrorObj
                MasterSettingsManagement.GetMasterSettingsDetails(Settings, SettingsError)

                ' Punches are matched by the code in the devices, with EmployeeCode as the
                ' fallback when DeviceCode is empty or null.
                Dim Code As String = Convert.ToString(Field(Employee, "DeviceCode"))
                If Code = "" Then Code = Convert.ToString(Field(Employee, "EmployeeCode"))
                ' One query fetches the whole range, from the day before FromDate up to the end of
                ' the day after ToDate. For example, From 5 Mar and To 7 Mar give punches from 4
                ' Mar 00:00 up to, but not including, 9 Mar 00:00, which covers night shifts past
                ' midnight. Canteen device logs are left out and manual entries are added. ORDER
                ' BY 1 sorts the merged rows by time, which the window and repeat checks in
                ' CalculateDay rely on.
                Dim Punches As DataTable = DatabaseConnection.GetDataTable("SELECT LogDate, Direction, DeviceId FROM DeviceLogs WHERE UserId=@p0 AND LogDate>=@p1 AND LogDate<@p2 AND DeviceId NOT IN (SELECT DeviceId FROM Devices WHERE DeviceType='Canteen') UNION ALL SELECT ManualEntryDate, Direction, DeviceId FROM ManualEntries WHERE UserId=@p0 AND ManualEntryDate>=@p1 AND ManualEntryDate<@p2 ORDER BY 1", Code, FromDate.Date.AddDays(-1), ToDate.Date.AddDays(2))

                If Result Is Nothing Then Result = New DataSet
                ' No days are calculated before the employee joined.
                Dim Day As Date = If(Field(Employee, "DOJ") IsNot Nothing AndAlso CDate(Field(Employee, "DOJ")).Date > FromDate.Date, CDate(Field(Employee, "DOJ")).Date, FromDate.Date)
                ' ToDate is included. Days go in ascending order, so each day's row for the day
                ' before is already written when CalculateDay reads it.
                While Day <= ToDate.Date
                    ' The existing row decides whether the day is computed, and it supplies the
                    ' hand-set values kept below.
                    Dim Existing As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM AttendanceLogs WHERE EmployeeId=@p0 AND AttendanceDate=@p1", EmployeeId, Day)
                    If Recalculate OrElse Existing.Rows.Count = 0 Then
                        Dim Log As Dictionary(Of String, Object) = CalculateDay(EmployeeId, Employee, Category, Settings, Punches, Day)
                        ' Preserved overtime replaces the computed value.
                        If Existing.Rows.Count > 0 AndAlso CInt(Existing.Rows(0)("IsOTPreserved")) <> 0 Then
                            Log("OverTime") = Existing.Rows(0)("OverTime")
                            Log("OverTimeE") = Existing.Rows(0)("OverTimeE")
                            Log("IsOTPreserved") = 1
                        End If
                        ' Hand-entered remarks survive a recalculation.
                        If Existing.Rows.Count > 0 Then Log("Remarks") = Existing.Rows(0)("Remarks")
                        ' The old row is deleted and a fresh one inserted, so a recalculated day
                        ' gets a new AttendanceLogId.
                        DatabaseConnection.ExecuteNonQuery("DELETE FROM AttendanceLogs WHERE EmployeeId=@p0 AND AttendanceDate=@p1", EmployeeId, Day)
                        ' Column names come from the dictionary's keys and parameters @p0..@pN-1
                        ' follow in the same order. The Keys and Values of an unchanged Dictionary
                        ' enumerate in matching order, so each value meets its own column.
                        Dim Names As New List(Of String)(Log.Keys)
                        Dim Params As New List(Of String)
                        For i As Integer = 0 To Names.Count - 1
                            Params.Add("@p" & i)
                        Next
                        ' The id returned by the insert is added to Log after the insert. The
                        ' Result row, and the Result table's columns built next, therefore carry
                        ' AttendanceLogId.
                        Log("AttendanceLogId") = DatabaseConnection.Insert("INSERT INTO AttendanceLogs (" & String.Join(",", Names) & ") VALUES (" & String.Join(",", Params) & ")", New List(Of Object)(Log.Values).ToArray())
                        ' The columns come from the first written day's keys and are untyped
                        ' (String). Every day's dictionary holds the same keys, so later rows fit.
                        If Not Result.Tables.Contains("AttendanceLogs") Then
                            Dim NewTable As DataTable = Result.Tables.Add("AttendanceLogs")
                            For Each Name As String In Log.Keys
                                NewTable.Columns.Add(Name)
                            Next
                        End If
                        Dim Row As DataRow = Result.Tables("AttendanceLogs").NewRow()
                        For Each Pair As KeyValuePair(Of String, Object) In Log
                            ' Nothing values are stored as DBNull.
                            Row(Pair.Key) = If(Pair.Value, DBNull.Value)
                        Next
                        Result.Tables("AttendanceLogs").Rows.Add(Row)
                    End If
                    Day = Day.AddDays(1)
                End While
                ' An empty string means every day in the range was handled.
                Return ""
            Catch ex As Exception
                ' The first exception stops the loop. Days already written stay written, and only
                ' the message is returned.
                Return ex.Message
            End Try
        End Function

        ''' <summary>
        ''' Returns Nothing for a missing row, a missing column or DBNull. This lets callers pass a
        ''' Before or Category that may be Nothing.
        ''' </summary>
        Private Shared Function Field(ByVal Row As DataRow, ByVal Name As String) As Object
            If Row Is Nothing OrElse Not Row.Table.Columns.Contains(Name) OrElse IsDBNull(Row(Name)) Then Return Nothing
            Return Row(Name)
        End Function

        ''' <summary>
        ''' Val reads the leading number of the text, so "15 min" gives 15. A null or missing value
        ''' gives 0.
        ''' </summary>
        Private Shared Function Number(ByVal Row As DataRow, ByVal Name As String) As Integer
            Return CInt(Val(Convert.ToString(Field(Row, Name))))
        End Function

        ''' <summary>
        ''' Counts as unset when null, "", "0" or "false" in any case. "True", "1" and "-1" count as
        ''' set.
        ''' </summary>
        Private Shared Function IsSet(ByVal Row As DataRow, ByVal Name As String) As Boolean
            Dim Value As String = Convert.ToString(Field(Row, Name)).ToLower()
            Return Value <> "" AndAlso Value <> "0" AndAlso Value <> "false"
        End Function

        ''' <summary>The shift of the employee's day and whether it came from the day's own schedule:
        ''' the schedule (or roster) day, else the employee's shift range, else the department's, else
        ''' 0: none fixes it (always the general shift 2 with the fixed shift of the master settings). A
        ''' shift calendar gives the shift it lists for the day.</summary>
        Friend Shared Function ShiftOfDay(ByVal EmployeeId As Integer, ByVal CompanyId As Object, ByVal DepartmentId As Object, ByVal Day As Date, ByVal IsFixedShift As Boolean, ByRef FromSchedule As Boolean) As Integer
            ' FromSchedule is True only when a dated entry (schedule or calendar day) fixed the
            ' shift. CalculateDay then skips the weekly-off rules.
            FromSchedule = False
            ' Under the fixed-shift setting, every day gets shift 2 and no lookups are made.
            If IsFixedShift Then Return 2
            Dim Id As Object = DatabaseConnection.ExecuteScalar("SELECT ShiftId FROM EmployeeShiftSchedule WHERE EmployeeId=@p0 AND ShiftDate=@p1", EmployeeId, Day)
            If Id IsNot Nothing Then
                FromSchedule = True
                Return CInt(Id)
            End If
            ' Among overlapping ranges, the one with the highest EmployeeShiftId wins.
            Id = DatabaseConnection.ExecuteScalar("SELECT ShiftId FROM EmployeeShifts WHERE EmployeeId=@p0 AND FromDate<=@p1 AND ToDate>=@p1 ORDER BY EmployeeShiftId DESC", EmployeeId, Day)
            ' Val turns a null or non-numeric company or department id into 0.
            If Id Is Nothing Then Id = DatabaseConnection.ExecuteScalar("SELECT ShiftId FROM CompanyDepartmentShifts WHERE CompanyId=@p0 AND DepartmentId=@p1 AND FromDate<=@p2 AND ToDate>=@p2", CInt(Val(Convert.ToString(CompanyId))), CInt(Val(Convert.ToString(DepartmentId))), Day)
            If Id Is Nothing Then Return 0
            ' A shift calendar stands for the shift it lists on the day. If it lists none, shift 2
            ' is used and FromSchedule stays False.
            If CStr(DatabaseConnection.ExecuteScalar("SELECT ShiftType FROM Shifts WHERE ShiftId=@p0", CInt(Id))) = "ShiftCalendar" Then
                Id = DatabaseConnection.ExecuteScalar("SELECT ShiftId FROM ShiftCalendarShifts WHERE ShiftCalendarId=@p0 AND ShiftDate=@p1", CInt(Id), Day)
                If Id Is Nothing Then Return 2
                FromSchedule = True
            End If
            Return CInt(Id)
        End Function

        ''' <summary>ShiftOfDay's shift, else for an employee of a shift group with Auto Shift the group's shift
        ''' whose begin is nearest the day's first punch after Taken, under Previous Day Shift the shift of the
        ''' day before; else the general shift 2.</summary>
        Private Shared Function DayShiftId(ByVal Employee As DataRow, ByVal Settings As MasterSettings, ByVal Punches As DataTable, ByVal Day As Date, ByVal Taken As Date, ByVal PreviousShiftId As Integer, ByRef FromSchedule As Boolean) As Integer
            Dim Id As Integer = ShiftOfDay(CInt(Employee("EmployeeId")), Field(Employee, "CompanyId"), Field(Employee, "DepartmentId"), Day, Settings.IsFixedShift, FromSchedule)
            ' Returns the found shift. With none and no shift group, it returns the general shift
            ' 2.
            If Id <> 0 OrElse Number(Employee, "ShiftGroupId") = 0 Then Return If(Id = 0, 2, Id)
            ' Without Auto Shift, it carries over the day before's shift when that is above 1. For
            ' example, previous shift 5 gives 5, while previous 1 (weekly off) or 0 (no row) gives
            ' 2.
            If Not Settings.IsAutoShift Then Return If(PreviousShiftId > 1, PreviousShiftId, 2)
            ' Takes the earliest punch between this day's midnight and the next, later than what
            ' the day before took. Punches is sorted, so FirstOrDefault is the earliest.
            Dim First As DataRow = Punches.Rows.Cast(Of DataRow)().FirstOrDefault(Function(p) CDate(p(0)) >= Day AndAlso CDate(p(0)) > Taken AndAlso CDate(p(0)) < Day.AddDays(1))
            Dim Group As DataTable = DatabaseConnection.GetDataTable("SELECT s.ShiftId, s.ShiftBeginTime FROM ShiftGroupShifts g JOIN Shifts s ON s.ShiftId=g.ShiftId WHERE g.ShiftGroupId=@p0", Number(Employee, "ShiftGroupId"))
            If First Is Nothing OrElse Group.Rows.Count = 0 Then Return 2
            ' Takes the group shift whose begin on Day is nearest that punch. For example, a punch
            ' at 08:50 with shifts beginning 09:00 and 21:00 gives 10 against 730 minutes, so
            ' 09:00 is chosen. On a tie, OrderBy keeps the query's first.
            Return CInt(Group.Rows.Cast(Of DataRow)().OrderBy(Function(s) Math.Abs((TimeOn(Day, CStr(s(1))) - CDate(First(0))).TotalMinutes)).First()(0))
        End Function

        ''' <summary>How many minutes before its begin a shift's punches count: the shift's own
        ''' PunchBeginDuration, else the master settings'; none on a weekly off.</summary>
        Private Shared Function MinutesBeforeBegin(ByVal Shift As Shift, ByVal Settings As MasterSettings) As Integer
            ' Shift 1 is the weekly-off shift, as CalculateDay's IsWeeklyOff test shows.
            If Shift.ShiftId = 1 Then Return 0
            ' The shift's own value is used only when it is positive. Otherwise the settings' text
            ' is read through Val.
            Return If(Shift.PunchBeginDuration > 0, Shift.PunchBeginDuration, CInt(Val(Settings.PunchBeginDuration)))
        End Function

        ''' <summary>
        ''' Parses the time after a fixed date and keeps only its time of day. For example, "09:30"
        ''' on 5 Mar gives 5 Mar 09:30. Empty or unparsable text gives Day at midnight.
        ''' </summary>
        Private Shared Function TimeOn(ByVal Day As Date, ByVal Time As String) As Date
            Dim Parsed As Date
            If Not Date.TryParse("2000-01-01 " & Time.Trim(), Parsed) Then Return Day
            Return Day.Add(Parsed.TimeOfDay)
        End Function

        ''' <summary>Minutes of [From, To) that fall in the break [BreakFrom, BreakTo).</summary>
        Private Shared Function Overlap(ByVal From As Date, ByVal [To] As Date, ByVal BreakFrom As Date, ByVal BreakTo As Date) As Integer
            ' Intersects the two intervals; disjoint ones give a negative span, clipped to 0. For
            ' example, 09:00–18:00 against a break of 13:00–14:00 gives 60.
            Dim Start As Date = If(From > BreakFrom, From, BreakFrom), Finish As Date = If([To] < BreakTo, [To], BreakTo)
            Return Math.Max(0, CInt((Finish - Start).TotalMinutes))
        End Function

        ''' <summary>Minutes worked between two times less the shift's breaks.</summary>
        Private Shared Function WorkedMinutes(ByVal Shift As Shift, ByVal ShiftBegin As Date, ByVal From As Date, ByVal [To] As Date) As Integer
            ' Starts from the whole span, rounded to minutes.
            Dim Minutes As Integer = CInt(([To] - From).TotalMinutes)
            For Each Break As Tuple(Of Boolean, String, String) In {Tuple.Create(Shift.Break1, Shift.Break1BeginTime, Shift.Break1EndTime), Tuple.Create(Shift.Break2, Shift.Break2BeginTime, Shift.Break2EndTime)}
                ' A break counts only when it is enabled and both of its times are filled in.
                If Not Break.Item1 OrElse Break.Item2.Trim() = "" OrElse Break.Item3.Trim() = "" Then Continue For
                Dim BreakFrom As Date = TimeOn(ShiftBegin.Date, Break.Item2)
                ' A break earlier than the shift begin falls on the next day. For example, a shift
                ' at 22:00 with a break at 02:00 puts the break at 02:00 the following day.
                If BreakFrom < ShiftBegin Then BreakFrom = BreakFrom.AddDays(1)
                Dim BreakTo As Date = TimeOn(BreakFrom.Date, Break.Item3)
                ' A break end earlier than its begin crosses midnight.
                If BreakTo < BreakFrom Then BreakTo = BreakTo.AddDays(1)
                Minutes -= Overlap(From, [To], BreakFrom, BreakTo)
            Next
            ' Never negative, even when breaks cover the whole span.
            Return Math.Max(0, Minutes)
        End Function

        ''' <summary>One day of one employee: the AttendanceLogs columns and their values.</summary>
        Private Shared Function CalculateDay(ByVal EmployeeId As Integer, ByVal Employee As DataRow, ByVal Category As DataRow, ByVal Settings As MasterSettings, ByVal Punches As DataTable, ByVal Day As Date) As Dictionary(Of String, Object)
            ' 1900-01-01 marks a missing punch, the same value GetEmployeeAttendenceDetails shows.
            ' OverTimeE -1 is the value DeletePreservedOverTime writes when no overtime is
            ' hand-set.
            Dim NoTime As New Date(1900, 1, 1)
            Dim Log As New Dictionary(Of String, Object) From {{"AttendanceDate", Day}, {"EmployeeId", EmployeeId}, {"InTime", NoTime}, {"OutTime", NoTime},
                {"InDeviceId", 0}, {"OutDeviceId", 0}, {"PunchRecords", ""}, {"Duration", 0}, {"LateBy", 0}, {"EarlyBy", 0}, {"OverTime", 0}, {"OverTimeE", -1}, {"IsOTPreserved", 0}, {"Present", 0}, {"Absent", 0},
                {"WeeklyOff", 0}, {"Holiday", 0}, {"IsOnLeave", 0}, {"LeaveTypeId", 0}, {"LeaveTypeSName", ""}, {"LeaveStatus", ""}, {"LeaveDuration", 0}, {"LeaveRemarks", ""},
                {"IsonSpecialOff", 0}, {"SpecialOffType", ""}, {"SpecialOffRemark", ""}, {"SpecialOffDuration", 0}, {"MissedOutPunch", 0}, {"MissedInPunch", 0}, {"Remarks", ""}}

            ' The shift and the kind of day.
            Dim FromSchedule As Boolean
            ' The day before and the last punch that it took: a punch counts on one day only.
            Dim Before As DataRow = DatabaseConnection.GetDataTable("SELECT ShiftId, InTime, OutTime FROM AttendanceLogs WHERE EmployeeId=@p0 AND AttendanceDate=@p1", EmployeeId, Day.AddDays(-1)).Rows.Cast(Of DataRow)().FirstOrDefault()
            ' Taken is the later of the day before's in and out. With no row for the day before,
            ' both are 1900-01-01, so no punch is excluded by it.
            Dim Taken As Date = {CDate(If(Field(Before, "InTime"), NoTime)), CDate(If(Field(Before, "OutTime"), NoTime))}.Max()
            ' The day before's ShiftId feeds DayShiftId's carry-over. Number gives 0 when there is
            ' no such row.
            Dim Shift As New Shift With {.ShiftId = DayShiftId(Employee, Settings, Punches, Day, Taken, Number(Before, "ShiftId"), FromSchedule)}
            ' Errors from loading the shift are discarded, so its other fields stay as a new Shift
            ' has them.
            ShiftManagement.GetShiftDetailsById(Shift, New ErrorObj)
            Dim IsWeeklyOff As Boolean = Shift.ShiftId = 1
            ' A shift from a dated schedule decides the weekly off alone (only shift 1). Otherwise
            ' the category's weekly-off rules apply, or Sunday when there is no category.
            If Not IsWeeklyOff AndAlso Not FromSchedule Then
                If Category Is Nothing Then
                    IsWeeklyOff = Day.DayOfWeek = DayOfWeek.Sunday
                Else
                    IsWeeklyOff = ShiftRotationMasterManagement.IsWeeklyOff(Day, IsSet(Category, "SundayWeeklyOff"), Number(Category, "WeeklyOff1"), IsSet(Category, "SaturdayWeeklyOff"), Number(Category, "WeeklyOff2"), Convert.ToString(Field(Category, "WhichSaturday")))
                End If
            End If
            ' Holidays with CompanyId 0 apply to every company, others only to the employee's own.
            Dim IsHoliday As Boolean = CInt(DatabaseConnection.ExecuteScalar("SELECT COUNT(*) FROM Holidays WHERE HolidayDate=@p0 AND (CompanyId=0 OR CompanyId=@p1)", Day, CInt(Val(Convert.ToString(Field(Employee, "CompanyId")))))) > 0
            Log("ShiftId") = Shift.ShiftId
            Log("ShiftSName") = Shift.ShiftShortName
            Log("ShiftBeginTime") = Shift.ShiftBeginTime
            Log("ShiftEndTime") = Shift.ShiftEndTime

            ' The shift's times on the day; an end before the begin is on the next day (night shift).
            Dim ShiftBegin As Date = TimeOn(Day, Shift.ShiftBeginTime)
            ' For example, 22:00–06:00 puts the end at 06:00 on the next day. Equal begin and end
            ' make a 24-hour shift.
            Dim ShiftEnd As Date = TimeOn(Day, Shift.ShiftEndTime)
            If ShiftEnd <= ShiftBegin Then ShiftEnd = ShiftEnd.AddDays(1)
            ' For example, 09:00–18:00 with a 60-minute break gives 480. The weekly-off shift
            ' counts 0.
            Dim ShiftMinutes As Integer = If(Shift.ShiftId = 1, 0, WorkedMinutes(Shift, ShiftBegin, ShiftBegin, ShiftEnd))
            Log("ShiftDuration") = ShiftMinutes

            ' The day's punches: those from PunchBeginDuration minutes before the shift begins, for 24
            ' hours, but none that the day before took and none from where the next day's window begins
            ' (where that is within this day's shift, from halfway between its end and the next begin);
            ' punches closer than MinDiffBetweenTwoPunch minutes to the previous one are repeats.
            Dim WindowStart As Date = ShiftBegin.AddMinutes(-MinutesBeforeBegin(Shift, Settings))
            ' The next day's shift is found as if this shift's end were already taken, with this
            ' shift as the one to carry over. Its FromSchedule result is not kept.
            Dim NextShift As New Shift With {.ShiftId = DayShiftId(Employee, Settings, Punches, Day.AddDays(1), ShiftEnd, Shift.ShiftId, False)}
            ShiftManagement.GetShiftDetailsById(NextShift, New ErrorObj)
            Dim NextBegin As Date = TimeOn(Day.AddDays(1), NextShift.ShiftBeginTime)
            ' For example, a 09:00–18:00 shift with 60 minutes before, and the same shift next
            ' day, gives a window from 08:00 to 08:00 the next day. A weekly off next gives a full
            ' 24 hours.
            Dim WindowEnd As Date = If(NextShift.ShiftId = 1, WindowStart.AddDays(1), NextBegin.AddMinutes(-MinutesBeforeBegin(NextShift, Settings)))
            ' When the next window would open before this shift ends, the cut moves to halfway
            ' from the end to the next begin. For example, a shift ending 06:00 with the next
            ' begin at 07:00 and 120 minutes before gives 05:00, so the cut becomes 06:30.
            If WindowEnd < ShiftEnd Then WindowEnd = ShiftEnd.AddMinutes(Math.Max(0, (NextBegin - ShiftEnd).TotalMinutes) / 2)
            ' The window never exceeds 24 hours.
            If WindowEnd > WindowStart.AddDays(1) Then WindowEnd = WindowStart.AddDays(1)
            Dim DayPunches As New List(Of DataRow)
            For Each Punch As DataRow In Punches.Rows
                Dim At As Date = CDate(Punch(0))
                ' A punch at or before Taken belongs to the day before and is never counted twice.
                If At < WindowStart OrElse At >= WindowEnd OrElse At <= Taken Then Continue For
                ' Each punch is compared with the last one kept, with a gap of at least 1 minute.
                ' For example, a 5-minute gap keeps 09:00 and 09:07 of 09:00, 09:03, 09:07. A
                ' device and a manual punch in the same minute collapse to one.
                If DayPunches.Count > 0 AndAlso (At - CDate(DayPunches(DayPunches.Count - 1)(0))).TotalMinutes < Math.Max(Settings.MinDiffBetweenTwoPunch, 1) Then Continue For
                DayPunches.Add(Punch)
            Next
            Dim Records As New List(Of String)
            For Each Punch As DataRow In DayPunches
                ' Produces text such as "09:00:in,18:05:out"; the direction is lower-cased as
                ' stored.
                Records.Add(CDate(Punch(0)).ToString("HH:mm") & ":" & Convert.ToString(Punch(1)).ToLower())
            Next
            Log("PunchRecords") = String.Join(",", Records)

            ' In and out: by the devices' directions where the punches have them, else first and last.
            Dim InPunch As DataRow = Nothing, OutPunch As DataRow = Nothing
            ' When any punch carries a direction, the first "in" and the last "out" after it are
            ' used. An "out" with no "in" flags MissedInPunch. Only "in" punches leave OutPunch
            ' empty, which later gives MOP.
            If DayPunches.Exists(Function(p) Convert.ToString(p(1)).ToLower() = "in" OrElse Convert.ToString(p(1)).ToLower() = "out") Then
                InPunch = DayPunches.Find(Function(p) Convert.ToString(p(1)).ToLower() = "in")
                OutPunch = DayPunches.FindLast(Function(p) Convert.ToString(p(1)).ToLower() = "out" AndAlso (InPunch Is Nothing OrElse CDate(p(0)) > CDate(InPunch(0))))
                If InPunch Is Nothing AndAlso OutPunch IsNot Nothing Then Log("MissedInPunch") = -1
            ElseIf DayPunches.Count > 0 Then
                InPunch = DayPunches(0)
                If DayPunches.Count > 1 Then OutPunch = DayPunches(DayPunches.Count - 1)
            End If
            Dim Worked As Integer = 0
            If InPunch IsNot Nothing Then
                Log("InTime") = CDate(InPunch(0))
                Log("InDeviceId") = InPunch(2)
            End If
            If OutPunch IsNot Nothing Then
                Log("OutTime") = CDate(OutPunch(0))
                Log("OutDeviceId") = OutPunch(2)
            End If
            ' Worked stays 0 unless both punches exist; breaks are subtracted.
            If InPunch IsNot Nothing AndAlso OutPunch IsNot Nothing Then
                Worked = WorkedMinutes(Shift, ShiftBegin, CDate(InPunch(0)), CDate(OutPunch(0)))
            End If

            ' Late coming and early going against the shift, nothing within the grace minutes.
            Dim IsWorkingDay As Boolean = Not IsWeeklyOff AndAlso Not IsHoliday
            If IsWorkingDay AndAlso InPunch IsNot Nothing Then
                ' The grace comes from the shift when it applies there, else from the category.
                Dim Grace As Integer = If(Shift.IsGraceTimeApplicable, CInt(Val(Shift.GraceTime)), Number(Category, "GraceTime"))
                Dim Late As Integer = CInt((CDate(InPunch(0)) - ShiftBegin).TotalMinutes)
                ' Stores the full minutes, not the minutes beyond grace. For example, begin 09:00,
                ' in 09:12, grace 10 gives LateBy 12, while grace 15 gives 0. An early in gives a
                ' negative value, which is never stored.
                If Late > Grace Then Log("LateBy") = Late
            End If
            If IsWorkingDay AndAlso OutPunch IsNot Nothing Then
                ' For example, end 18:00 and out 17:40 give 20, compared with the category's
                ' early-going grace.
                Dim Early As Integer = CInt((ShiftEnd - CDate(OutPunch(0))).TotalMinutes)
                If Early > Number(Category, "EarlyGoingGraceTime") Then Log("EarlyBy") = Early
            End If

            ' Overtime by the category's OT formula (all worked minutes on a weekly off or holiday),
            ' none under the category's MinOT, at most its MaxOT.
            Dim Formula As String = Convert.ToString(Field(Category, "OvertimeFormula"))
            ' By default: for example, Worked 540 less ShiftMinutes 480 gives 60. On an off day,
            ' all worked minutes count.
            Dim OverTime As Integer = If(IsWorkingDay, Worked - ShiftMinutes, Worked)
            If IsWorkingDay AndAlso Worked > 0 AndAlso Formula = "Out Punch - Shift End Time" Then OverTime = CInt((CDate(OutPunch(0)) - ShiftEnd).TotalMinutes)
            ' For example, a 09:00–18:00 shift with in 08:40 and out 18:30 gives 20 + 30 = 50.
            ' Worked > 0 guarantees that both punches exist.
            If IsWorkingDay AndAlso Worked > 0 AndAlso Formula = "Early Coming + Late Going" Then OverTime = Math.Max(0, CInt((ShiftBegin - CDate(InPunch(0))).TotalMinutes)) + Math.Max(0, CInt((CDate(OutPunch(0)) - ShiftEnd).TotalMinutes))
            ' Other formula texts keep the default computed above.
            If Formula = "" OrElse Formula = "OT Not Applicable" Then OverTime = 0
            ' MinOT is at least 1, so negative or zero overtime becomes 0. For example, MinOT 30
            ' turns 25 into 0.
            If OverTime < Math.Max(Number(Category, "MinOT"), 1) Then OverTime = 0
            ' MaxOT caps overtime only when it is positive.
            If Number(Category, "MaxOT") > 0 Then OverTime = Math.Min(OverTime, Number(Category, "MaxOT"))
            Log("OverTime") = OverTime
            ' The stored Duration is the time worked less the overtime: the reports add OverTime to it.
            Log("Duration") = Worked - OverTime

            ' Leave and outdoor duty of the day.
            Dim Leaves As DataTable = DatabaseConnection.GetDataTable("SELECT l.*, t.LeaveTypeSName, t.MarkedAs, t.ConsiderHoliday, t.ConsiderWeeklyOff FROM LeaveEntries l JOIN LeaveTypes t ON t.LeaveTypeId=l.LeaveTypeId WHERE l.EmployeeId=@p0 AND l.FromDate<=@p1 AND l.ToDate>=@p1 ORDER BY l.LeaveEntryId DESC", EmployeeId, Day)
            ' The newest leave entry covering the day wins.
            Dim Leave As DataRow = If(Leaves.Rows.Count > 0, Leaves.Rows(0), Nothing)
            ' A leave falling on a weekly off or holiday is ignored unless its type counts such
            ' days.
            If Leave IsNot Nothing AndAlso ((IsWeeklyOff AndAlso Not IsSet(Leave, "ConsiderWeeklyOff")) OrElse (IsHoliday AndAlso Not IsSet(Leave, "ConsiderHoliday"))) Then Leave = Nothing
            Dim Outdoor As DataTable = DatabaseConnection.GetDataTable("SELECT * FROM SpecialEntries WHERE EmployeeId=@p0 AND SpecialType='OD' AND FromDate<=@p1 AND ToDate>=@p1", EmployeeId, Day)

            ' The cases are tried in order: leave, holiday, weekly off, outdoor duty without
            ' punches, then the punch-based cases. A holiday that is also a weekly off is recorded
            ' as a holiday.
            Dim Status As String, StatusCode As String
            If Leave IsNot Nothing Then
                ' A share of 1 is a full-day leave; smaller shares are part-day.
                Dim Share As Double = LeaveEntryManagement.DayShare(CStr(Leave("LeaveStatus")))
                Dim LeaveCode As String = CStr(Leave("LeaveTypeSName"))
                Log("IsOnLeave") = -1
                Log("LeaveTypeId") = Leave("LeaveTypeId")
                Log("LeaveTypeSName") = LeaveCode
                Log("LeaveStatus") = Leave("LeaveStatus")
                Log("LeaveDuration") = Share
                Log("LeaveRemarks") = Leave("Remarks")
                ' A leave day carries no late coming or early going.
                Log("LateBy") = 0
                Log("EarlyBy") = 0
                Dim MarkedAs As String = Convert.ToString(Leave("MarkedAs"))
                ' A full-day leave is Present or Absent only by the type's MarkedAs. Any other
                ' MarkedAs leaves both at 0.
                If Share = 1 Then
                    Status = "On Leave"
                    StatusCode = LeaveCode
                    If MarkedAs = "Absent" Then Log("Absent") = 1
                    If MarkedAs = "Present" Then Log("Present") = 1
                Else
                    ' A part-day leave: the rest of the day is present when punched, else absent.
                    Dim Fraction As String = If(Share = 0.5, "½", If(Share = 0.25, "¼", "¾"))
                    Status = "Partial Leave"
                    ' For example, a half-day leave with code L and an in punch gives Present 0.5
                    ' and code "½L½P". Without a punch, it gives Absent 0.5 and "½L½A".
                    If InPunch IsNot Nothing Then
                        Log("Present") = 1 - Share
                        StatusCode = Fraction & LeaveCode & "½P"
                    Else
                        Log("Absent") = 1 - Share
                        StatusCode = Fraction & LeaveCode & "½A"
                    End If
                    ' For quarter shares the code drops the present/absent suffix, e.g. 0.25 gives
                    ' "¼L". Present or Absent still records 0.75.
                    If Share <> 0.5 Then StatusCode = Fraction & LeaveCode
                End If
            ElseIf IsHoliday Then
                Log("Holiday") = 1
                Status = If(InPunch IsNot Nothing, "Holiday Present", "Holiday")
                StatusCode = If(InPunch IsNot Nothing, "HP", "H")
            ElseIf IsWeeklyOff Then
                Log("WeeklyOff") = 1
                Status = If(InPunch IsNot Nothing, "WeeklyOff Present", "WeeklyOff")
                StatusCode = If(InPunch IsNot Nothing, "WOP", "WO")
            ElseIf Outdoor.Rows.Count > 0 AndAlso InPunch Is Nothing Then
                Log("IsonSpecialOff") = -1
                Log("SpecialOffType") = "OD"
                Log("SpecialOffRemark") = Outdoor.Rows(0)("Remarks")
                Log("SpecialOffDuration") = CInt(Val(Convert.ToString(Outdoor.Rows(0)("Duration"))))
                Log("Present") = 1
                Status = "On OutDoor Duty"
                StatusCode = "OD"
            ElseIf InPunch Is Nothing Then
                Log("Absent") = 1
                Status = "Absent"
                StatusCode = "A"
            ElseIf OutPunch Is Nothing Then
                Log("MissedOutPunch") = -1
                Log("Present") = 1
                Status = "Missed Out Punch"
                StatusCode = "MOP"
            ElseIf IsSet(Category, "CalculateAbsentDay") AndAlso Worked < Number(Category, "AbsentDayMins") Then
                Log("Absent") = 1
                Status = "Absent"
                StatusCode = "A"
            ElseIf IsSet(Category, "CalculateHalfDay") AndAlso Worked < Number(Category, "HalfDayMins") Then
                Log("Present") = 0.5
                Log("Absent") = 0.5
                Status = "Half Day"
                StatusCode = "½P"
            Else
                Log("Present") = 1
                Status = "Present"
                StatusCode = "P"
            End If
            ' Status and StatusCode are the last keys added. Together with ShiftId, ShiftSName,
            ' ShiftBeginTime, ShiftEndTime and ShiftDuration, they complete the same key set on
            ' every day.
            Log("Status") = Status
            Log("StatusCode") = StatusCode
            Return Log
        End Function

    End Class
End Namespace
