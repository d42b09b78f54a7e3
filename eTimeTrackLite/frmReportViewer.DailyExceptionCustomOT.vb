' Builds report rows for one employee from a consolidated attendance table and raw punch logs: a
' daily exception row for each present day, and a single overtime summary row for a date range.
' Calculate_Daily_Exception_Attendance walks each date from Fromdate to ToDate and adds
' AttendanceLog rows to TargetDataset. CalculateCustomOTDetails totals worked and overtime minutes
' over Days+1 dates and adds one EmployeeAttendance row. Both read only rows whose EmployeeId
' matches the employee. The three multiplier fields must be set before CalculateCustomOTDetails
' runs, since it scales overtime by them.
Imports eTimeTrackLiteLibrary
Imports Microsoft.Reporting.WinForms
Imports System.Data.OleDb
Imports System.Data.Common
Imports System.Security.AccessControl
Imports System.Drawing.Printing
Imports System.Security.Permissions

Partial Public Class frmReportViewer
    Inherits Form

    ''' <summary>
    ''' Multiplier for overtime on days that are neither weekly off nor holiday; like the other two
    ''' it starts at 0, so an unset multiplier yields 0 minutes.
    ''' </summary>
    Public NormalOTMultiplyBy As Double
    Public HolidayOTMultiply As Double
    Public WeeklyOffOTMultiply As Double

    ''' <summary>
    ''' Adds at most one AttendanceLog row per date, and only for dates whose consolidated row has
    ''' Present &gt; 0. The punch count for that date decides which times go into InTime, OutTime,
    ''' InDevice and OutDevice.
    ''' </summary>
    Public Sub Calculate_Daily_Exception_Attendance(ByVal SourceDataset As DataSet, ByRef TargetDataset As AttendanceDetails, ByVal Fromdate As String, ByVal ToDate As String, ByVal ObjEmployee As Data.Master.Employee, Optional ByVal IsShortWorkedReport As Boolean = False)

        Dim Days As Integer = 0
        Dim dvMonthlyAttendanceChart As DataView
        Dim ObjDateFormat As New Utilities.DateFormat
        ' Formats to a date string and parses it back, which drops any time of day so the loop
        ' steps whole calendar days.
        Dim LocalCurrentdate As DateTime = CDate(CDate(Fromdate).ToString("yyyy-MM-dd"))
        dvMonthlyAttendanceChart = New DataView(SourceDataset.Tables(0), "EmployeeId=" & ObjEmployee.EmployeeId, "", DataViewRowState.CurrentRows)

        Dim dsInOutTime As DataSet
        Dim ObjErrorObj As Data.Common.ErrorObj
        Dim dvConsolidatedData As DataView
        Dim dvInOutTime As DataView
        Dim drAttendanceLog As DataRow

        If dvMonthlyAttendanceChart.Count > 0 Then
            dsInOutTime = New DataSet
            ObjErrorObj = New Data.Common.ErrorObj
            ' Cleared before DateWiseFilterExpression is called, so the device-code clause is
            ' appended to a freshly built expression.
            FilterExpression = ""
            DateWiseFilterExpression()
            ' Single quotes in the device code are doubled so the value stays inside its quoted
            ' literal.
            FilterExpression = FilterExpression & " and UserId='" & Replace(ObjEmployee.DeviceCode, "'", "''") & "' "
            Manage.ReportManagement.GetEmployeeLogDetailsByDatasset(dsInOutTime, FilterExpression, ObjErrorObj, Fromdate, ToDate, " Asc")
            dsInOutTime.Tables(0).DefaultView.Sort = "LogDate Asc"

            While LocalCurrentdate <= CDate(CDate(ToDate).ToString("yyyy-MM-dd"))
                ' Rebuilt for each date from a copy of the employee's rows; days with Present of 0
                ' or less give an empty view and produce no row.
                dvConsolidatedData = New DataView(dvMonthlyAttendanceChart.ToTable, "AttendanceDate=#" & LocalCurrentdate.ToString("yyyy-MM-dd") & "# and Present >0 ", "", DataViewRowState.CurrentRows)
                ' Both bounds are inclusive, so every log from 00:00:00 through 23:59:59 of the
                ' current date is counted.
                dvInOutTime = New DataView(dsInOutTime.Tables(0), "LogDate>=#" & LocalCurrentdate.ToString("yyyy-MM-dd 00:00:00") & "# and LogDate<=#" & LocalCurrentdate.ToString("yyyy-MM-dd 23:59:59") & "#", "LogDate Asc", DataViewRowState.CurrentRows)
                If dvConsolidatedData.Count > 0 Then
                    drAttendanceLog = TargetDataset.Tables("AttendanceLog").NewRow
                    drAttendanceLog("EmployeeCode") = dvConsolidatedData(0)("EmployeeCode")
                    drAttendanceLog("Grade") = ObjEmployee.Grade
                    drAttendanceLog("EmployeeName") = dvConsolidatedData(0)("EmployeeName")
                    drAttendanceLog("Department") = dvConsolidatedData(0)("DepartmentSName")
                    drAttendanceLog("Designation") = dvConsolidatedData(0)("Designation")
                    drAttendanceLog("Company") = dvConsolidatedData(0)("CompanySName")
                    drAttendanceLog("AttendanceDate") = CDate(dvConsolidatedData(0)("AttendanceDate")).ToString("dd-MMM-yyyy")
                    drAttendanceLog("ShiftName") = dvConsolidatedData(0)("ShiftSName")
                    drAttendanceLog("ShiftBeginTime") = dvConsolidatedData(0)("BeginTime")
                    drAttendanceLog("ShiftEndTime") = dvConsolidatedData(0)("EndTime")
                    ' Starts empty; set to "XXXX" below when only one or two punches exist, which
                    ' blocks the shortfall calculation at the end.
                    drAttendanceLog("OutDuration") = ""
                    If dvInOutTime.Count > 0 Then
                        ' With one or two punches the consolidated In and Out times are used
                        ' directly and the break columns are marked "XXXX".
                        If dvInOutTime.Count >= 1 And dvInOutTime.Count <= 2 Then
                            ' A stored time of 1900-01-01 00:00 is treated as no punch and shown
                            ' as an empty string.
                            If CDate(dvConsolidatedData(0)("InTime")).ToString("yyyy-MM-dd HH:mm") = "1900-01-01 00:00" Then
                                drAttendanceLog("InTime") = ""
                            Else
                                drAttendanceLog("InTime") = CDate(dvConsolidatedData(0)("InTime")).ToString("HH:mm")
                            End If

                            If CDate(dvConsolidatedData(0)("OutTime")).ToString("yyyy-MM-dd HH:mm") = "1900-01-01 00:00" Then
                                drAttendanceLog("OutTime") = ""
                            Else
                                drAttendanceLog("OutTime") = CDate(dvConsolidatedData(0)("OutTime")).ToString("HH:mm")
                            End If

                            drAttendanceLog("InDevice") = ""
                            drAttendanceLog("OutDevice") = ""
                            drAttendanceLog("IsMissedOutPunch") = "XXXX"
                            drAttendanceLog("IsMissedOutPunch") = "XXXX"
                            drAttendanceLog("OutDuration") = "XXXX"
                        Else

                            ' With three punches, the logs strictly after the consolidated InTime
                            ' give the break: the first is the break out, the last the return.
                            ' Example: logs 09:00, 13:00, 18:00 with InTime 09:00 give OutTime
                            ' 13:00 and InDevice 18:00.
                            If dvInOutTime.Count = 3 Then
                                Dim dvFirstOneHour As DataView
                                ' Index 0 below requires at least one log later than InTime on
                                ' this date.
                                dvFirstOneHour = New DataView(dvInOutTime.ToTable, "LogDate>#" & CDate(dvConsolidatedData(0)("InTime")).ToString("yyyy-MM-dd HH:mm:ss") & "#", "LogDate Asc", DataViewRowState.CurrentRows)
                                If CDate(dvConsolidatedData(0)("InTime")).ToString("yyyy-MM-dd HH:mm") = "1900-01-01 00:00" Then
                                    drAttendanceLog("InTime") = ""
                                Else
                                    drAttendanceLog("InTime") = CDate(dvConsolidatedData(0)("InTime")).ToString("HH:mm")
                                End If


                                If CDate(dvFirstOneHour(0)("LogDate")).ToString("yyyy-MM-dd HH:mm") = "1900-01-01 00:00" Then
                                    drAttendanceLog("OutTime") = ""
                                Else
                                    drAttendanceLog("OutTime") = CDate(dvFirstOneHour(0)("LogDate")).ToString("HH:mm")
                                End If

                                If CDate(dvFirstOneHour(dvFirstOneHour.Count - 1)("LogDate")).ToString("yyyy-MM-dd HH:mm") = "1900-01-01 00:00" Then
                                    drAttendanceLog("InDevice") = ""
                                Else
                                    drAttendanceLog("InDevice") = CDate(dvFirstOneHour(dvFirstOneHour.Count - 1)("LogDate")).ToString("HH:mm")
                                End If

                                drAttendanceLog("OutDevice") = ""
                                drAttendanceLog("IsMissedOutPunch") = "XXXX"
                            ElseIf dvInOutTime.Count >= 4 Then
                                drAttendanceLog("IsMissedOutPunch") = ""
                                Dim dvFirstOneHour As DataView
                                dvFirstOneHour = New DataView(dvInOutTime.ToTable, "LogDate>#" & CDate(dvConsolidatedData(0)("InTime")).ToString("yyyy-MM-dd HH:mm:ss") & "#", "LogDate Asc", DataViewRowState.CurrentRows)
                                If CDate(dvConsolidatedData(0)("InTime")).ToString("yyyy-MM-dd HH:mm") = "1900-01-01 00:00" Then
                                    drAttendanceLog("InTime") = ""
                                Else
                                    drAttendanceLog("InTime") = CDate(dvConsolidatedData(0)("InTime")).ToString("HH:mm")
                                End If


                                If CDate(dvFirstOneHour(0)("LogDate")).ToString("yyyy-MM-dd HH:mm") = "1900-01-01 00:00" Then
                                    drAttendanceLog("OutTime") = ""
                                Else
                                    drAttendanceLog("OutTime") = CDate(dvFirstOneHour(0)("LogDate")).ToString("HH:mm")
                                End If
                                ' Count - 2 needs at least two logs after InTime.
                                If CDate(dvFirstOneHour(dvFirstOneHour.Count - 2)("LogDate")).ToString("yyyy-MM-dd HH:mm") = "1900-01-01 00:00" Then
                                    drAttendanceLog("InDevice") = ""
                                Else
                                    drAttendanceLog("InDevice") = CDate(dvFirstOneHour(dvFirstOneHour.Count - 2)("LogDate")).ToString("HH:mm")
                                End If
                                If CDate(dvFirstOneHour(dvFirstOneHour.Count - 1)("LogDate")).ToString("yyyy-MM-dd HH:mm") = "1900-01-01 00:00" Then
                                    drAttendanceLog("OutDevice") = ""
                                Else
                                    drAttendanceLog("OutDevice") = CDate(dvFirstOneHour(dvFirstOneHour.Count - 1)("LogDate")).ToString("HH:mm")
                                End If
                            End If

                        End If

                    Else
                        ' Present day with no raw logs: all punch columns stay empty.
                        drAttendanceLog("InTime") = ""
                        drAttendanceLog("OutTime") = ""
                        drAttendanceLog("InDevice") = ""
                        drAttendanceLog("OutDevice") = ""
                        drAttendanceLog("IsMissedOutPunch") = "XXXX"
                    End If


                    ' Duration and Overtime are whole minutes; Duration1 keeps their raw sum,
                    ' while Total shows the same sum formatted.
                    drAttendanceLog("Duration") = ObjDateFormat.ConvertMinuteToProperFormat(CInt(dvConsolidatedData(0)("Duration")))
                    drAttendanceLog("Duration1") = CInt(dvConsolidatedData(0)("Duration")) + CInt(dvConsolidatedData(0)("Overtime"))
                    drAttendanceLog("StatusCode") = dvConsolidatedData(0)("StatusCode").ToString.Trim
                    drAttendanceLog("PunchRecords") = dvConsolidatedData(0)("PunchRecords")
                    drAttendanceLog("Overtime") = ObjDateFormat.ConvertMinuteToProperFormat(CInt(dvConsolidatedData(0)("Overtime")))
                    drAttendanceLog("Present") = dvConsolidatedData(0)("Present")
                    drAttendanceLog("Absent") = dvConsolidatedData(0)("Absent")
                    drAttendanceLog("Holiday") = dvConsolidatedData(0)("Holiday")
                    drAttendanceLog("WeeklyOff") = dvConsolidatedData(0)("WeeklyOff")
                    drAttendanceLog("LeaveDuration") = dvConsolidatedData(0)("LeaveDuration")
                    ' Absolute value makes a stored -1 and 1 both appear as 1.
                    drAttendanceLog("IsonOD") = Math.Abs(CInt(dvConsolidatedData(0)("IsonSpecialOff")))
                    drAttendanceLog("PunchRecords") = dvConsolidatedData(0)("PunchRecords")
                    drAttendanceLog("Total") = ObjDateFormat.ConvertMinuteToProperFormat(CInt(dvConsolidatedData(0)("Overtime")) + CInt(dvConsolidatedData(0)("Duration")))

                    ' Only the time of day from the shift columns matters; today's date just gives
                    ' both times a common day to compare.
                    Dim dtShiftStartTime As DateTime = CDate(Now.ToString("yyyy-MM-dd") & " " & drAttendanceLog("ShiftBeginTime"))
                    Dim dtShiftEndTime As DateTime = CDate(Now.ToString("yyyy-MM-dd") & " " & drAttendanceLog("ShiftEndTime"))
                    ' A shift that ends before it begins crosses midnight. Example: 22:00 to 06:00
                    ' moves the end to the next day, giving 480 minutes.
                    If dtShiftStartTime > dtShiftEndTime Then
                        dtShiftEndTime = DateAdd(DateInterval.Day, 1, dtShiftEndTime)
                    End If
                    ' Scheduled working minutes are the span less both breaks. Example: 480 minus
                    ' breaks of 30 and 0 gives 450.
                    Dim ShiftDuration As Integer = CInt(Math.Abs(DateDiff(DateInterval.Minute, dtShiftStartTime, dtShiftEndTime)) - CInt(dvConsolidatedData(0)("Break1Duration")) - CInt(dvConsolidatedData(0)("Break2Duration")))

                    ' When worked minutes fall short of the shift, the gap is shown in
                    ' OutDuration. Example: 450 scheduled and 400 worked gives 50 minutes. This is
                    ' skipped when the one-or-two-punch branch already set "XXXX".
                    If ShiftDuration > CInt(dvConsolidatedData(0)("Duration")) Then
                        If drAttendanceLog("OutDuration") <> "XXXX" Then
                            drAttendanceLog("OutDuration") = ObjDateFormat.ConvertMinuteToProperFormat(ShiftDuration - CInt(dvConsolidatedData(0)("Duration")))
                        End If
                    End If
                    TargetDataset.Tables("AttendanceLog").Rows.Add(drAttendanceLog)

                End If
                ' Advances one day; the loop ends once the date passes ToDate, so both end dates
                ' are included.
                LocalCurrentdate = DateAdd(DateInterval.Day, 1, LocalCurrentdate)

            End While
        End If

    End Sub

    ''' <summary>
    ''' Builds one EmployeeAttendance row that sums worked minutes and sorts overtime minutes by day
    ''' type across Days+1 dates from Fromdate. Each overtime bucket is then scaled by its
    ''' multiplier and written as formatted time into columns reused for these totals.
    ''' </summary>
    Private Sub CalculateCustomOTDetails(ByVal objEmployee As Data.Master.Employee, ByVal Days As Integer, _
                                         ByVal Fromdate As DateTime, ByVal dsSource As DataSet, ByRef dsTarget As DataSet, ByVal ReportType As String)


        Dim drEmployeeattendance As DataRow = dsTarget.Tables("EmployeeAttendance").NewRow
        drEmployeeattendance("EmployeeId") = objEmployee.EmployeeId
        drEmployeeattendance("EmployeeCode") = objEmployee.EmployeeCode
        drEmployeeattendance("EmployeeName") = objEmployee.EmployeeName
        drEmployeeattendance("Department") = objEmployee.DepartmentSName
        drEmployeeattendance("Company") = objEmployee.CompanySName
        drEmployeeattendance("CompanyLogo") = objEmployee.CompanyLogo
        Dim DaysCount As Integer = 0
        Dim dvDataView As DataView
        Dim Currentdate As DateTime = Fromdate
        ' NormalOT collects weekly-off overtime, HolidayOT holiday overtime, TillDateOT all other
        ' overtime, and TillDays worked minutes, all in minutes.
        Dim TillDateOT, NormalOT, HolidayOT, TillDays As Double
        TillDateOT = 0
        HolidayOT = 0
        TillDays = 0
        Dim ObjDateFormat As New Utilities.DateFormat
        Dim ot As Double = 0
        NormalOT = 0

        dvDataView = New DataView(dsSource.Tables(0), "EmployeeId=" & objEmployee.EmployeeId, "", DataViewRowState.CurrentRows)

        ' Runs for DaysCount 0 through Days, so Days = 6 covers seven dates.
        While DaysCount <= Days
            Dim dvTemp As New DataView(dvDataView.ToTable, "AttendanceDate=#" & Currentdate.ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)
            ' A date counts only when exactly one consolidated row exists; dates with none or with
            ' duplicates are skipped.
            If dvTemp.Count = 1 Then
                Dim Present As Integer = CInt(dvTemp(0)("Duration"))
                If Present <> 0 Then
                    TillDays = TillDays + Present
                End If
                Dim OverTime As Integer = CInt(dvTemp(0)("OverTime"))
                If OverTime <> 0 Then
                    ' The weekly-off test comes before the holiday test, so a present day flagged
                    ' as both goes to weekly-off overtime. Overtime on a day without Present > 0
                    ' falls to the ordinary bucket.
                    If CDbl(dvTemp(0)("Present")) > 0 And CInt(dvTemp(0)("WeeklyOff")) > 0 Then
                        NormalOT = NormalOT + OverTime
                    ElseIf CDbl(dvTemp(0)("Present")) > 0 And CInt(dvTemp(0)("Holiday")) > 0 Then
                        HolidayOT = HolidayOT + OverTime
                    Else
                        TillDateOT = TillDateOT + OverTime
                    End If
                End If

            End If
            Currentdate = DateAdd(DateInterval.Day, 1, Currentdate)
            DaysCount = DaysCount + 1
        End While
        ' When every total is zero, no row is added for the employee.
        If NormalOT > 0 Or HolidayOT > 0 Or TillDays > 0 Or TillDateOT > 0 Then
            Dim HolidayOTTime As String = ObjDateFormat.ConvertMinuteToProperFormat(CInt(TillDays))
            drEmployeeattendance("PresentDays") = HolidayOTTime
            ' CInt rounds the scaled minutes. Example: 90 minutes with NormalOTMultiplyBy 1.5
            ' gives 135, written to PayDays.
            Dim NormalOTTime As String = ObjDateFormat.ConvertMinuteToProperFormat(CInt(TillDateOT * NormalOTMultiplyBy))
            drEmployeeattendance("PayDays") = NormalOTTime
            Dim WeeklyOFFOTTime As String = ObjDateFormat.ConvertMinuteToProperFormat(CInt(NormalOT * WeeklyOffOTMultiply))
            drEmployeeattendance("DaysOnWhichWeekEndWorked") = WeeklyOFFOTTime
            ' Example: 60 holiday minutes with HolidayOTMultiply 2 are written to HolidayPresent
            ' as 120 minutes.
            Dim OldHolidayOTTime As String = ObjDateFormat.ConvertMinuteToProperFormat(CInt(HolidayOT * HolidayOTMultiply))
            drEmployeeattendance("HolidayPresent") = OldHolidayOTTime

            ' The row is added only when the employee has at least one source row at all.
            If dvDataView.Count > 0 Then
                dsTarget.Tables("EmployeeAttendance").Rows.Add(drEmployeeattendance)
            End If

        End If

    End Sub


End Class
