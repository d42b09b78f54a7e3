' Fills rows of the EmployeeAttendance table in a target dataset for three per-employee reports: a
' work-code-wise canteen count, a Form J daily attendance sheet and a shift scheduler grid. Each
' method starts one new row from the employee's header fields. It then fills numbered columns from
' DataViews filtered over the source tables, and adds the row only when a condition shows there is
' something to report. Column names join a one-based position to a suffix, so position 0 writes
' "1d1", "1d2" and so on. Only the plain "N" columns and the "Nd6" columns are created on demand;
' every other numbered column must already exist in the target table.
Imports eTimeTrackLiteLibrary

Partial Public Class frmReportViewer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one canteen row for the employee. Each work code in objWorkCodeListView, taken in
    ''' view order at position k, fills the pair "k+1 d1" with its name and "k+1 d2" with the number
    ''' of the employee's log rows carrying that code. For example, if the third work code was
    ''' logged 12 times in range, "3d1" holds its name and "3d2" holds 12.
    ''' </summary>
    Public Sub CalculateWorkCodewiseCanteenConsolidatedReport(ByVal objemployee As eTimeTrackLiteLibrary.Data.Master.Employee, ByVal objWorkCodeListView As DataView, ByVal ObjSourceDataset As DataSet, ByRef objTargetDataset As AttendanceDetails, ByVal Fromdate As Date, ByVal ToDate As Date)
        Dim objerr As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim WorKCodeName As String
        Dim WorKCode As String
        Dim k As Integer = 0
        Dim dr As DataRow = objTargetDataset.Tables("EmployeeAttendance").NewRow
        Dim CurrNewRow As DataRow
        Dim datevalue As Date
        Dim InsertIntoDataset As Boolean
        Dim ObjView As DataView
        dr("EmployeeId") = objemployee.EmployeeId
        dr("EmployeeCode") = objemployee.EmployeeCode
        dr("EmployeeName") = objemployee.EmployeeName
        dr("Department") = objemployee.DepartmentSName
        dr("Company") = objemployee.CompanySName
        dr("CompanyLogo") = objemployee.CompanyLogo

        ' The row is added only when the work-code list has at least one entry; with an empty list
        ' nothing is written, even if logs exist.
        InsertIntoDataset = False
        While (objWorkCodeListView.Count > k)
            InsertIntoDataset = True
            WorKCodeName = objWorkCodeListView.Item(k)("WorKCodeName")
            WorKCode = objWorkCodeListView.Item(k)("WorKCode")

            dr(k + 1 & "d1") = WorKCodeName
            datevalue = Fromdate.ToString("yyyy-MM-dd")
            ' The LogDate bounds run from 00:00:00 on Fromdate to 23:59:59 on ToDate, so punches
            ' at any clock time on both end days up to that second are counted.
            ObjView = New DataView(ObjSourceDataset.Tables(0), "EmployeeId=" & objemployee.EmployeeId & " and WorkCode='" & WorKCode & "' and LogDate>=#" & Fromdate.ToString("yyyy-MM-dd 00:00:00") & "# and LogDate<=#" & ToDate.ToString("yyyy-MM-dd 23:59:59") & "#", "", DataViewRowState.CurrentRows)
            ' Both branches store the view's count, so a code with no matching logs shows 0 rather
            ' than an empty cell.
            If ObjView.Count > 0 Then
                dr(k + 1 & "d2") = ObjView.Count
            Else
                dr(k + 1 & "d2") = 0
            End If
            k = k + 1
        End While
        If InsertIntoDataset = True Then
            objTargetDataset.Tables("EmployeeAttendance").Rows.Add(dr)
        End If

    End Sub
    ''' <summary>
    ''' Builds one Form J row: employee header, age, one shift and break taken from the period, then
    ''' per-day status, in and out times, and worked plus overtime duration, with period totals for
    ''' present days, leave and weekly-off overtime.
    ''' </summary>
    Private Sub CalculateFormJdetails(ByVal objEmployee As eTimeTrackLiteLibrary.Data.Master.Employee, ByVal Days As Integer, ByVal Fromdate As Date, ByVal dsSource As DataSet, ByRef dsTarget As DataSet)
        Dim CurrNewRow As DataRow = dsTarget.Tables("EmployeeAttendance").NewRow
        Dim objUtility As eTimeTrackLiteLibrary.Utilities.DateFormat
        Dim WeeklyOffDates As String = ""
        Dim ObjView As DataView
        CurrNewRow("EmployeeId") = objEmployee.EmployeeId
        CurrNewRow("EmployeeCode") = objEmployee.EmployeeCode
        CurrNewRow("EmployeeName") = objEmployee.EmployeeName
        CurrNewRow("Department") = objEmployee.DepartmentSName
        CurrNewRow("Company") = objEmployee.CompanySName & "," & objEmployee.CompanyAddress
        CurrNewRow("Designation") = objEmployee.Designation
        CurrNewRow("DOJ") = objEmployee.DOJ.ToString("dd-MMM-yyyy")
        CurrNewRow("CompanyLogo") = objEmployee.CompanyLogo
        ' Any Gender value other than exactly "Female", including an empty one, yields "M".
        If objEmployee.Gender = "Female" Then
            CurrNewRow("Sex") = "F"
        Else
            CurrNewRow("Sex") = "M"
        End If

        ' A DOB of 1900-01-01 leaves Age unset.
        If objEmployee.DOB.ToString("yyyy-MM-dd") <> "1900-01-01" Then
            ' DateDiff by year counts year boundaries crossed, so one is taken off when the
            ' birthday has not yet come this year, giving completed years.
            Dim AgeYears As Long = DateDiff(DateInterval.Year, objEmployee.DOB, Now.Date)
            If objEmployee.DOB.AddYears(CInt(AgeYears)) > Now.Date Then AgeYears = AgeYears - 1
            CurrNewRow("Age") = AgeYears
        End If

        CurrNewRow("Designation") = objEmployee.Designation

        Dim InsertData As Boolean
        Dim k As Integer = 0
        Dim ShiftId As Integer
        Dim datevalue As Date = Fromdate
        Dim Present As Double = 0
        Dim LeaveTaken As Double = 0
        Dim ObjTempView As DataView
        Dim OverTime As Object
        Dim TotalWeekendHours As Integer = 0

        objUtility = New eTimeTrackLiteLibrary.Utilities.DateFormat
        'Insert Entery after comparing data in table
        InsertData = False
        ' The employee's rows are filtered once here; each day's view is then built from a ToTable
        ' copy of this subset.
        ObjView = New DataView(dsSource.Tables(0), "EmployeeId=" & objEmployee.EmployeeId, "", DataViewRowState.CurrentRows)

        ' k runs from 0 to Days inclusive, so Days+1 dates are visited; passing 30 covers 31 dates
        ' starting at Fromdate.
        While k <= Days

            ObjTempView = New DataView(ObjView.ToTable, "AttendanceDate=#" & datevalue.ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)
            ' The per-day duration column named by the bare number is created on demand; the "d1",
            ' "d2" and "d5" columns must already exist.
            If dsTarget.Tables("EmployeeAttendance").Columns(CStr(k + 1)) Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add(CStr(k + 1))
            End If

            ' Only days with exactly one attendance row are filled; days with no row or with
            ' duplicates leave that date's cells unset and add nothing to the totals.
            If ObjTempView.Count = 1 Then
                ' InsertData limits the shift and break fields to the first filled day whose
                ' ShiftId is not 1, 3 or 4; later days never overwrite them.
                If InsertData = False And CInt(ObjTempView.Item(0)("ShiftId")) <> 1 And CInt(ObjTempView.Item(0)("ShiftId")) <> 3 And CInt(ObjTempView.Item(0)("ShiftId")) <> 4 Then
                    CurrNewRow("ShiftBeginTime") = CStr(ObjTempView.Item(0)("BeginTime"))
                    CurrNewRow("ShiftEndTime") = CStr(ObjTempView.Item(0)("EndTime"))

                    If Not IsDBNull(ObjTempView.Item(0)("Break1BeginTime")) Then
                        CurrNewRow("BreakBeginTime") = CStr(ObjTempView.Item(0)("Break1BeginTime"))
                    End If
                    If Not IsDBNull(ObjTempView.Item(0)("Break1EndTime")) Then
                        CurrNewRow("BreakEndTime") = CStr(ObjTempView.Item(0)("Break1EndTime"))
                    End If
                    ' A DBNull break field converts to an empty string here, so BreakDuration is
                    ' set only when both break times were copied, as minutes from break begin to
                    ' break end.
                    If Trim(CurrNewRow("BreakBeginTime").ToString()) <> "" And Trim(CurrNewRow("BreakEndTime").ToString()) <> "" Then
                        CurrNewRow("BreakDuration") = DateDiff(DateInterval.Minute, CDate(CurrNewRow("BreakBeginTime")), CDate(CurrNewRow("BreakEndTime")))
                    End If
                    InsertData = True
                End If
                Present = Present + CDbl(ObjTempView.Item(0)("Present"))
                LeaveTaken = LeaveTaken + CDbl(ObjTempView.Item(0)("LeaveDuration"))
                CurrNewRow(k + 1 & "d5") = CStr(ObjTempView.Item(0)("StatusCode"))
                ' The duration stays as whole minutes at this point so overtime can be added
                ' before the value is formatted.
                If objUtility.ConvertMinuteToProperFormat(CInt(ObjTempView.Item(0)("Duration"))) <> "00:00" Then
                    CurrNewRow(CStr(k + 1)) = CInt(ObjTempView.Item(0)("Duration"))
                Else
                    CurrNewRow(CStr(k + 1)) = ""
                End If
                If CDate(ObjTempView.Item(0)("InTime")).ToString("HH:mm") <> "00:00" Then
                    CurrNewRow(k + 1 & "d1") = CDate(ObjTempView.Item(0)("InTime")).ToString("HH:mm")
                End If
                If CDate(ObjTempView.Item(0)("OutTime")).ToString("HH:mm") <> "00:00" Then
                    If CBool(ObjTempView.Item(0)("MissedOutPunch")) = True Then
                        CurrNewRow(k + 1 & "d2") = ""
                    Else
                        CurrNewRow(k + 1 & "d2") = CDate(ObjTempView.Item(0)("OutTime")).ToString("HH:mm")
                    End If
                End If
                ' Overtime minutes are added to the day's value. Duration 480 with OverTime 60
                ' leaves 540, and Duration 0 with OverTime 60 leaves 60; formatting happens only
                ' afterwards.
                OverTime = CInt(ObjTempView.Item(0)("OverTime"))

                If OverTime <> 0 Then
                    If CurrNewRow(CStr(k + 1)) = "" Then
                        CurrNewRow(CStr(k + 1)) = OverTime
                    Else
                        CurrNewRow(CStr(k + 1)) = CInt(CurrNewRow(CStr(k + 1)) + OverTime)
                    End If

                End If

                ' Each filled day ends with a ConvertMinuteToProperFormat string, or "00:00" when
                ' no duration or overtime was recorded.
                If CurrNewRow(CStr(k + 1)) <> "" Then
                    CurrNewRow(CStr(k + 1)) = objUtility.ConvertMinuteToProperFormat(CInt(CurrNewRow(CStr(k + 1))))
                Else
                    CurrNewRow(CStr(k + 1)) = "00:00"
                End If
                ' Overtime counts toward the weekend total only on a weekly-off day with positive
                ' overtime. That day's day-of-month is appended with a trailing comma, giving text
                ' such as "7,14,".
                If CInt(ObjTempView.Item(0)("WeeklyOff")) = 1 And OverTime > 0 Then
                    TotalWeekendHours = TotalWeekendHours + OverTime
                    WeeklyOffDates = WeeklyOffDates & datevalue.Day & ","
                End If
            End If
            datevalue = DateAdd(DateInterval.Day, 1, datevalue)
            k = k + 1
        End While
        CurrNewRow("LeaveTaken") = LeaveTaken
        CurrNewRow("PresentDays") = Present
        CurrNewRow("TotalWeekendHours") = objUtility.ConvertMinuteToProperFormat(TotalWeekendHours)
        CurrNewRow("DaysOnWhichWeekEndWorked") = WeeklyOffDates
        ' The row is added whenever the employee has any source row, even if no single day had
        ' exactly one match.
        If ObjView.Count > 0 Then
            dsTarget.Tables("EmployeeAttendance").Rows.Add(CurrNewRow)
        End If
    End Sub
    ''' <summary>
    ''' Builds one shift-scheduler row: for each of the Days+1 dates before the relieving date, it
    ''' resolves a shift through employee, department, calendar and schedule sources. It writes the
    ''' shift's short name into "k+1 d6", marked with WO or H for weekly offs and holidays.
    ''' </summary>
    Private Sub CalculateEmployeeShiftSchedulerDetails(ByVal objEmployee As eTimeTrackLiteLibrary.Data.Master.Employee, ByVal FromDate As Date, ByVal Days As Integer, ByVal dsSource As DataSet, ByRef dsTarget As DataSet)

        Dim datevalue As Date = FromDate
        Dim ShiftId As Integer
        Dim k As Integer = 0
        Dim objNewRow As DataRow = dsTarget.Tables("EmployeeAttendance").NewRow
        Dim ObjView As DataView
        Dim ObjEmployeeShiftView As DataView
        Dim ObjEmployeeShiftScheduleView As DataView
        Dim ObjEmployeeTempView As DataView
        Dim ObjDepartmentShiftView As DataView
        Dim objShiftDetailsView As DataView
        Dim ObjCalenderShiftDetailView As DataView
        Dim ObjEmployeeShiftScheduleTempView As DataView
        Dim ObjTempView As DataView
        Dim ObjWOTempView As DataView
        Dim obHoliDayView As DataView
        Dim WO As Boolean
        Dim Sat As Boolean
        Dim WeekNumber As String
        Dim WhichSaturday As String

        objNewRow("EmployeeId") = objEmployee.EmployeeId
        objNewRow("EmployeeCode") = objEmployee.EmployeeCode
        objNewRow("EmployeeName") = objEmployee.EmployeeName
        objNewRow("Department") = objEmployee.DepartmentSName
        objNewRow("Company") = objEmployee.CompanySName
        objNewRow("CompanyLogo") = objEmployee.CompanyLogo
        ObjEmployeeShiftView = New DataView(dsSource.Tables("EmployeeShift"), "EmployeeId=" & objEmployee.EmployeeId, "", DataViewRowState.CurrentRows)
        ObjDepartmentShiftView = New DataView(dsSource.Tables("Departmentshift"), "DepartmentId=" & objEmployee.DepartmentId, "", DataViewRowState.CurrentRows)
        ObjEmployeeShiftScheduleView = New DataView(dsSource.Tables("EmployeeShiftSchedule"), "EmployeeId=" & objEmployee.EmployeeId, "", DataViewRowState.CurrentRows)
        While k <= Days
            'Check with Date Of Relieving of Employee
            If CDate(objEmployee.DOR.ToString("yyyy-MM-dd")) > CDate(datevalue.ToString("yyyy-MM-dd")) Then
                ShiftId = 0
                If dsTarget.Tables("EmployeeAttendance").Columns(k + 1 & "d6") Is Nothing Then
                    dsTarget.Tables("EmployeeAttendance").Columns.Add(k + 1 & "d6")
                End If
                objNewRow(k + 1 & "d6") = ""
                ' Shift precedence: an employee shift range covering the day, then a department
                ' shift range. The department ranges are consulted when no employee shift row,
                ' or several, cover the day.
                If ObjEmployeeShiftView.Count > 0 OrElse ObjDepartmentShiftView.Count > 0 Then
                    ObjTempView = New DataView(ObjEmployeeShiftView.ToTable, "FromDate<=#" & datevalue.ToString("yyyy-MM-dd") & "# and ToDate>=#" & datevalue.ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)
                    If ObjTempView.Count = 1 Then
                        ShiftId = CInt(CStr(ObjTempView.Item(0)("ShiftId")))
                    ElseIf ObjDepartmentShiftView.Count > 0 Then
                        ObjTempView = New DataView(ObjDepartmentShiftView.ToTable, "FromDate<=#" & datevalue.ToString("yyyy-MM-dd") & "# and ToDate>=#" & datevalue.ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)
                        If ObjTempView.Count = 1 Then
                            ShiftId = CInt(CStr(ObjTempView.Item(0)("ShiftId")))
                        End If
                    End If
                End If
                ' A ShiftId that belongs to a 'ShiftCalendar' entry is replaced by the calendar's
                ' shift for this exact date. If the calendar has no single entry for the date, the
                ' day ends up with no shift.
                If ShiftId <> 0 Then
                    'check whether shiftId is Calendershift Id or Shift
                    ObjCalenderShiftDetailView = New DataView(dsSource.Tables("ShiftDetails"), "ShiftId = " & ShiftId & " and ShiftType='ShiftCalendar'", "", DataViewRowState.CurrentRows)

                    If ObjCalenderShiftDetailView.Count > 0 Then
                        'Get Shift for particular date
                        Dim ObjTemp As DataView
                        ObjTemp = New DataView(dsSource.Tables("ShiftCalendershift"), "ShiftDate = #" & datevalue.ToString("yyyy-MM-dd") & "# and ShiftCalendarId=" & ShiftId, "", DataViewRowState.CurrentRows)
                        If ObjTemp.Count = 1 Then
                            ShiftId = ObjTemp.Item(0)("ShiftId")
                        Else
                            ShiftId = 0
                        End If
                    End If
                End If
                ' A schedule row for this exact date overrides whatever the range and calendar
                ' steps chose, including a result of 0.
                If ObjEmployeeShiftScheduleView.Count > 0 Then
                    ObjEmployeeShiftScheduleTempView = New DataView(ObjEmployeeShiftScheduleView.ToTable, "ShiftDate = #" & datevalue.ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)
                    'Check wether shift is there or not for perticular date
                    If ObjEmployeeShiftScheduleTempView.Count = 1 Then
                        ShiftId = ObjEmployeeShiftScheduleTempView.Item(0)("ShiftId")
                    End If
                End If
                If ShiftId <> 0 Then
                    ' The short name is looked up only among ShiftType 'Shift' rows, so the
                    ' ShiftId must by now be an ordinary shift.
                    objShiftDetailsView = New DataView(dsSource.Tables("ShiftDetails"), "ShiftId = " & ShiftId & " and ShiftType='Shift'", "", DataViewRowState.CurrentRows)
                    objNewRow(k + 1 & "d6") = CStr(objShiftDetailsView.Item(0)("ShiftSName"))
                End If
                ' Weekly-off and holiday marks are skipped when ShiftId is 1. A mark is appended
                ' in parentheses after a shift name, or stands alone when no shift was found.
                If ShiftId <> 1 Then
                    'Weekly Off

                    ObjWOTempView = New DataView(dsSource.Tables("Employee&CategoryDetails"), "EmployeeId=" & objEmployee.EmployeeId, "", DataViewRowState.CurrentRows)
                    'Check with sunday
                    If datevalue.DayOfWeek = ObjWOTempView.Item(0)("WeeklyOff1") Then
                        ' The date's DayOfWeek matched WeeklyOff1, and the SundayWeeklyOff flag
                        ' decides whether it is marked; a date matching this day never reaches the
                        ' holiday check.
                        WO = CBool(ObjWOTempView.Item(0)("SundayWeeklyOff"))
                        If WO = True Then

                            If objNewRow(k + 1 & "d6") <> "" Then
                                objNewRow(k + 1 & "d6") = objNewRow(k + 1 & "d6") & "(WO)"
                            Else
                                objNewRow(k + 1 & "d6") = "WO"
                            End If
                        End If
                    ElseIf datevalue.DayOfWeek = ObjWOTempView.Item(0)("WeeklyOff2") Then
                        'Check with Saturdat
                        Sat = CBool(ObjWOTempView.Item(0)("SaturdayWeeklyOff"))
                        If Sat = True Then
                            ' "Every" marks each matching day. A value equal to
                            ' CalculateWeekNumber's result, such as "2nd", marks only that week.
                            ' "Alt(2,4)" and "Alt(1,3,5)" mark the listed weeks of the month.
                            WhichSaturday = CStr(ObjWOTempView.Item(0)("whichSaturday"))
                            WeekNumber = eTimeTrackLiteLibrary.Utilities.CommonFunctions.CalculateWeekNumber(datevalue)
                            'calculate which Saturday
                            If WhichSaturday = "Every" Or WhichSaturday = WeekNumber Then
                                If objNewRow(k + 1 & "d6") <> "" Then
                                    objNewRow(k + 1 & "d6") = objNewRow(k + 1 & "d6") & "(WO)"
                                Else
                                    objNewRow(k + 1 & "d6") = "WO"
                                End If

                            ElseIf WhichSaturday = "Alt(2,4)" Then
                                If WeekNumber = "2nd" Or WeekNumber = "4th" Then
                                    If objNewRow(k + 1 & "d6") <> "" Then
                                        objNewRow(k + 1 & "d6") = objNewRow(k + 1 & "d6") & "(WO)"
                                    Else
                                        objNewRow(k + 1 & "d6") = "WO"
                                    End If
                                End If

                            ElseIf WhichSaturday = "Alt(1,3,5)" Then
                                If WeekNumber = "1st" Or WeekNumber = "3rd" Or WeekNumber = "5th" Then
                                    If objNewRow(k + 1 & "d6") <> "" Then
                                        objNewRow(k + 1 & "d6") = objNewRow(k + 1 & "d6") & "(WO)"
                                    Else
                                        objNewRow(k + 1 & "d6") = "WO"
                                    End If
                                End If

                            End If

                        End If
                    Else
                        ' Holidays are checked only when the date matches neither weekly-off day.
                        ' Rows with CompanyId 0 apply to every company, alongside the employee's
                        ' own company.
                        obHoliDayView = New DataView(dsSource.Tables("HolidayDetails"), " (CompanyId = 0 or CompanyId=" & objEmployee.CompanyId & " ) and HolidayDate=#" & datevalue.ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)
                        'Check for Holiday
                        If obHoliDayView.Count > 0 Then
                            If objNewRow(k + 1 & "d6") <> "" Then
                                objNewRow(k + 1 & "d6") = objNewRow(k + 1 & "d6") & "(H)"
                            Else
                                objNewRow(k + 1 & "d6") = "H"
                            End If
                        End If
                    End If
                End If
            End If
            k = k + 1
            datevalue = DateAdd(DateInterval.Day, 1, datevalue)
        End While
        ' And binds before Or, so this reads (FromDate<=DOR And ToDate>=DOR) Or ToDate<=DOR. When
        ' ToDate is not before FromDate, the row is added exactly when DOR falls on or after
        ' FromDate. For example, with FromDate on the 1st and DOR on the 10th, the row is added
        ' with cells through the 9th; an employee relieved before FromDate gets no row.
        If FromDate <= CDate(objEmployee.DOR.ToString("yyyy-MM-dd")) And CDate(ToDate) >= CDate(objEmployee.DOR.ToString("yyyy-MM-dd")) Or CDate(ToDate) <= CDate(objEmployee.DOR.ToString("yyyy-MM-dd")) Then
            dsTarget.Tables("EmployeeAttendance").Rows.Add(objNewRow)
        End If
    End Sub
End Class
