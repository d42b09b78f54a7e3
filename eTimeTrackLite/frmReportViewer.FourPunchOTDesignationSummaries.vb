' Three helpers each build one row of the "EmployeeAttendance" table in a target DataSet from the
' attendance rows in the first table of a source DataSet. Each walks the dates from Fromdate
' through Fromdate plus Days, so the range is inclusive. Per-day columns are named by the 1-based
' day number plus an optional suffix such as "d6". They are created on demand, so one shared
' dsTarget keeps every column any earlier call added. The first helper builds a detailed
' four-punch grid with a text summary, the second builds overtime and pay-day totals, and the
' third counts fully present rows per day for a designation within a company.
Imports eTimeTrackLiteLibrary
Imports Microsoft.Reporting.WinForms
Imports System.IO
Imports Microsoft.Office.Interop
Imports System.Data.OleDb

Partial Public Class frmReportViewer
    Inherits Form

    ''' <summary>
    ''' Builds one employee row with these columns per day. "n" holds the status code, "nd1" and
    ''' "nd2" the first two punches, "nd3" the duration, "nd4" and "nd5" the late and early minutes,
    ''' "nd6" the overtime, "nd7" the shift, and "nd8" and "nd9" the later punches. Period totals go
    ''' into LogRecords as a single text line. Days=30 walks 31 dates.
    ''' </summary>
    Private Sub CalculateDetailedWorkingDurationFourPunch(ByVal objEmployee As Data.Master.Employee, ByVal Days As Integer, ByVal Fromdate As DateTime, ByVal dsSource As DataSet, ByRef dsTarget As DataSet)

        Dim drTarget As DataRow = dsTarget.Tables("EmployeeAttendance").NewRow()
        drTarget("EmployeeId") = objEmployee.EmployeeId
        drTarget("EmployeeCode") = objEmployee.EmployeeCode
        drTarget("EmployeeName") = objEmployee.EmployeeName
        drTarget("Department") = objEmployee.DepartmentSName
        drTarget("Company") = objEmployee.CompanySName
        drTarget("CompanyLogo") = objEmployee.CompanyLogo
        ' The existence check uses the application's directory path with backslashes, while the
        ' stored value is a file URI built from the AppDomain base directory. When the employee
        ' photo is absent, noPhoto.jpg is referenced instead.
        If File.Exists(My.Application.Info.DirectoryPath & "\Photos\" & objEmployee.EmployeeCode & ".jpg") = True Then
            drTarget("EmployeeImage") = "file:///" & AppDomain.CurrentDomain.BaseDirectory & "Photos/" & objEmployee.EmployeeCode & ".jpg"
        Else
            drTarget("EmployeeImage") = "file:///" & AppDomain.CurrentDomain.BaseDirectory & "Photos/noPhoto.jpg"
        End If

        ' Counter is the zero-based day offset. Column names use Counter + 1, so Fromdate itself
        ' fills column "1" and its "1dN" companions.
        Dim Counter As Integer = 0
        Dim dtInDate As DateTime = Fromdate
        Dim InPresent As Double = 0
        Dim InAbsent As Double = 0
        Dim InWeeklyOff As Double = 0
        Dim InHoliday As Double = 0
        Dim InLeaveTaken As Double = 0
        Dim InTotalDuration As Double = 0
        Dim InTotalOverTime As Double = 0
        Dim InLateBy As Integer = 0
        Dim InEarlyBy As Integer = 0
        ' These two start at zero by VB default and sum late and early minutes. InLateBy and
        ' InEarlyBy instead count the days that had any late or early minutes.
        Dim InLateByMinutes As Integer
        Dim InEarlyByMinutes As Integer
        Dim objDateFormat As New Utilities.DateFormat
        Dim InTotalDurationOT As Double = 0
        Dim InAvgHrs As Double = 0
        ' Restricts the source to this employee's rows; the numeric id is concatenated directly
        ' into the filter expression.
        Dim dvSource As New DataView(dsSource.Tables(0), "EmployeeId=" & objEmployee.EmployeeId, "", DataViewRowState.CurrentRows)
        While Counter <= Days

            ' The date literal #yyyy-MM-dd# selects one calendar day from a fresh copy of the
            ' employee's rows. Only an exact single match is used later, so a date with no row or
            ' with duplicate rows leaves that day's cells empty and adds nothing to the totals.
            Dim dvDetailSource As New DataView(dvSource.ToTable, "AttendanceDate=#" & dtInDate.ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)
            Dim strPunchRecord As String = ""
            ' All ten day columns are ensured before the record check. This way a day without
            ' attendance still has its columns, and later employees reuse them.
            If dsTarget.Tables("EmployeeAttendance").Columns.Item(CStr(Counter + 1)) Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add(CStr(Counter + 1))
            End If
            If dsTarget.Tables("EmployeeAttendance").Columns.Item(Counter + 1 & "d1") Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add(Counter + 1 & "d1")
            End If
            If dsTarget.Tables("EmployeeAttendance").Columns.Item(Counter + 1 & "d2") Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add(Counter + 1 & "d2")
            End If
            If dsTarget.Tables("EmployeeAttendance").Columns.Item(Counter + 1 & "d3") Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add(Counter + 1 & "d3")
            End If
            If dsTarget.Tables("EmployeeAttendance").Columns.Item(Counter + 1 & "d4") Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add(Counter + 1 & "d4")
            End If
            If dsTarget.Tables("EmployeeAttendance").Columns.Item(Counter + 1 & "d5") Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add(Counter + 1 & "d5")
            End If
            If dsTarget.Tables("EmployeeAttendance").Columns.Item(Counter + 1 & "d6") Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add(Counter + 1 & "d6")
            End If
            If dsTarget.Tables("EmployeeAttendance").Columns.Item(Counter + 1 & "d7") Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add(Counter + 1 & "d7")
            End If
            If dsTarget.Tables("EmployeeAttendance").Columns.Item(Counter + 1 & "d8") Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add(Counter + 1 & "d8")
            End If
            If dsTarget.Tables("EmployeeAttendance").Columns.Item(Counter + 1 & "d9") Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add(Counter + 1 & "d9")
            End If
            If dvDetailSource.Count = 1 Then
                ' Late and early minutes are summed for the totals before any formatting happens.
                InLateByMinutes = InLateByMinutes + CInt(dvDetailSource.Item(0)("LateBy"))
                InEarlyByMinutes = InEarlyByMinutes + CInt(dvDetailSource.Item(0)("EarlyBy"))

                drTarget(CStr(Counter + 1)) = CStr(dvDetailSource.Item(0)("StatusCode"))

                InPresent = InPresent + CDbl(dvDetailSource.Item(0)("Present"))
                InAbsent = InAbsent + CDbl(dvDetailSource.Item(0)("Absent"))
                ' WeeklyOff and Holiday go through CInt, which rounds a fractional value. Present,
                ' Absent and LeaveDuration keep their fractions through CDbl.
                InWeeklyOff = InWeeklyOff + CInt(dvDetailSource.Item(0)("WeeklyOff"))
                InLeaveTaken = InLeaveTaken + CDbl(dvDetailSource.Item(0)("LeaveDuration"))
                InHoliday = InHoliday + CInt(dvDetailSource.Item(0)("Holiday"))

                ' The punch slots d1, d2, d8 and d9 are reset to empty strings, so slots no punch
                ' fills show blank rather than null.
                drTarget(Counter + 1 & "d1") = ""
                drTarget(Counter + 1 & "d2") = ""

                drTarget(Counter + 1 & "d8") = ""
                drTarget(Counter + 1 & "d9") = ""

                ' PunchRecords is a comma-separated list of entries. In each entry, the first two
                ' ':'-separated parts are taken as hour and minute, so an entry beginning "09:05"
                ' displays as 09:05.
                strPunchRecord = CStr(dvDetailSource.Item(0)("PunchRecords"))
                strPunchRecord = strPunchRecord.Trim

                If strPunchRecord <> "" Then
                    Dim strMultiReportPoint As String
                    strPunchRecord = strPunchRecord
                    ' Dropping trailing commas keeps a final separator from producing an empty
                    ' last element, which would otherwise be counted as a punch.
                    strMultiReportPoint = strPunchRecord.TrimEnd(",")
                    Dim strArr() As String = strMultiReportPoint.Split(",")
                    ' With a single punch, only the first slot d1 is filled.
                    If strArr.Length = 1 Then
                        Dim strArrIn2() As String = strArr(0).ToString.Split(":")
                        Dim strCheckTime As String = strArrIn2(0).ToString & ":" & strArrIn2(1).ToString
                        ' A time that formats as 00:00 is treated as no punch and left blank; the
                        ' same rule applies to every slot below.
                        If CDate(strCheckTime).ToString("HH:mm") <> "00:00" Then
                            drTarget(Counter + 1 & "d1") = CDate(strCheckTime).ToString("HH:mm")
                        End If


                    ElseIf strArr.Length = 2 Then
                        Dim strArrIn2() As String = strArr(0).ToString.Split(":")
                        Dim strCheckTime As String = strArrIn2(0).ToString & ":" & strArrIn2(1).ToString
                        If CDate(strCheckTime).ToString("HH:mm") <> "00:00" Then
                            drTarget(Counter + 1 & "d1") = CDate(strCheckTime).ToString("HH:mm")
                        End If

                        Dim strArrOutTime() As String = strArr(1).ToString.Split(":")

                        Dim strCheckOutSidePTime As String = strArrOutTime(0).ToString & ":" & strArrOutTime(1).ToString
                        ' With exactly two punches, the second is hidden when its third part
                        ' contains "SE" and the row's MissedOutPunch flag is true. The entry must
                        ' have at least three ':'-separated parts here or the index lookup fails.
                        If strArrOutTime(2).ToString.Contains("SE") And CBool(dvDetailSource.Item(0)("MissedOutPunch")) Then
                        Else
                            If CDate(strCheckOutSidePTime).ToString("HH:mm") <> "00:00" Then
                                drTarget(Counter + 1 & "d2") = CDate(strCheckOutSidePTime).ToString("HH:mm")
                            End If
                        End If

                    ElseIf strArr.Length = 3 Then

                        ' With three punches, the first goes to d1, the second to d2 and the third
                        ' to d8; d9 stays blank.
                        Dim strArrIn2() As String = strArr(0).ToString.Split(":")
                        Dim strCheckTime As String = strArrIn2(0).ToString & ":" & strArrIn2(1).ToString
                        If CDate(strCheckTime).ToString("HH:mm") <> "00:00" Then
                            drTarget(Counter + 1 & "d1") = CDate(strCheckTime).ToString("HH:mm")
                        End If

                        Dim strArrOutTime() As String = strArr(1).ToString.Split(":")

                        Dim strCheckOutSidePTime As String = strArrOutTime(0).ToString & ":" & strArrOutTime(1).ToString
                        If CDate(strCheckOutSidePTime).ToString("HH:mm") <> "00:00" Then
                            drTarget(Counter + 1 & "d2") = CDate(strCheckOutSidePTime).ToString("HH:mm")
                        End If


                        Dim strArrOutToInTime() As String = strArr(2).ToString.Split(":")

                        Dim strCheckOTIPTime As String = strArrOutToInTime(0).ToString & ":" & strArrOutToInTime(1).ToString
                        If CDate(strCheckOTIPTime).ToString("HH:mm") <> "00:00" Then
                            drTarget(Counter + 1 & "d8") = CDate(strCheckOTIPTime).ToString("HH:mm")
                        End If

                    ElseIf strArr.Length > 3 Then
                        ' With four or more punches, d1 and d2 take the first two, d8 the
                        ' second-to-last and d9 the last. For five punches p1 to p5, this gives
                        ' d1=p1, d2=p2, d8=p4, d9=p5, and p3 is not shown.
                        Dim strArrIn2() As String = strArr(0).ToString.Split(":")
                        Dim strCheckTime As String = strArrIn2(0).ToString & ":" & strArrIn2(1).ToString
                        If CDate(strCheckTime).ToString("HH:mm") <> "00:00" Then
                            drTarget(Counter + 1 & "d1") = CDate(strCheckTime).ToString("HH:mm")
                        End If

                        Dim strArrOutTime() As String = strArr(1).ToString.Split(":")

                        Dim strCheckOutSidePTime As String = strArrOutTime(0).ToString & ":" & strArrOutTime(1).ToString
                        If CDate(strCheckOutSidePTime).ToString("HH:mm") <> "00:00" Then
                            drTarget(Counter + 1 & "d2") = CDate(strCheckOutSidePTime).ToString("HH:mm")
                        End If


                        Dim strArrOutToInTime() As String = strArr(strArr.Length - 2).ToString.Split(":")

                        Dim strCheckOTIPTime As String = strArrOutToInTime(0).ToString & ":" & strArrOutToInTime(1).ToString
                        If CDate(strCheckOTIPTime).ToString("HH:mm") <> "00:00" Then
                            drTarget(Counter + 1 & "d8") = CDate(strCheckOTIPTime).ToString("HH:mm")
                        End If

                        Dim strArrLastTime() As String = strArr(strArr.Length - 1).ToString.Split(":")

                        Dim strCheckLastTime As String = strArrLastTime(0).ToString & ":" & strArrLastTime(1).ToString
                        If CDate(strCheckLastTime).ToString("HH:mm") <> "00:00" Then
                            drTarget(Counter + 1 & "d9") = CDate(strCheckLastTime).ToString("HH:mm")
                        End If
                    End If
                End If
                ' Duration is in minutes. A formatted zero is written explicitly as 00:00, so
                ' every day with a record shows a duration cell.
                If objDateFormat.ConvertMinuteToProperFormat(CInt(dvDetailSource.Item(0)("Duration"))) <> "00:00" Then
                    drTarget(Counter + 1 & "d3") = objDateFormat.ConvertMinuteToProperFormat(CInt(dvDetailSource.Item(0)("Duration")))
                Else
                    drTarget(Counter + 1 & "d3") = "00:00"
                End If
                ' OverTime is converted implicitly to Integer. Only non-zero values are written to
                ' d6 and added to the total, so zero-overtime days leave d6 unset.
                Dim OverTimeValueSummary As Integer = dvDetailSource.Item(0)("OverTime")
                If OverTimeValueSummary <> 0 Then
                    Dim OverTimeSummary As String = objDateFormat.ConvertMinuteToProperFormat(OverTimeValueSummary)
                    drTarget(Counter + 1 & "d6") = OverTimeSummary
                    InTotalOverTime = InTotalOverTime + OverTimeValueSummary
                End If

                ' A non-zero late value is written formatted and counts as one late day; early
                ' leaving below follows the same rule.
                If objDateFormat.ConvertMinuteToProperFormat(CInt(dvDetailSource.Item(0)("LateBy"))) <> "00:00" Then
                    drTarget(Counter + 1 & "d4") = objDateFormat.ConvertMinuteToProperFormat(CInt(dvDetailSource.Item(0)("LateBy")))
                    InLateBy = InLateBy + 1
                End If

                If objDateFormat.ConvertMinuteToProperFormat(CInt(dvDetailSource.Item(0)("EarlyBy"))) <> "00:00" Then
                    drTarget(Counter + 1 & "d5") = objDateFormat.ConvertMinuteToProperFormat(CInt(dvDetailSource.Item(0)("EarlyBy")))
                    InEarlyBy = InEarlyBy + 1
                End If
                ' The shift short name is copied only when it is non-empty.
                If CStr(dvDetailSource.Item(0)("ShiftSName")) <> "" Then
                    drTarget(Counter + 1 & "d7") = CStr(dvDetailSource.Item(0)("ShiftSName"))

                End If
                ' Work duration is accumulated in minutes, separately from overtime.
                InTotalDuration = InTotalDuration + CInt(dvDetailSource.Item(0)("Duration"))
            End If

            ' The date and the counter advance together, keeping column "Counter+1" aligned with
            ' dtInDate.
            dtInDate = DateAdd(DateInterval.Day, 1, dtInDate)
            Counter = Counter + 1
        End While

        ' Combined minutes of work plus overtime, used both for the "(+OT)" figure and for the
        ' average.
        InTotalDurationOT = InTotalOverTime + InTotalDuration
        Dim InOverTime As String = objDateFormat.ConvertMinuteToProperFormat(InTotalOverTime)
        Dim InDuration As String = objDateFormat.ConvertMinuteToProperFormat(InTotalDuration)
        Dim InLateBYMin As String = objDateFormat.ConvertMinuteToProperFormat(InLateByMinutes)
        Dim InEarlyBYMin As String = objDateFormat.ConvertMinuteToProperFormat(InEarlyByMinutes)
        Dim InTotalDurationOT1 As String = objDateFormat.ConvertMinuteToProperFormat(InTotalDurationOT)
        Dim strAvgHrs As String = "00:00"
        ' The average divides combined minutes by present days. For example, 2400 minutes over 5
        ' present days gives 480 minutes before formatting. With no present days, or no minutes at
        ' all, it stays "00:00".
        If InTotalDurationOT > 0 Then
            If InPresent > 0 Then
                InAvgHrs = InTotalDurationOT / InPresent
                strAvgHrs = objDateFormat.ConvertMinuteToProperFormat(InAvgHrs)
            Else
                strAvgHrs = "00:00"
            End If
        End If
        drTarget("LogRecords") = " Total Work Duration: " & InDuration & " Hrs." & " Total OT: " & InOverTime & " Hrs." & " Present: " & InPresent & " Absent: " & InAbsent & " WeeklyOff: " & InWeeklyOff & " Holidays: " & InHoliday & " Leaves Taken: " & InLeaveTaken & " Late By Hrs: " & InLateBYMin & " Late By Days: " & InLateBy & " Early By Hrs: " & InEarlyBYMin & " Early going By Days: " & InEarlyBy & " Total Duration(+OT): " & InTotalDurationOT1 & " Average Working Hrs: " & strAvgHrs

        ' The row is added only if the employee had any source rows. The day columns were added to
        ' the table either way.
        If dvSource.Count > 0 Then
            dsTarget.Tables("EmployeeAttendance").Rows.Add(drTarget)
        End If
    End Sub

    ''' <summary>
    ''' Builds one employee row with per-day overtime in "nd6" and minute totals. For "OT Summary",
    ''' the row is added only when total overtime is positive. Any other ReportType adds it when
    ''' overtime or duration is positive, and also stores PayDays as their combined minutes.
    ''' </summary>
    Private Sub CalculateOTSummary(ByVal objEmployee As Data.Master.Employee, ByVal Days As Integer, ByVal Fromdate As DateTime, ByVal dsSource As DataSet, ByRef dsTarget As DataSet, ByVal ReportType As String)

        Dim drTarget As DataRow = dsTarget.Tables("EmployeeAttendance").NewRow()
        drTarget("EmployeeId") = objEmployee.EmployeeId
        drTarget("EmployeeCode") = objEmployee.EmployeeCode
        drTarget("EmployeeName") = objEmployee.EmployeeName
        drTarget("Department") = objEmployee.DepartmentSName
        drTarget("Company") = objEmployee.CompanySName
        drTarget("CompanyLogo") = objEmployee.CompanyLogo
        Dim Counter As Integer = 0
        Dim dtInDate As DateTime = Fromdate
        Dim TotalOverTime As Double = 0
        Dim TotalDuration As Double = 0
        Dim PayDays As Double = 0
        Dim objDateFormat As New Utilities.DateFormat
        Dim dvSource As New DataView(dsSource.Tables(0), "EmployeeId=" & objEmployee.EmployeeId, "", DataViewRowState.CurrentRows)
        While Counter <= Days

            ' As in the detailed grid, only a date with exactly one matching row contributes.
            Dim dvDetailSource As New DataView(dvSource.ToTable, "AttendanceDate=#" & dtInDate.ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)

            ' Only the d6 column is ensured here, since this summary fills nothing else per day.
            If dsTarget.Tables("EmployeeAttendance").Columns.Item(Counter + 1 & "d6") Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add(Counter + 1 & "d6")
            End If
            If dvDetailSource.Count = 1 Then
                ' Both fields are converted implicitly to Integer minutes.
                Dim OverTimeValue As Integer = dvDetailSource.Item(0)("OverTime")
                Dim DurationValue As Integer = dvDetailSource.Item(0)("Duration")
                If OverTimeValue <> 0 Then
                    Dim OverTime As String = objDateFormat.ConvertMinuteToProperFormat(OverTimeValue)
                    drTarget(Counter + 1 & "d6") = OverTime
                    TotalOverTime = TotalOverTime + OverTimeValue
                End If
                ' Zero durations are skipped, which leaves the sum unchanged either way.
                If DurationValue <> 0 Then
                    TotalDuration = TotalDuration + DurationValue
                End If
            End If

            dtInDate = DateAdd(DateInterval.Day, 1, dtInDate)
            Counter = Counter + 1
        End While
        ' ReportType is compared as an exact, case-sensitive string.
        If ReportType = "OT Summary" Then
            If TotalOverTime > 0 Then
                Dim OverTimeSummary As String = objDateFormat.ConvertMinuteToProperFormat(TotalOverTime)
                ' TotalDays holds formatted total work minutes, not a count of days.
                Dim TotalDaysSummary As String = objDateFormat.ConvertMinuteToProperFormat(TotalDuration)
                drTarget("LogRecords") = OverTimeSummary
                drTarget("TotalDays") = TotalDaysSummary
                If dvSource.Count > 0 Then
                    dsTarget.Tables("EmployeeAttendance").Rows.Add(drTarget)
                End If
            End If
        Else
            If TotalOverTime > 0 Or TotalDuration > 0 Then
                Dim OverTimeSummary As String = objDateFormat.ConvertMinuteToProperFormat(TotalOverTime)
                Dim TotalDaysSummary As String = objDateFormat.ConvertMinuteToProperFormat(TotalDuration)
                ' PayDays is overtime plus work minutes. For example, 600 overtime minutes and
                ' 9600 work minutes give 10200 minutes before formatting.
                PayDays = TotalOverTime + TotalDuration
                drTarget("LogRecords") = OverTimeSummary
                drTarget("TotalDays") = TotalDaysSummary
                drTarget("PayDays") = objDateFormat.ConvertMinuteToProperFormat(PayDays)
                ' Even when the totals qualify, the row still needs source rows for this employee
                ' to be added.
                If dvSource.Count > 0 Then
                    dsTarget.Tables("EmployeeAttendance").Rows.Add(drTarget)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds one row per designation within a company. The designation is stored in EmployeeId and
    ''' the supplied employee-total text in EmployeeCode. Each day's "nd6" cell holds the number of
    ''' source rows that are present with no absence, leave, holiday or weekly off, and TotalDays
    ''' holds the sum of those counts.
    ''' </summary>
    Private Sub CalculateMonthlySheetDesignationSummary(ByVal strCompany As String, ByVal strDesignation As String, ByVal strTotalEmployee As String, ByVal Days As Integer, ByVal Fromdate As DateTime, ByVal dsSource As DataSet, ByRef dsTarget As DataSet)
        Dim drTarget As DataRow = dsTarget.Tables("EmployeeAttendance").NewRow()
        drTarget("EmployeeId") = strDesignation
        drTarget("EmployeeCode") = strTotalEmployee
        Dim Counter As Integer = 0
        Dim dtInDate As DateTime = Fromdate
        Dim TotalOverTime As Double = 0
        Dim TotalDuration As Double = 0
        Dim PayDays As Double = 0
        Dim objDateFormat As New Utilities.DateFormat
        Dim insertrecord As Boolean = False
        ' Single quotes in both values are doubled so the filter string literals stay valid.
        ' CompanyId is compared as a quoted string.
        Dim dvSource As New DataView(dsSource.Tables(0), "Designation='" & Replace(strDesignation, "'", "''") & "' and CompanyId='" & Replace(strCompany, "'", "''") & "'", "", DataViewRowState.CurrentRows)
        If dvSource.Count > 0 Then
            ' The company short name is taken from the first matching row, so the row assumes all
            ' matches share one company.
            drTarget("Company") = dvSource.Item(0)("CompanySName")
            While Counter <= Days
                ' A row qualifies only when Present is above zero and Absent, LeaveDuration,
                ' Holiday and WeeklyOff are all zero on that exact date.
                Dim dvPresentSource As New DataView(dvSource.ToTable, "Present>0 and Absent=0 and LeaveDuration=0 and Holiday=0 and WeeklyOff=0 and AttendanceDate=#" & dtInDate.ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)

                If dsTarget.Tables("EmployeeAttendance").Columns.Item(Counter + 1 & "d6") Is Nothing Then
                    dsTarget.Tables("EmployeeAttendance").Columns.Add(Counter + 1 & "d6")
                End If
                ' insertrecord becomes true in both branches, so any designation with matching
                ' source rows produces a row, even when every day counts zero.
                If dvPresentSource.Count > 0 Then
                    insertrecord = True
                    drTarget(Counter + 1 & "d6") = dvPresentSource.Count.ToString
                    ' TotalDuration counts qualifying rows across the range. For example, daily
                    ' counts of 3, 0 and 4 give 7, which is written to TotalDays.
                    TotalDuration = TotalDuration + dvPresentSource.Count
                Else
                    insertrecord = True
                    ' Days without qualifying rows show 0 rather than blank, unlike the
                    ' per-employee summaries.
                    drTarget(Counter + 1 & "d6") = 0
                    TotalDuration = TotalDuration + 0
                End If

                dtInDate = DateAdd(DateInterval.Day, 1, dtInDate)
                Counter = Counter + 1
            End While

            If insertrecord = True Then
                drTarget("TotalDays") = CStr(TotalDuration)
                dsTarget.Tables("EmployeeAttendance").Rows.Add(drTarget)
            End If
        End If
    End Sub
End Class
