' Builds per-employee report rows for an attendance form and runs the manual entries report.
' CalculateFormJdetails turns one employee's daily attendance rows into a single
' EmployeeAttendance row, with per-day time and status cells plus leave, present and weekend
' totals. CalculateEmployeeShiftSchedulerDetails works out each day's shift name and marks weekly
' offs and holidays. Generate_Manual_Entries_Report checks the form's FromDate, ToDate and
' objEmployeeList, adds a date clause to FilterExpression and loads ObjSourceDataset. It then
' hands each employee to CalculateManualEntriesDetails and binds three tables to a local report.
' Day columns in dsTarget are named "1", "2" and so on, counting from the start date, and repeated
' calls for different employees share them.
Imports eTimeTrackLiteLibrary.Data.Transaction
Imports eTimeTrackLiteLibrary.Data.Selections
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Data.Payroll
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Utilities
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data

Partial Public Class frmReportViewer
    Inherits System.Windows.Forms.Form



#Region "Function to calculate FormJ leave Details"
    ''' <summary>
    ''' Fills one EmployeeAttendance row for Days+1 dates, since the loop runs fday from 0 to Days
    ''' inclusive. Only the plain day column "N" is created here, so the "Nd1", "Nd2" and "Nd5"
    ''' columns must already exist in the target table. dsSource.Tables(0) must carry EmployeeId,
    ''' AttendanceDate and the attendance columns read below.
    ''' </summary>
    Private Sub CalculateFormJdetails(ByVal objEmployee As Employee, ByVal Days As Integer, ByVal Fromdate As DateTime, ByVal dsSource As DataSet, ByRef dsTarget As DataSet)
        Dim dRow As DataRow
        dRow = dsTarget.Tables("EmployeeAttendance").NewRow
        dRow("EmployeeId") = objEmployee.EmployeeId
        dRow("EmployeeCode") = objEmployee.EmployeeCode
        dRow("EmployeeName") = objEmployee.EmployeeName
        dRow("Department") = objEmployee.DepartmentSName
        ' Company holds the short name and address joined by a comma.
        dRow("Company") = objEmployee.CompanySName + "," + objEmployee.CompanyAddress
        dRow("Designation") = objEmployee.Designation
        dRow("DOJ") = objEmployee.DOJ.ToString("dd-MMM-yyyy")
        dRow("CompanyLogo") = objEmployee.CompanyLogo
        ' Any Gender value other than exactly "Female", including an empty one, is written as "M".
        If objEmployee.Gender = "Female" Then
            dRow("Sex") = "F"
        Else
            dRow("Sex") = "M"
        End If
        ' A DOB of 1900-01-01 counts as unset, and Age is then left empty. DateDiff by Year counts
        ' calendar-year boundaries, so one is taken off when the birthday has not yet come this
        ' year, giving completed years.
        If objEmployee.DOB.ToString("yyyy-MM-dd") <> "1900-01-01" Then
            Dim AgeYears As Long = DateDiff(DateInterval.Year, objEmployee.DOB, Now.Date)
            If objEmployee.DOB.AddYears(CInt(AgeYears)) > Now.Date Then AgeYears = AgeYears - 1
            dRow("Age") = AgeYears
        End If

        dRow("Designation") = objEmployee.Designation


        Dim fday As Integer = 0
        Dim fdate As DateTime = Fromdate
        Dim PresentDays As Double
        Dim LeaveDays As Double

        Dim TotalWeekendHours As Integer = 0
        Dim DaysOnWhichWeekEndWorked As String = ""

        Dim objDate As New DateFormat
        PresentDays = 0
        LeaveDays = 0

        ' flag makes the shift and break times come from the first matched day whose ShiftId is
        ' not 1, 3 or 4; later days never overwrite them.
        Dim flag As Boolean = False
        ' The employee filter is applied once here; each day then copies it with ToTable and
        ' filters that copy by date.
        Dim dvEmployee As DataView = New DataView(dsSource.Tables(0), "EmployeeId=" & objEmployee.EmployeeId, "", DataViewRowState.CurrentRows)
        While fday <= Days

            ' Only a date with exactly one row is used. Zero or duplicate rows for a date leave
            ' that day's cells unset and out of every total.
            Dim dView As DataView = New DataView(dvEmployee.ToTable, "AttendanceDate=#" + fdate.ToString("yyyy-MM-dd") + "#", "", DataViewRowState.CurrentRows)
            ' The column is added only the first time it is missing, so the first employee creates
            ' it and later employees reuse it. Created without a type, it holds strings, so the
            ' numbers stored below become text.
            If dsTarget.Tables("EmployeeAttendance").Columns(CStr(fday + 1)) Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add(CStr(fday + 1))
            End If
            If dView.Count = 1 Then
                If flag = False And CInt(dView(0)("ShiftId")) <> 1 And CInt(dView(0)("ShiftId")) <> 3 And CInt(dView(0)("ShiftId")) <> 4 Then
                    dRow("ShiftBeginTime") = CStr(dView(0)("BeginTime"))
                    dRow("ShiftEndTime") = CStr(dView(0)("EndTime"))

                    If Not IsDBNull(dView(0)("Break1BeginTime")) Then
                        dRow("BreakBeginTime") = CStr(dView(0)("Break1BeginTime"))
                    End If

                    If Not IsDBNull(dView(0)("Break1EndTime")) Then
                        dRow("BreakEndTime") = CStr(dView(0)("Break1EndTime"))
                    End If

                    ' BreakDuration is in minutes, e.g. 13:00 to 13:30 gives 30. A break time that
                    ' was DBNull gives "" from ToString, so no duration is written.
                    If Trim(dRow("BreakBeginTime").ToString()) <> "" And Trim(dRow("BreakEndTime").ToString()) <> "" Then
                        dRow("BreakDuration") = DateDiff(DateInterval.Minute, CDate(dRow("BreakBeginTime")), CDate(dRow("BreakEndTime")))
                    End If
                    flag = True
                End If

                ' Both values are summed as Double, so half-day values such as 0.5 add up
                ' correctly.
                PresentDays = PresentDays + CDbl(dView(0)("Present"))
                LeaveDays = LeaveDays + CDbl(dView(0)("LeaveDuration"))


                dRow(CStr(fday + 1) & "d5") = CStr(dView(0)("StatusCode"))

                ' A duration that formats as "00:00" becomes "", which lets the overtime step
                ' below tell an empty day from a worked one.
                If objDate.ConvertMinuteToProperFormat(CInt(dView(0)("Duration"))) <> "00:00" Then
                    dRow(CStr(fday + 1)) = CInt(dView(0)("Duration"))
                Else
                    dRow(CStr(fday + 1)) = ""
                End If
                ' A punch time of exactly midnight counts as no punch and leaves d1 empty. The
                ' same test applies to d2 below, and a missed out-punch forces d2 to "".
                If CDate(dView(0)("InTime")).ToString("HH:mm") <> "00:00" Then
                    dRow(CStr(fday + 1) & "d1") = CDate(dView(0)("InTime")).ToString("HH:mm")
                End If
                If CDate(dView(0)("OutTime")).ToString("HH:mm") <> "00:00" Then
                    If CBool(dView(0)("MissedOutPunch")) Then
                        dRow(CStr(fday + 1) & "d2") = ""
                    Else
                        dRow(CStr(fday + 1) & "d2") = CDate(dView(0)("OutTime")).ToString("HH:mm")
                    End If

                End If

                ' Overtime minutes are added to the day's duration, e.g. Duration 480 plus
                ' OverTime 60 stores 540, formatted below. OverTime is an Object, so the
                ' comparisons and the addition of the string cell go through late binding.
                Dim OverTime As Object = CInt(dView(0)("OverTime"))
                If OverTime <> 0 Then
                    If dRow(CStr(fday + 1)) = "" Then
                        dRow(CStr(fday + 1)) = OverTime
                    Else
                        dRow(CStr(fday + 1)) = CInt(dRow(CStr(fday + 1)) + OverTime)
                    End If
                End If

                ' A day with neither duration nor overtime still shows "00:00", so every matched
                ' day has a time.
                If dRow(CStr(fday + 1)) <> "" Then
                    dRow(CStr(fday + 1)) = objDate.ConvertMinuteToProperFormat(CInt(dRow(CStr(fday + 1))))
                Else
                    dRow(CStr(fday + 1)) = "00:00"
                End If


                ' Overtime on a weekly-off day adds to the weekend total, and the day of the month
                ' is appended with a trailing comma. For example, off days on the 7th and 14th
                ' give "7,14,".
                If CInt(dView(0)("WeeklyOff")) = 1 And OverTime > 0 Then
                    TotalWeekendHours = TotalWeekendHours + OverTime
                    DaysOnWhichWeekEndWorked = DaysOnWhichWeekEndWorked + CStr(fdate.Day) + ","
                End If

            End If

            fdate = DateAdd(DateInterval.Day, 1, fdate)
            fday = fday + 1
        End While

        dRow("LeaveTaken") = LeaveDays
        dRow("PresentDays") = PresentDays
        dRow("TotalWeekendHours") = objDate.ConvertMinuteToProperFormat(TotalWeekendHours)
        dRow("DaysOnWhichWeekEndWorked") = DaysOnWhichWeekEndWorked


        ' The row is added when the employee has any source rows at all, even if none fall on the
        ' dates in range.
        If dvEmployee.Count > 0 Then
            dsTarget.Tables("EmployeeAttendance").Rows.Add(dRow)
        End If

    End Sub

#End Region

#Region "Function to Calculate Shift Scheduler "
    ''' <summary>
    ''' Fills the "Nd6" cell for each of Days+1 dates with a shift short name, plus WO or H markers.
    ''' The shift is found in order: a single EmployeeShift range covering the date, else a single
    ''' department range. If that id is a ShiftCalendar, it is replaced by the calendar's shift for
    ''' the date. An EmployeeShiftSchedule row for the date then overrides all of these.
    ''' </summary>
    Private Sub CalculateEmployeeShiftSchedulerDetails(ByVal objEmployee As Employee, _
            ByVal FromDate As DateTime, ByVal Days As Integer, ByVal dsSource As DataSet, ByRef dsTarget As DataSet)

        Dim dvDeptShift, dvEmployeeShift, dvShiftCalendershift, dvemployeeshiftschedulerview, dvShiftDetails As DataView
        Dim fDate As DateTime = FromDate
        Dim fday As Integer = 0
        Dim drow As DataRow


        drow = dsTarget.Tables("EmployeeAttendance").NewRow
        drow("EmployeeId") = objEmployee.EmployeeId
        drow("EmployeeCode") = objEmployee.EmployeeCode
        drow("EmployeeName") = objEmployee.EmployeeName
        drow("Department") = objEmployee.DepartmentSName
        drow("Company") = objEmployee.CompanySName
        drow("CompanyLogo") = objEmployee.CompanyLogo

        dvEmployeeShift = New DataView(dsSource.Tables("EmployeeShift"), "EmployeeId=" & objEmployee.EmployeeId, "", DataViewRowState.CurrentRows)
        dvDeptShift = New DataView(dsSource.Tables("Departmentshift"), "DepartmentId=" & objEmployee.DepartmentId, "", DataViewRowState.CurrentRows)
        dvemployeeshiftschedulerview = New DataView(dsSource.Tables("EmployeeShiftSchedule"), "EmployeeId=" & objEmployee.EmployeeId, "", DataViewRowState.CurrentRows)

        While fday <= Days

            ' Only dates before DOR are filled; later dates get no cell value from this row. A working
            ' employee has no DOR (Nothing).
            If objEmployee.DOR = Nothing OrElse CDate(objEmployee.DOR.ToString("yyyy-MM-dd")) > CDate(fDate.ToString("yyyy-MM-dd")) Then
                Dim Shiftid As Integer = 0
                If dsTarget.Tables("EmployeeAttendance").Columns(CStr(fday + 1) & "d6") Is Nothing Then
                    dsTarget.Tables("EmployeeAttendance").Columns.Add(CStr(fday + 1) & "d6")
                End If
                ' The cell starts as "" so the marker code below can test for an empty cell before
                ' appending.
                drow(CStr(fday + 1) & "d6") = ""

                ' The department shift is consulted when no EmployeeShift row, or several, cover
                ' this date.
                If dvEmployeeShift.Count > 0 OrElse dvDeptShift.Count > 0 Then
                    ' ToTable gives a copy that a second, date-based filter can run on.
                    Dim expenditure = dvEmployeeShift.ToTable

                    Dim dvTempEmployeeShift As New DataView(expenditure, "FromDate<=#" & fDate.ToString("yyyy-MM-dd") & "# and ToDate>=#" & fDate.ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)
                    ' Exactly one covering range is required; overlapping employee ranges fall
                    ' through to the department shift.
                    If dvTempEmployeeShift.Count = 1 Then
                        Shiftid = CInt(CStr(dvTempEmployeeShift(0)("ShiftId")))
                    ElseIf dvDeptShift.Count > 0 Then
                        Dim expenditure1 = dvDeptShift.ToTable

                        Dim dvTempDeptShift As New DataView(expenditure1, "FromDate<=#" & fDate.ToString("yyyy-MM-dd") & "# and ToDate>=#" & fDate.ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)
                        If dvTempDeptShift.Count = 1 Then
                            Shiftid = CInt(CStr(dvTempDeptShift(0)("ShiftId")))
                        End If
                    End If
                End If
                If Shiftid <> 0 Then
                    ' A calendar with no entry, or several entries, for this date resets Shiftid
                    ' to 0, and then no shift name is written.
                    dvShiftDetails = New DataView(dsSource.Tables("ShiftDetails"), "ShiftId = " & Shiftid & " and ShiftType='ShiftCalendar'", "", DataViewRowState.CurrentRows)
                    If dvShiftDetails.Count > 0 Then
                        dvShiftCalendershift = New DataView(dsSource.Tables("ShiftCalendershift"), "ShiftDate = #" + fDate.ToString("yyyy-MM-dd") + "#" + _
                            " and ShiftCalendarId=" & Shiftid, "", DataViewRowState.CurrentRows)


                        If dvShiftCalendershift.Count = 1 Then
                            Shiftid = CInt(dvShiftCalendershift(0)("ShiftId"))
                        Else
                            Shiftid = 0
                        End If
                    End If
                End If

                ' A single schedule row for the date wins over the shift worked out above.
                If dvemployeeshiftschedulerview.Count > 0 Then
                    Dim dvEmployeeShiftSchedule As DataView = New DataView(dvemployeeshiftschedulerview.ToTable, "ShiftDate = #" + _
                                                                           fDate.ToString("yyyy-MM-dd") + "#", "", DataViewRowState.CurrentRows)
                    If dvEmployeeShiftSchedule.Count = 1 Then
                        Shiftid = CInt(dvEmployeeShiftSchedule(0)("ShiftId"))
                    End If

                End If


                If Shiftid <> 0 Then

                    ' The resolved id needs a ShiftDetails row of type 'Shift'; indexing row 0
                    ' throws if there is none.
                    dvShiftDetails = New DataView(dsSource.Tables("ShiftDetails"), "ShiftId = " & _
                                                  Shiftid & " and ShiftType='Shift'", "", DataViewRowState.CurrentRows)
                    drow(CStr(fday + 1) & "d6") = CStr(dvShiftDetails(0)("ShiftSName"))
                End If

                ' Marker checks run for every id other than 1, including 0. The employee needs a
                ' row in Employee&CategoryDetails, because row 0 is read directly.
                If Shiftid <> 1 Then
                    Dim DvEmployeeDetail As DataView = New DataView(dsSource.Tables("Employee&CategoryDetails"), "EmployeeId=" & objEmployee.EmployeeId, "", DataViewRowState.CurrentRows)
                    ' DayOfWeek is compared with the stored weekly-off values, where Sunday is 0.
                    ' WeeklyOff1 is tested first, so a date matching both values follows only the
                    ' first branch. Holidays are checked only on dates matching neither.
                    If fDate.DayOfWeek = DvEmployeeDetail(0)("WeeklyOff1") Then
                        Dim SundayWeeklyOff As Boolean = CBool(DvEmployeeDetail(0)("SundayWeeklyOff"))
                        If SundayWeeklyOff Then
                            If drow(CStr(fday + 1) & "d6") <> "" Then
                                ' A shift cell such as "GS" becomes "GS(WO)"; an empty cell
                                ' becomes "WO".
                                drow(fday + 1 & "d6") = drow(fday + 1 & "d6") & "(WO)"
                            Else
                                drow(CStr(fday + 1) & "d6") = "WO"
                            End If
                        End If


                    ElseIf fDate.DayOfWeek = DvEmployeeDetail(0)("WeeklyOff2") Then

                        Dim SaturdayOff As Boolean = CBool(DvEmployeeDetail(0)("SaturdayWeeklyOff"))
                        If SaturdayOff Then
                            Dim WhichSat As String = DvEmployeeDetail(0)("whichSaturday")
                            ' The result is compared with whichSaturday, which may be "Every", a
                            ' single ordinal such as "2nd", "Alt(2,4)" or "Alt(1,3,5)".
                            Dim WeeklyOff2 As String = CommonFunctions.CalculateWeekNumber(fDate)
                            If WhichSat = "Every" Or WhichSat = WeeklyOff2 Then
                                If drow(CStr(fday + 1) & "d6") <> "" Then
                                    drow(fday + 1 & "d6") = drow(fday + 1 & "d6") & "(WO)"
                                Else

                                    drow(CStr(fday + 1) & "d6") = "WO"
                                End If
                            ElseIf WhichSat = "Alt(2,4)" Then
                                If WeeklyOff2 = "2nd" Or WeeklyOff2 = "4th" Then
                                    If drow(CStr(fday + 1) & "d6") <> "" Then
                                        drow(fday + 1 & "d6") = drow(fday + 1 & "d6") & "(WO)"

                                    Else

                                        drow(CStr(fday + 1) & "d6") = "WO"
                                    End If


                                End If
                            ElseIf WhichSat = "Alt(1,3,5)" Then
                                If WeeklyOff2 = "1st" Or WeeklyOff2 = "3rd" Or WeeklyOff2 = "5th" Then
                                    If drow(CStr(fday + 1) & "d6") <> "" Then
                                        drow(fday + 1 & "d6") = drow(fday + 1 & "d6") & "(WO)"
                                    Else
                                        drow(CStr(fday + 1) & "d6") = "WO"
                                    End If
                                End If

                            End If
                        End If

                    Else
                        ' A holiday row with CompanyId 0 applies to every company; other rows
                        ' apply only to the employee's own company.
                        Dim dvHoliday1 As DataView = New DataView(dsSource.Tables("HolidayDetails"), " (CompanyId = 0 or CompanyId=" & objEmployee.CompanyId & " ) and HolidayDate=#" + fDate.ToString("yyyy-MM-dd") + "#", "", DataViewRowState.CurrentRows)

                        If dvHoliday1.Count > 0 Then
                            If drow(CStr(fday + 1) & "d6") <> "" Then
                                drow(fday + 1 & "d6") = drow(fday + 1 & "d6") & "(H)"
                            Else
                                drow(CStr(fday + 1) & "d6") = "H"
                            End If
                        End If

                    End If
                End If
            End If
            fday = fday + 1
            fDate = DateAdd(DateInterval.Day, 1, fDate)
        End While
        ' Because And binds tighter than Or, this reads (no DOR OrElse DOR within
        ' FromDate..ToDate) Or ToDate on or before DOR. The row is therefore dropped only when the
        ' DOR falls before FromDate. The check uses the form-level ToDate, not Days.
        If objEmployee.DOR = Nothing OrElse (FromDate <= CDate(objEmployee.DOR.ToString("yyyy-MM-dd"))) And (CDate(ToDate) >= CDate(objEmployee.DOR.ToString("yyyy-MM-dd"))) _
        Or CDate(ToDate) <= CDate(objEmployee.DOR.ToString("yyyy-MM-dd")) Then
            dsTarget.Tables("EmployeeAttendance").Rows.Add(drow)
        End If
    End Sub

#End Region

#Region "Manual Entries Report"

    ''' <summary>
    ''' Stops and closes the form on an empty employee list, a reversed range, a load error or no
    ''' manual entries. Otherwise it builds the report.
    ''' </summary>
    Private Sub Generate_Manual_Entries_Report()
        Dim objEmployee As New Employee
        Dim objLocalEmployeeList As New ArrayList
        Dim objError As ErrorObj
        Dim objEmployeeShiftAttendance As New AttendanceDetails
        Dim Days As Integer
        Dim i As Integer = 0
        objError = New ErrorObj

        Days = DateDiff(DateInterval.Day, CDate(FromDate), CDate(ToDate))

        If objEmployeeList.Count < 1 Then
            MessageBox.Show(" No Employee Exists.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            Exit Sub
        End If

        ' Zero-padded year-month-day strings sort in the same order as the dates, so a string
        ' comparison gives the date order.
        If CDate(FromDate).ToString("yyyy-MM-dd") > CDate(ToDate).ToString("yyyy-MM-dd") Then
            MessageBox.Show("FromDate should Be less than ToDate", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If
        ' The clause opened here is closed at the end of the next line, so the whole date
        ' condition is ANDed as one group. The strict > and < against one day outside each end
        ' select FromDate through ToDate inclusive when LogDate holds only a date.
        If FilterExpression <> "" Then

            FilterExpression = FilterExpression + " and (LogDate > #" + CDate(FromDate).AddDays(-1).ToString("yyyy-MM-dd") + "# and "
        Else
            FilterExpression = FilterExpression + "  (LogDate > #" + CDate(FromDate).AddDays(-1).ToString("yyyy-MM-dd") + "# and "
        End If
        FilterExpression = FilterExpression + " LogDate < #" + CDate(ToDate).AddDays(1).ToString("yyyy-MM-dd") + "# )"

        ' Results go into ObjSourceDataset, and a failure is reported through objError.Message.
        ReportManagement.GetManualEntryDetailsWithFilterExperession(FilterExpression, objError, ObjSourceDataset, CDate(FromDate).AddDays(-1).ToString("yyyy-MM-dd"), CDate(ToDate).AddDays(1).ToString("yyyy-MM-dd"), "")

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Me.Close()
            Exit Sub
        End If
        ' Only the first table's row count decides whether the report is built.
        If ObjSourceDataset.Tables(0).Rows.Count > 0 Then
            While i < objEmployeeList.Count
                ' Each employee's results are accumulated into the same objEmployeeShiftAttendance
                ' dataset.
                CalculateManualEntriesDetails(objEmployeeList(i), CDate(FromDate), CDate(ToDate), ObjSourceDataset, objEmployeeShiftAttendance)
                i = i + 1
            End While

            ' The AttendanceLog, ReportDetails and Dates tables bound below are read from
            ' objEmployeeShiftAttendance after these calls.
            getAttendanceDates(CDate(FromDate), CDate(ToDate), objEmployeeShiftAttendance)
            GetReportDetails(objEmployeeShiftAttendance)
            rptViewer = New Microsoft.Reporting.WinForms.ReportViewer()
            rptViewer.LocalReport.EnableExternalImages = True
            Dim reportDS As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
            ' Each data source Name must match a dataset name in the report definition, or the
            ' local report cannot render.
            reportDS.Name = "AttendanceDetails_AttendanceLog"
            reportDS.Value = objEmployeeShiftAttendance.Tables("AttendanceLog")
            Dim reportdetails As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
            reportdetails.Name = "AttendanceDetails_ReportDetails"
            reportdetails.Value = objEmployeeShiftAttendance.Tables("ReportDetails")
            Dim reportDS1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
            reportDS1.Name = "AttendanceDetails_Dates"
            reportDS1.Value = objEmployeeShiftAttendance.Tables("Dates")
            rptViewer.LocalReport.DataSources.Clear()
            rptViewer.LocalReport.DataSources.Add(reportdetails)
            rptViewer.LocalReport.DataSources.Add(reportDS)
            rptViewer.LocalReport.DataSources.Add(reportDS1)
            ' The report file is looked up in a Reports folder under the application's directory.
            rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath + "\Reports\ManualEntriesReport.rdlc"
            GenerateReport()

        Else

            MessageBox.Show("No Manual Entries exists .", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            Exit Sub

        End If
    End Sub

#End Region

End Class
