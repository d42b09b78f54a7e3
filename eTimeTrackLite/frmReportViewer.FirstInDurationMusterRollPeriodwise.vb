' Builds per-employee rows of the EmployeeAttendance report table, with one routine for each
' attendance report layout over a date range. Each routine takes one employee, filters the daily
' attendance rows in the first table of dsSource by EmployeeId, and then walks Days+1 consecutive
' dates from Fromdate. For each date it copies the single matching row into numbered day columns
' and adds it to running totals. Day columns are added to the target table only when missing, so
' the first call defines them and later calls reuse them. The finished row is appended only when
' the employee has at least one source row.
Imports eTimeTrackLiteLibrary
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms


Partial Public Class frmReportViewer
    Inherits Form

    ''' <summary>
    ''' Produces one row holding each day's first in-time (column nd1) and out-time (nd2), where n
    ''' is the day number, plus period totals written as strings in PresentDays, AbsentDays,
    ''' WeeklyOff, Holidays, LeaveDays, PayDays, LateBy and TotalDays.
    ''' </summary>
    Private Sub CalculateMonthlyFirstInDetails(ByVal objEmployee As Data.Master.Employee, ByVal Days As Integer, ByVal Fromdate As Date, ByVal dsSource As DataSet, ByRef dsTarget As DataSet)
        Dim dr As DataRow
        Dim i As Integer
        Dim date1 As Date
        dr = dsTarget.Tables("EmployeeAttendance").NewRow
        dr("EmployeeId") = objEmployee.EmployeeId
        dr("EmployeeCode") = objEmployee.EmployeeCode
        dr("EmployeeName") = objEmployee.EmployeeName
        dr("Department") = objEmployee.DepartmentSName
        dr("Company") = objEmployee.CompanySName
        dr("CompanyLogo") = objEmployee.CompanyLogo
        date1 = Fromdate
        Dim TotalDays As Integer = 0
        Dim PresentDays As Double = 0
        Dim AbsentDays As Double = 0
        Dim WeeklyOff As Double = 0
        Dim Holidays As Double = 0
        Dim LeaveDays As Double = 0
        Dim PayDays As Double = 0
        Dim LateByDays As Integer = 0
        Dim dv As DataView
        Dim objDateFormat As New Utilities.DateFormat
        ' The EmployeeId value is concatenated straight into the filter expression as a numeric
        ' literal, so this view holds every source row for this employee across all dates.
        dv = New DataView(dsSource.Tables(0), "EmployeeId=" & objEmployee.EmployeeId, "", DataViewRowState.CurrentRows)
        ' The upper bound is inclusive, so Days+1 dates are visited: with Days = 30 the loop runs
        ' i = 0 to 30, covers 31 dates and uses day columns "1" through "31".
        For i = 0 To Days
            ' A row matches only when its AttendanceDate equals date1 at midnight, using the #...#
            ' date-literal syntax of DataView expressions; ToTable copies the employee's rows
            ' again on every pass.
            Dim dv1 As DataView = New DataView(dv.ToTable, "AttendanceDate=#" & date1.ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)
            ' Columns are created only when missing, so repeated calls for further employees add
            ' nothing. The status column and d3 to d7 are created here but left empty by this
            ' method.
            If dsTarget.Tables("EmployeeAttendance").Columns(CStr(i + 1)) Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add(CStr(i + 1))
            End If
            If dsTarget.Tables("EmployeeAttendance").Columns((i + 1) & "d1") Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add((i + 1) & "d1")
            End If
            If dsTarget.Tables("EmployeeAttendance").Columns((i + 1) & "d2") Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add((i + 1) & "d2")
            End If
            If dsTarget.Tables("EmployeeAttendance").Columns((i + 1) & "d3") Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add((i + 1) & "d3")
            End If
            If dsTarget.Tables("EmployeeAttendance").Columns((i + 1) & "d4") Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add((i + 1) & "d4")
            End If
            If dsTarget.Tables("EmployeeAttendance").Columns((i + 1) & "d5") Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add((i + 1) & "d5")
            End If
            If dsTarget.Tables("EmployeeAttendance").Columns((i + 1) & "d6") Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add((i + 1) & "d6")
            End If
            If dsTarget.Tables("EmployeeAttendance").Columns((i + 1) & "d7") Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add((i + 1) & "d7")
            End If
            ' Exactly one row must match. A date with no row, or with duplicate rows, keeps blank
            ' cells and adds nothing to any total.
            If dv1.Count = 1 Then
                TotalDays = TotalDays + 1
                ' Present, Absent and LeaveDuration are summed as Double, so half days add 0.5.
                ' WeeklyOff and Holiday pass through CInt, which rounds any fractional value.
                PresentDays = PresentDays + CDbl(dv1(0)("Present"))
                AbsentDays = AbsentDays + CDbl(dv1(0)("Absent"))
                WeeklyOff = WeeklyOff + CInt(dv1(0)("WeeklyOff"))
                LeaveDays = LeaveDays + CDbl(dv1(0)("LeaveDuration"))
                Holidays = Holidays + CInt(dv1(0)("Holiday"))
                ' A time of 00:00 is treated as no punch, and the cell stays empty.
                If CDate(dv1(0)("InTime")).ToString("HH:mm") <> "00:00" Then
                    dr((i + 1) & "d1") = CDate(dv1(0)("InTime")).ToString("HH:mm")
                End If
                If CDate(dv1(0)("OutTime")).ToString("HH:mm") <> "00:00" Then
                    ' If the out-punch is flagged as missed, the cell is set blank even though
                    ' OutTime holds a time.
                    If CBool(dv1(0)("MissedOutPunch")) Then
                        dr((i + 1) & "d2") = ""
                    Else
                        dr((i + 1) & "d2") = CDate(dv1(0)("OutTime")).ToString("HH:mm")
                    End If
                End If
                ' PayDays counts only days flagged IsonSpecialOff; the value is turned to text
                ' before CBool, so text such as "True" is accepted as well as a Boolean.
                If CBool(dv1(0)("IsonSpecialOff").ToString) Then
                    PayDays = PayDays + 1
                End If
                ' A day counts as late when its LateBy minutes, after formatting, are not "00:00";
                ' the minutes themselves are not totalled here.
                If objDateFormat.ConvertMinuteToProperFormat(CInt(dv1(0)("LateBy"))) <> "00:00" Then
                    LateByDays = LateByDays + 1
                End If
            End If
            ' The date moves on by one calendar day per pass, keeping day column i+1 aligned with
            ' Fromdate plus i days.
            date1 = DateAdd(DateInterval.Day, 1, date1)
        Next
        ' An employee with no source rows gets no row, although any missing day columns were
        ' already added to the table above.
        If dv.Count > 0 Then
            dr("PresentDays") = CStr(PresentDays)
            dr("AbsentDays") = CStr(AbsentDays)
            dr("WeeklyOff") = CStr(WeeklyOff)
            dr("Holidays") = CStr(Holidays)
            dr("LeaveDays") = CStr(LeaveDays)
            dr("PayDays") = CStr(PayDays)
            dr("LateBy") = CStr(LateByDays)
            dr("TotalDays") = CStr(TotalDays)

            dsTarget.Tables("EmployeeAttendance").Rows.Add(dr)
        End If
    End Sub

    ''' <summary>
    ''' Produces one row with each day's status code (column n), in-time (nd1), out-time (nd2) and
    ''' worked time plus overtime (nd3), and a single LogRecords text holding the period totals.
    ''' </summary>
    Private Sub CalculateBasicWorkingDuration(ByVal objEmployee As Data.Master.Employee, ByVal Days As Integer, ByVal Fromdate As Date, ByVal dsSource As DataSet, ByRef dsTarget As DataSet)
        Dim dr As DataRow
        Dim i As Integer
        Dim date1 As Date
        dr = dsTarget.Tables("EmployeeAttendance").NewRow
        dr("EmployeeId") = objEmployee.EmployeeId
        dr("EmployeeCode") = objEmployee.EmployeeCode
        dr("EmployeeName") = objEmployee.EmployeeName
        dr("Department") = objEmployee.DepartmentSName
        dr("Company") = objEmployee.CompanySName
        dr("CompanyLogo") = objEmployee.CompanyLogo
        date1 = Fromdate
        Dim PresentDays As Double = 0
        Dim AbsentDays As Double = 0

        Dim WeeklyOff As Double = 0
        Dim Holidays As Double = 0
        Dim LeaveDays As Double = 0

        Dim LateByDaysinPeriod As Integer = 0
        Dim LateByMinuteinPeriod As Integer
        Dim earlygoingvalue As Integer = 0

        Dim dv As DataView
        Dim dvColumn As DataView
        Dim OverTotalDurationinPeriod As Double = 0

        Dim dDate As Date
        Dim objDateFormat As New Utilities.DateFormat
        Dim TotalDurationinPeriod As Double = 0
        Dim TotalLateByMin As Double = 0
        Dim strLateByHourString As String
        Dim strLateByMinuteString As String
        Dim strLateByMinuteinPeriodString As String
        dv = New DataView(dsSource.Tables(0), "EmployeeId=" & objEmployee.EmployeeId, "", DataViewRowState.CurrentRows)
        For i = 0 To Days
            dvColumn = New DataView(dv.ToTable, "AttendanceDate=#" & date1.ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)
            If dsTarget.Tables("EmployeeAttendance").Columns(CStr(i + 1)) Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add(CStr(i + 1))
            End If
            If dsTarget.Tables("EmployeeAttendance").Columns((i + 1) & "d1") Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add((i + 1) & "d1")
            End If
            If dsTarget.Tables("EmployeeAttendance").Columns((i + 1) & "d2") Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add((i + 1) & "d2")
            End If
            If dsTarget.Tables("EmployeeAttendance").Columns((i + 1) & "d3") Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add((i + 1) & "d3")
            End If
            If dvColumn.Count = 1 Then
                ' TotalLateByMin sums OverTime minutes and is later shown as Total OT.
                ' OverTotalDurationinPeriod sums Duration minutes and is shown as Total Duration.
                LateByMinuteinPeriod = LateByMinuteinPeriod + CInt(dvColumn(0)("LateBy"))
                OverTotalDurationinPeriod = OverTotalDurationinPeriod + CInt(dvColumn(0)("Duration"))
                TotalLateByMin = TotalLateByMin + CInt(dvColumn(0)("OverTime"))
                ' These are day counts: a day counts once when its LateBy or EarlyBy minutes are
                ' above zero, however many minutes there are.
                If CInt(dvColumn(0)("LateBy")) > 0 Then LateByDaysinPeriod = LateByDaysinPeriod + 1
                If CInt(dvColumn(0)("EarlyBy")) > 0 Then earlygoingvalue = earlygoingvalue + 1
                dr(CStr(i + 1)) = CStr(dvColumn(0)("StatusCode"))

                PresentDays = PresentDays + CDbl(dvColumn(0)("Present"))
                AbsentDays = AbsentDays + CDbl(dvColumn(0)("Absent"))
                WeeklyOff = WeeklyOff + CInt(dvColumn(0)("WeeklyOff"))
                LeaveDays = LeaveDays + CDbl(dvColumn(0)("LeaveDuration"))
                Holidays = Holidays + CInt(dvColumn(0)("Holiday"))
                ' The midnight test and the missed-out-punch blanking follow the same rules as the
                ' first-in routine.
                dDate = CDate(dvColumn(0)("InTime"))
                If dDate.ToString("HH:mm") <> "00:00" Then
                    dr((i + 1) & "d1") = CDate(dvColumn(0)("InTime")).ToString("HH:mm")
                End If
                dDate = CDate(dvColumn(0)("OutTime"))
                If dDate.ToString("HH:mm") <> "00:00" Then
                    If CBool(dvColumn(0)("MissedOutPunch")) Then
                        dr((i + 1) & "d2") = ""
                    Else
                        dr((i + 1) & "d2") = CDate(dvColumn(0)("OutTime")).ToString("HH:mm")
                    End If

                End If
                ' The nd3 cell first holds raw minutes, then adds overtime, then is formatted. For
                ' example, Duration 480 and OverTime 60 give 540, which is passed to
                ' ConvertMinuteToProperFormat; a zero duration with OverTime 30 gives 30.
                If objDateFormat.ConvertMinuteToProperFormat(CInt(dvColumn(0)("Duration"))) <> "00:00" Then
                    dr((i + 1) & "d3") = CInt(dvColumn(0)("Duration"))
                Else
                    dr((i + 1) & "d3") = ""
                End If

                Dim Overtime As Integer = CInt(dvColumn(0)("OverTime"))
                If Overtime <> 0 Then
                    ' The empty string marks "no duration yet", so overtime either replaces it or
                    ' is added to the stored minute count.
                    If dr((i + 1) & "d3") = "" Then
                        dr((i + 1) & "d3") = Overtime
                    Else
                        dr((i + 1) & "d3") = CInt(dr((i + 1) & "d3")) + Overtime
                    End If
                End If
                ' A day with neither duration nor overtime shows "00:00" instead of an empty cell.
                If dr((i + 1) & "d3") <> "" Then
                    dr((i + 1) & "d3") = objDateFormat.ConvertMinuteToProperFormat(CInt(dr((i + 1) & "d3")))
                Else
                    dr((i + 1) & "d3") = "00:00"
                End If
            End If
            date1 = DateAdd(DateInterval.Day, 1, date1)
        Next
        ' strLateByMinuteString holds the formatted overtime total and strLateByHourString the
        ' formatted duration total; the names are not matched to their contents.
        strLateByMinuteString = objDateFormat.ConvertMinuteToProperFormat(TotalLateByMin)
        strLateByHourString = objDateFormat.ConvertMinuteToProperFormat(OverTotalDurationinPeriod)
        strLateByMinuteinPeriodString = objDateFormat.ConvertMinuteToProperFormat(LateByMinuteinPeriod)
        ' The text mixes formatted minute totals with raw day counts. It is built even for
        ' employees with no rows, but in that case the row is discarded below.
        dr("LogRecords") = " Total Duration: " & strLateByHourString & " Hrs. Total OT: " & strLateByMinuteString & " Hrs. Present: " & CStr(PresentDays) & " Absent: " & CStr(AbsentDays) & " WeeklyOff: " & CStr(WeeklyOff) & " Holidays: " & CStr(Holidays) & " Leaves Taken: " & CStr(LeaveDays) & " Late By Hrs: " & strLateByMinuteinPeriodString & " Late By Days: " & LateByDaysinPeriod & " Early going By Days: " & earlygoingvalue
        If dv.Count > 0 Then
            dsTarget.Tables("EmployeeAttendance").Rows.Add(dr)
        End If
    End Sub

    ''' <summary>
    ''' Produces one muster-roll row with the employee's details, the shift and break times from one
    ''' qualifying day, a status code per day column, and numeric PresentDays and LeaveTaken totals.
    ''' </summary>
    Private Sub CalculateBasicMusterRoll(ByVal objEmployee As Data.Master.Employee, ByVal Days As Integer, ByVal Fromdate As Date, ByVal dsSource As DataSet, ByRef dsTarget As DataSet)
        Dim dr As DataRow
        Dim i As Integer
        Dim ShiftDetailsAdded As Boolean
        Dim PresentDays As Double
        Dim LeaveDays As Double
        Dim date1 As Date
        dr = dsTarget.Tables("EmployeeAttendance").NewRow
        dr("EmployeeId") = objEmployee.EmployeeId
        dr("EmployeeCode") = objEmployee.EmployeeCode
        dr("EmployeeName") = objEmployee.EmployeeName
        dr("Department") = objEmployee.DepartmentSName
        ' Company is the short name and the address joined by a comma.
        dr("Company") = objEmployee.CompanySName & "," & objEmployee.CompanyAddress
        dr("Designation") = objEmployee.Designation
        dr("CompanyLogo") = objEmployee.CompanyLogo
        ' Only the exact text "Female" maps to "F"; any other value, including empty text, gives
        ' "M".
        If objEmployee.Gender = "Female" Then
            dr("Sex") = "F"
        Else
            dr("Sex") = "M"
        End If

        ' A DOB of 1900-01-01 counts as not recorded, and Age is then left unset.
        If objEmployee.DOB.ToString("yyyy-MM-dd") <> "1900-01-01" Then
            ' DateDiff by year counts calendar-year changes, so one is taken off when the birthday
            ' has not yet come this year, giving completed years.
            Dim AgeYears As Long = DateDiff(DateInterval.Year, objEmployee.DOB, Now.Date)
            If objEmployee.DOB.AddYears(CInt(AgeYears)) > Now.Date Then AgeYears = AgeYears - 1
            dr("Age") = AgeYears
        End If

        dr("Designation") = objEmployee.Designation

        i = 0
        date1 = Fromdate
        PresentDays = 0
        LeaveDays = 0
        Dim dv As DataView
        Dim dvColumn As DataView
        Dim objDateFormat As New Utilities.DateFormat
        ShiftDetailsAdded = False
        dv = New DataView(dsSource.Tables(0), "EmployeeId=" & objEmployee.EmployeeId, "", DataViewRowState.CurrentRows)
        For i = 0 To Days
            dvColumn = New DataView(dv.ToTable, "AttendanceDate=#" & date1.ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)
            ' Only the per-day status columns are created here; this layout has no nd1 to nd3
            ' cells.
            If dsTarget.Tables("EmployeeAttendance").Columns(CStr(i + 1)) Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add(CStr(i + 1))
            End If
            If dvColumn.Count = 1 Then
                ' Shift and break times come from the first matching day whose ShiftId is not 1, 3
                ' or 4. The flag stops later days from overwriting them, and if no day qualifies
                ' these cells stay empty.
                If Not ShiftDetailsAdded And Not (CInt(dvColumn(0)("ShiftId")) = 1 Or CInt(dvColumn(0)("ShiftId")) = 3 Or CInt(dvColumn(0)("ShiftId")) = 4) Then
                    dr("ShiftBeginTime") = CStr(dvColumn(0)("BeginTime"))
                    dr("ShiftEndTime") = CStr(dvColumn(0)("EndTime"))
                    ' Break times can be null in the source, so each is copied only when present.
                    If Not IsDBNull(dvColumn(0)("Break1BeginTime")) Then
                        dr("BreakBeginTime") = CStr(dvColumn(0)("Break1BeginTime"))
                    End If
                    If Not IsDBNull(dvColumn(0)("Break1EndTime")) Then
                        dr("BreakEndTime") = CStr(dvColumn(0)("Break1EndTime"))
                    End If

                    ShiftDetailsAdded = True
                End If
                dr(CStr(i + 1)) = CStr(dvColumn(0)("StatusCode"))
                ' A weekly off or a holiday counts as a full present day, checked in that order
                ' before Present. For example, a day with WeeklyOff = 1 and Present = 0.5 adds 1,
                ' not 1.5.
                If CDbl(dvColumn(0)("WeeklyOff")) = 1 Then
                    PresentDays = PresentDays + CDbl(dvColumn(0)("WeeklyOff"))
                ElseIf CDbl(dvColumn(0)("Holiday")) = 1 Then
                    PresentDays = PresentDays + CDbl(dvColumn(0)("Holiday"))
                Else
                    PresentDays = PresentDays + CDbl(dvColumn(0)("Present"))
                End If

                ' Leave is counted separately and is not part of PresentDays.
                LeaveDays = LeaveDays + CDbl(dvColumn(0)("LeaveDuration"))
            End If
            date1 = DateAdd(DateInterval.Day, 1, date1)
        Next
        ' The totals are stored as numbers here, while the other routines store text.
        dr("LeaveTaken") = LeaveDays
        dr("PresentDays") = PresentDays

        ' Same rule as the other layouts: no source rows for the employee means no row is
        ' appended.
        If dv.Count > 0 Then
            dsTarget.Tables("EmployeeAttendance").Rows.Add(dr)
        End If

    End Sub



    ''' <summary>
    ''' Produces the same LogRecords period totals as the working-duration layout, but the day cells
    ''' hold the status code and the P1Status, P2Status and P3Status values instead of punch times.
    ''' </summary>
    Private Sub CalculatePeriodwiseReportSummary(ByVal objEmployee As Data.Master.Employee, ByVal Days As Integer, ByVal Fromdate As Date, ByVal dsSource As DataSet, ByRef dsTarget As DataSet)
        Dim dr As DataRow
        Dim i As Integer
        Dim date1 As Date
        dr = dsTarget.Tables("EmployeeAttendance").NewRow
        dr("EmployeeId") = objEmployee.EmployeeId
        dr("EmployeeCode") = objEmployee.EmployeeCode
        dr("EmployeeName") = objEmployee.EmployeeName
        dr("Department") = objEmployee.DepartmentSName
        dr("Company") = objEmployee.CompanySName
        dr("CompanyLogo") = objEmployee.CompanyLogo
        date1 = Fromdate
        Dim PresentDays As Double = 0
        Dim AbsentDays As Double = 0

        Dim WeeklyOff As Double = 0
        Dim Holidays As Double = 0
        Dim LeaveDays As Double = 0

        Dim LateByDaysinPeriod As Integer = 0
        Dim LateByMinuteinPeriod As Integer
        Dim earlygoingvalue As Integer = 0

        Dim dv As DataView
        Dim dvColumn As DataView
        Dim OverTotalDurationinPeriod As Double = 0

        Dim objDateFormat As New Utilities.DateFormat
        Dim TotalDurationinPeriod As Double = 0
        Dim TotalLateByMin As Double = 0
        Dim strLateByHourString As String
        Dim strLateByMinuteString As String
        Dim strLateByMinuteinPeriodString As String
        dv = New DataView(dsSource.Tables(0), "EmployeeId=" & objEmployee.EmployeeId, "", DataViewRowState.CurrentRows)
        For i = 0 To Days
            dvColumn = New DataView(dv.ToTable, "AttendanceDate=#" & date1.ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)
            If dsTarget.Tables("EmployeeAttendance").Columns(CStr(i + 1)) Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add(CStr(i + 1))
            End If
            If dsTarget.Tables("EmployeeAttendance").Columns((i + 1) & "d1") Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add((i + 1) & "d1")
            End If
            If dsTarget.Tables("EmployeeAttendance").Columns((i + 1) & "d2") Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add((i + 1) & "d2")
            End If
            If dsTarget.Tables("EmployeeAttendance").Columns((i + 1) & "d3") Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add((i + 1) & "d3")
            End If
            If dvColumn.Count = 1 Then
                ' These totals accumulate exactly as in CalculateBasicWorkingDuration, including
                ' OverTime summed into TotalLateByMin.
                LateByMinuteinPeriod = LateByMinuteinPeriod + CInt(dvColumn(0)("LateBy"))
                OverTotalDurationinPeriod = OverTotalDurationinPeriod + CInt(dvColumn(0)("Duration"))
                TotalLateByMin = TotalLateByMin + CInt(dvColumn(0)("OverTime"))
                If CInt(dvColumn(0)("LateBy")) > 0 Then LateByDaysinPeriod = LateByDaysinPeriod + 1
                If CInt(dvColumn(0)("EarlyBy")) > 0 Then earlygoingvalue = earlygoingvalue + 1
                PresentDays = PresentDays + CDbl(dvColumn(0)("Present"))
                AbsentDays = AbsentDays + CDbl(dvColumn(0)("Absent"))
                WeeklyOff = WeeklyOff + CInt(dvColumn(0)("WeeklyOff"))
                LeaveDays = LeaveDays + CDbl(dvColumn(0)("LeaveDuration"))
                Holidays = Holidays + CInt(dvColumn(0)("Holiday"))
                ' The status values are copied as text without any formatting or empty-value
                ' handling.
                dr(CStr(i + 1)) = CStr(dvColumn(0)("StatusCode"))
                dr((i + 1) & "d1") = CStr(dvColumn(0)("P1Status"))
                dr((i + 1) & "d2") = CStr(dvColumn(0)("P2Status"))
                dr((i + 1) & "d3") = CStr(dvColumn(0)("P3Status"))

            End If
            date1 = DateAdd(DateInterval.Day, 1, date1)
        Next
        ' The formatting and the LogRecords layout repeat the working-duration routine, so a
        ' change to one summary format usually needs the same change here.
        strLateByMinuteString = objDateFormat.ConvertMinuteToProperFormat(TotalLateByMin)
        strLateByHourString = objDateFormat.ConvertMinuteToProperFormat(OverTotalDurationinPeriod)
        strLateByMinuteinPeriodString = objDateFormat.ConvertMinuteToProperFormat(LateByMinuteinPeriod)
        dr("LogRecords") = " Total Duration: " & strLateByHourString & " Hrs. Total OT: " & strLateByMinuteString & " Hrs. Present: " & CStr(PresentDays) & " Absent: " & CStr(AbsentDays) & " WeeklyOff: " & CStr(WeeklyOff) & " Holidays: " & CStr(Holidays) & " Leaves Taken: " & CStr(LeaveDays) & " Late By Hrs: " & strLateByMinuteinPeriodString & " Late By Days: " & LateByDaysinPeriod & " Early going By Days: " & earlygoingvalue
        ' The row reaches the report table only when the employee has at least one attendance row
        ' in dsSource.
        If dv.Count > 0 Then
            dsTarget.Tables("EmployeeAttendance").Rows.Add(dr)
        End If
    End Sub
End Class
