' Exports per-employee attendance totals for the FromDate–ToDate range to CSV files, and builds
' date conditions for DataView row filters. The three export methods share one pattern: write a
' header, then for each employee filter EmployeeDataTable by EmployeeId, walk the range one day at
' a time, add up that day's row, and print one comma-separated line. Leave totals are kept as
' strings in the Valuename of each RecordList that LeaveTypeManagement returns, and are reset for
' every employee. Each export uses VB file number 1 and closes it before opening the finished
' file, so the exports must not run at the same time. The filter builders append to
' FilterExpression or to a passed string, using # date literals.
Imports excel = Microsoft.Office.Interop.Excel
Imports System.Data.SqlClient
Imports eTimeTrackLiteLibrary.Data
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Utilities

Partial Public Class frmReportViewer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Target length passed with the employee code to CommonFunctions.PrefixZeroInString, and only
    ''' when IsPrefixZero is True.
    ''' </summary>
    Public NoofDigitInEmpCode As Integer
    ''' <summary>
    ''' Read only by the Spine export: when False, the present days that fell on holidays are taken
    ''' out of the Present Days column.
    ''' </summary>
    Public IncludeHolidayPresent As Boolean
    Public IsPrefixZero As Boolean
    ''' <summary>
    ''' Read only by the Spine export: when False, the present days that fell on weekly offs are
    ''' taken out of the Present Days column.
    ''' </summary>
    Public IncludeWeeklyOffPresent As Boolean

    ''' <summary>
    ''' Writes MonthlySummaryDetails.csv with one line per employee that has rows in
    ''' EmployeeDataTable. The line holds day counts, hour totals and one column per leave type.
    ''' </summary>
    Public Sub ExportToExcelMonthlySummaryDetails(ByVal EmployeeDataTable As DataTable, ByVal EmployeeList As ArrayList)

        Dim FileName As String
        Dim BuilderString As String
        Dim Count As Integer
        ' File number 1 is opened in Output mode, which replaces any earlier file of this name,
        ' in the application directory, where the file opened at the end is looked up too.
        FileOpen(1, My.Application.Info.DirectoryPath & "\MonthlySummaryDetails.csv", OpenMode.Output)
        Count = 0
        Dim objDateFormat As eTimeTrackLiteLibrary.Utilities.DateFormat = New eTimeTrackLiteLibrary.Utilities.DateFormat()
        Dim RowString As String = ""
        ' Six fixed columns come first, then one column per leave type, then nine more fixed
        ' columns. The data row at the end of the loop must keep this same order and count.
        RowString = "Employee Code ,Present Days,Absent Days ,Normal Working Hours, OT Hours , OT Days ,"

        Dim LeaveTypes As ArrayList = New ArrayList
        Dim ErrorObj As eTimeTrackLiteLibrary.Data.Common.ErrorObj = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        'Comma Seperated Head row inserted in the Row string
        Dim i As Integer = 0
        ' The leave types are loaded once and reused for every employee. Their list order sets the
        ' order of the leave columns in both the header and the data rows.
        eTimeTrackLiteLibrary.Manage.LeaveTypeManagement.GetLeaveTypeNamesList(LeaveTypes, ErrorObj)

        While LeaveTypes.Count > i
            RowString += CType(LeaveTypes.Item(i), eTimeTrackLiteLibrary.Data.Common.RecordList).Name.ToString & ","
            i += 1
        End While
        RowString += "Total Leave,Late Coming Days,Late Coming Hours, Early Going Days , Early Going Hours ,Weekly Off , Weekly Off Present ,Holiday,Holiday Present"

        PrintLine(1, RowString)

        ' Count indexes EmployeeList for the loop limit, and it also picks the employee from
        ' objEmployeeList whose EmployeeId filters the table.
        While Count < EmployeeList.Count

            'Comma Seperated Row Appended Into Row String

            Dim leavedays As String
            Dim strEmployeeCode As String

            ' Valuename holds the running leave total as text. Setting it back to "0" here keeps
            ' one employee's leave from carrying into the next row.
            i = 0
            While i < LeaveTypes.Count
                CType(LeaveTypes.Item(i), eTimeTrackLiteLibrary.Data.Common.RecordList).Valuename = CType(0, String)
                i += 1
            End While

            Dim IdealMinutes As Integer = 0
            Dim Presentdays As Double = 0
            Dim AbsentDays As Double = 0
            Dim TotalLeaveDays As Double = 0
            Dim HolidYpresent As Double = 0
            Dim totalWeeklypresent As Double = 0
            Dim TotalOneHourleave As Double = 0
            Dim WeeklyOff As Integer = 0
            Dim Holiday As Integer = 0
            Dim LateDays As Integer = 0
            Dim EarlyDays As Integer = 0
            Dim EarlyMinute As Integer = 0
            Dim LateMinute As Integer = 0
            Dim OtDays As Integer = 0
            Dim TotalOt As Integer = 0
            Dim TotalDuration As Integer = 0
            Dim TempDate As Date


            TempDate = FromDate
            Dim EmployeeFilter As DataView = New DataView(EmployeeDataTable, "EmployeeId=" & CType(objEmployeeList.Item(Count), eTimeTrackLiteLibrary.Data.Master.Employee).EmployeeId, "", DataViewRowState.CurrentRows)
            ' The time of day is cut from TempDate before the compare, so the loop runs day by day
            ' up to and including ToDate. If FromDate is after ToDate, the loop never runs and all
            ' totals stay zero.
            While CDate(TempDate.ToString("yyyy-MM-dd")) <= CDate(ToDate)
                ' Lets the form repaint and handle input while a long range or employee list is
                ' processed.
                Application.DoEvents()

                ' Copies this employee's rows to a new table and keeps only the rows whose
                ' AttendanceDate is the current day.
                Dim EmployeeFilter1 As DataView = New DataView(EmployeeFilter.ToTable(), "AttendanceDate=#" & TempDate.ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)

                ' A day is added only when it has exactly one row. Days with no row, or with more
                ' than one, leave every total unchanged.
                If EmployeeFilter1.Count = 1 Then

                    Presentdays += CType(EmployeeFilter1.Item(0).Item("Present"), Double)
                    AbsentDays += CType(EmployeeFilter1.Item(0).Item("Absent"), Double)
                    WeeklyOff += CType(EmployeeFilter1.Item(0).Item("WeeklyOff"), Integer)
                    TotalOneHourleave += CType(EmployeeFilter1.Item(0).Item("LeaveDuration"), Double)
                    Holiday += CType(EmployeeFilter1.Item(0).Item("Holiday"), Integer)
                    ' A day counts as weekly-off present when both Present and WeeklyOff are
                    ' positive, and it adds the Present amount. For example, a half day (0.5)
                    ' worked on a weekly off adds 0.5.
                    If CType(EmployeeFilter1.Item(0).Item("Present"), Double) > 0 And CType(EmployeeFilter1.Item(0).Item("WeeklyOff"), Integer) > 0 Then

                        totalWeeklypresent += CType(EmployeeFilter1.Item(0).Item("Present"), Double)

                    End If
                    If CType(EmployeeFilter1.Item(0).Item("Present"), Double) > 0 And CType(EmployeeFilter1.Item(0).Item("Holiday"), Integer) > 0 Then

                        HolidYpresent += CType(EmployeeFilter1.Item(0).Item("Present"), Double)

                    End If
                    ' The day's LeaveDuration goes to the first leave type whose Id matches
                    ' LeaveTypeId. It is also added to TotalLeaveDays, even if no leave type
                    ' matches.
                    If CType(EmployeeFilter1.Item(0).Item("IsOnLeave"), Boolean) = True Then
                        i = 0
                        While i < LeaveTypes.Count
                            If CType(LeaveTypes.Item(i), eTimeTrackLiteLibrary.Data.Common.RecordList).Id = CType(EmployeeFilter1.Item(0).Item("LeaveTypeId"), Integer) Then
                                ' The text total is parsed, added to and stored back as text. For
                                ' example, "0" plus 0.5 gives "0.5", and a later 1 gives "1.5".
                                CType(LeaveTypes.Item(i), eTimeTrackLiteLibrary.Data.Common.RecordList).Valuename = CType(CType(CType(LeaveTypes.Item(i), eTimeTrackLiteLibrary.Data.Common.RecordList).Valuename, Double) + CType(EmployeeFilter1.Item(0).Item("LeaveDuration"), Double), String)
                                Exit While
                            End If
                            i += 1
                        End While
                        TotalLeaveDays += CType(EmployeeFilter1.Item(0).Item("LeaveDuration"), Double)
                    End If

                    ' Any day with LateBy above zero counts once, and its minutes are summed. For
                    ' example, days late by 10 and 25 give 2 days and 35 minutes.
                    If CType(EmployeeFilter1.Item(0).Item("LateBy"), Integer) > 0 Then
                        LateDays += 1
                        LateMinute += CType(EmployeeFilter1.Item(0).Item("LateBy"), Integer)
                    End If

                    If CType(EmployeeFilter1.Item(0).Item("EarlyBy"), Integer) > 0 Then
                        EarlyDays += 1
                        EarlyMinute += CType(EmployeeFilter1.Item(0).Item("EarlyBy"), Integer)
                    End If

                    ' Overtime minutes are summed, and OtDays counts the days that had any
                    ' overtime.
                    If CType(EmployeeFilter1.Item(0).Item("OverTime"), Integer) > 0 Then
                        TotalOt += CType(EmployeeFilter1.Item(0).Item("OverTime"), Integer)
                        OtDays += 1
                    End If

                    If CType(EmployeeFilter1.Item(0).Item("Duration"), Integer) > 0 Then
                        TotalDuration += CType(EmployeeFilter1.Item(0).Item("Duration"), Integer)
                    End If

                End If
                TempDate = DateAdd(DateInterval.Day, 1, TempDate)
            End While

            BuilderString = ""
            ' Commas in the code are turned into spaces so the code cannot split into two CSV
            ' columns.
            strEmployeeCode = CType(objEmployeeList.Item(Count), eTimeTrackLiteLibrary.Data.Master.Employee).EmployeeCode.ToString.Replace(",", " ")
            If IsPrefixZero Then
                CommonFunctions.PrefixZeroInString(strEmployeeCode, NoofDigitInEmpCode)
            End If

            BuilderString = strEmployeeCode
            ' In a culture that uses a decimal comma, 1,5 is written as "1 5", which keeps the
            ' column count right.
            BuilderString += "," + Presentdays.ToString.Replace(",", " ")

            BuilderString += "," + AbsentDays.ToString.Replace(",", " ")
            ' The colon in the formatted minute total becomes " Hours ", and " Mins" is added at
            ' the end. For example, a result of 5:30 is written as 5 Hours 30 Mins.
            BuilderString += "," + objDateFormat.ConvertMinuteToProperFormat(TotalDuration).Replace(":", " Hours ") & " Mins"
            BuilderString += "," + objDateFormat.ConvertMinuteToProperFormat(TotalOt).Replace(":", " Hours ") & " Mins"
            BuilderString += "," + CType(OtDays, String)
            i = 0
            While i < LeaveTypes.Count
                ' The leave totals are written in the same list order as the header names, so each
                ' value lines up under its leave type.
                BuilderString += "," + CType(LeaveTypes.Item(i), eTimeTrackLiteLibrary.Data.Common.RecordList).Valuename
                i += 1
            End While
            BuilderString += "," + CType(TotalLeaveDays, String)
            BuilderString += "," + CType(LateDays, String)
            BuilderString += "," + objDateFormat.ConvertMinuteToProperFormat(LateMinute).Replace(":", " Hours ") & " Mins"
            BuilderString += "," + CType(EarlyDays, String)
            BuilderString += "," + objDateFormat.ConvertMinuteToProperFormat(EarlyMinute).Replace(":", " Hours ") & " Mins"
            BuilderString += "," + CType(WeeklyOff, String)
            BuilderString += "," + CType(totalWeeklypresent, String)
            BuilderString += "," + CType(Holiday, String)
            BuilderString += "," + CType(HolidYpresent, String)

            ' Employees with no rows at all in EmployeeDataTable get no line. The employees who
            ' are written can still have all-zero totals.
            If EmployeeFilter.Count > 0 Then
                PrintLine(1, BuilderString)
            End If
            Count = Count + 1


        End While

        FileName = My.Application.Info.DirectoryPath & "\MonthlySummaryDetails.csv"
        ' The file is closed before Process.Start, so everything is written out before another
        ' program opens it.
        FileClose(1)

        Try
            Process.Start(FileName)
        Catch ex As System.ComponentModel.Win32Exception ' no program opens .csv files here (Mono without a desktop): the file stays written
        End Try

    End Sub


    ''' <summary>
    ''' Writes MonthlyShortSummary.csv with five columns: serial number, code, name, present days
    ''' and late days.
    ''' </summary>
    Public Sub ExportToExcelMonthlyShortSummaryDetails(ByVal EmployeeDataTable As DataTable, ByVal EmployeeList As ArrayList)

        Dim FileName As String
        Dim BuilderString As String
        Dim Count As Integer
        FileOpen(1, My.Application.Info.DirectoryPath & "\MonthlyShortSummary.csv", OpenMode.Output)
        Count = 0
        Dim objDateFormat As eTimeTrackLiteLibrary.Utilities.DateFormat = New eTimeTrackLiteLibrary.Utilities.DateFormat()
        Dim RowString As String = ""
        RowString = "Sr_No ,Emp_Code,Name,Total_WorkDays ,Late_Days"

        Dim LeaveTypes As ArrayList = New ArrayList
        Dim ErrorObj As eTimeTrackLiteLibrary.Data.Common.ErrorObj = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        'Comma Seperated Head row inserted in the Row string
        Dim i As Integer = 0
        eTimeTrackLiteLibrary.Manage.LeaveTypeManagement.GetLeaveTypeNamesList(LeaveTypes, ErrorObj)

        While LeaveTypes.Count > i
            i += 1
        End While
        ' The header here has only fixed columns and no leave-type columns.
        PrintLine(1, RowString)

        While Count < EmployeeList.Count

            'Comma Seperated Row Appended Into Row String
            Dim leavedays As String
            Dim strEmployeeCode As String
            Dim strEmployeeName As String

            i = 0
            While i < LeaveTypes.Count
                CType(LeaveTypes.Item(i), eTimeTrackLiteLibrary.Data.Common.RecordList).Valuename = CType(0, String)
                i += 1
            End While

            Dim IdealMinutes As Integer = 0
            Dim Presentdays As Double = 0
            Dim AbsentDays As Double = 0
            Dim TotalLeaveDays As Double = 0
            Dim HolidYpresent As Double = 0
            Dim totalWeeklypresent As Double = 0
            Dim TotalOneHourleave As Double = 0
            Dim WeeklyOff As Integer = 0
            Dim Holiday As Integer = 0
            Dim LateDays As Integer = 0
            Dim EarlyDays As Integer = 0
            Dim EarlyMinute As Integer = 0
            Dim LateMinute As Integer = 0
            Dim OtDays As Integer = 0
            Dim TotalOt As Integer = 0
            Dim TotalDuration As Integer = 0
            Dim TempDate As Date


            TempDate = FromDate
            ' The totals are gathered by the same daily walk as the detailed export, but only
            ' Presentdays and LateDays are written to the row.
            Dim EmployeeFilter As DataView = New DataView(EmployeeDataTable, "EmployeeId=" & CType(objEmployeeList.Item(Count), eTimeTrackLiteLibrary.Data.Master.Employee).EmployeeId, "", DataViewRowState.CurrentRows)
            While CDate(TempDate.ToString("yyyy-MM-dd")) <= CDate(ToDate)
                Application.DoEvents()

                Dim EmployeeFilter1 As DataView = New DataView(EmployeeFilter.ToTable(), "AttendanceDate=#" & TempDate.ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)

                If EmployeeFilter1.Count = 1 Then

                    Presentdays += CType(EmployeeFilter1.Item(0).Item("Present"), Double)
                    AbsentDays += CType(EmployeeFilter1.Item(0).Item("Absent"), Double)
                    WeeklyOff += CType(EmployeeFilter1.Item(0).Item("WeeklyOff"), Integer)
                    TotalOneHourleave += CType(EmployeeFilter1.Item(0).Item("LeaveDuration"), Double)
                    Holiday += CType(EmployeeFilter1.Item(0).Item("Holiday"), Integer)
                    If CType(EmployeeFilter1.Item(0).Item("Present"), Double) > 0 And CType(EmployeeFilter1.Item(0).Item("WeeklyOff"), Integer) > 0 Then

                        totalWeeklypresent += CType(EmployeeFilter1.Item(0).Item("Present"), Double)

                    End If
                    If CType(EmployeeFilter1.Item(0).Item("Present"), Double) > 0 And CType(EmployeeFilter1.Item(0).Item("Holiday"), Integer) > 0 Then

                        HolidYpresent += CType(EmployeeFilter1.Item(0).Item("Present"), Double)

                    End If
                    If CType(EmployeeFilter1.Item(0).Item("IsOnLeave"), Boolean) = True Then
                        i = 0
                        While i < LeaveTypes.Count
                            If CType(LeaveTypes.Item(i), eTimeTrackLiteLibrary.Data.Common.RecordList).Id = CType(EmployeeFilter1.Item(0).Item("LeaveTypeId"), Integer) Then
                                CType(LeaveTypes.Item(i), eTimeTrackLiteLibrary.Data.Common.RecordList).Valuename = CType(CType(CType(LeaveTypes.Item(i), eTimeTrackLiteLibrary.Data.Common.RecordList).Valuename, Double) + CType(EmployeeFilter1.Item(0).Item("LeaveDuration"), Double), String)
                                Exit While
                            End If
                            i += 1
                        End While
                        TotalLeaveDays += CType(EmployeeFilter1.Item(0).Item("LeaveDuration"), Double)
                    End If

                    If CType(EmployeeFilter1.Item(0).Item("LateBy"), Integer) > 0 Then
                        LateDays += 1
                        LateMinute += CType(EmployeeFilter1.Item(0).Item("LateBy"), Integer)
                    End If

                    If CType(EmployeeFilter1.Item(0).Item("EarlyBy"), Integer) > 0 Then
                        EarlyDays += 1
                        EarlyMinute += CType(EmployeeFilter1.Item(0).Item("EarlyBy"), Integer)
                    End If

                    If CType(EmployeeFilter1.Item(0).Item("OverTime"), Integer) > 0 Then
                        TotalOt += CType(EmployeeFilter1.Item(0).Item("OverTime"), Integer)
                        OtDays += 1
                    End If

                    If CType(EmployeeFilter1.Item(0).Item("Duration"), Integer) > 0 Then
                        TotalDuration += CType(EmployeeFilter1.Item(0).Item("Duration"), Integer)
                    End If

                End If
                TempDate = DateAdd(DateInterval.Day, 1, TempDate)
            End While

            BuilderString = ""
            strEmployeeCode = CType(objEmployeeList.Item(Count), eTimeTrackLiteLibrary.Data.Master.Employee).EmployeeCode.ToString.Replace(",", " ")
            ' Commas in the name are replaced for the same reason as in the code, because names
            ' often hold them.
            strEmployeeName = CType(objEmployeeList.Item(Count), eTimeTrackLiteLibrary.Data.Master.Employee).EmployeeName.ToString.Replace(",", " ")
            If IsPrefixZero Then
                CommonFunctions.PrefixZeroInString(strEmployeeCode, NoofDigitInEmpCode)
            End If

            ' Sr_No is Count, the zero-based position in the employee list. When an employee
            ' without rows is left out, that number does not appear in the file.
            BuilderString = CType(Count, String)
            BuilderString += "," + strEmployeeCode
            BuilderString += "," + strEmployeeName
            BuilderString += "," + Presentdays.ToString.Replace(",", " ")
            BuilderString += "," + CType(LateDays, String)


            If EmployeeFilter.Count > 0 Then
                PrintLine(1, BuilderString)
            End If
            Count = Count + 1


        End While

        FileName = My.Application.Info.DirectoryPath & "\MonthlyShortSummary.csv"
        FileClose(1)

        Try
            Process.Start(FileName)
        Catch ex As System.ComponentModel.Win32Exception ' no program opens .csv files here (Mono without a desktop): the file stays written
        End Try

    End Sub


    ''' <summary>
    ''' Writes MonthlySummaryCSVExport.csv with the code, present days, one column per leave type,
    ''' then weekly off, holiday and absent days. Present days can leave out holiday and weekly-off
    ''' attendance.
    ''' </summary>
    Public Sub ExportToExcelMonthlySummaryDetailsForSpine(ByVal EmployeeDataTable As DataTable, ByVal EmployeeList As ArrayList)

        Dim FileName As String
        Dim BuilderString As String
        Dim Count As Integer
        FileOpen(1, My.Application.Info.DirectoryPath & "\MonthlySummaryCSVExport.csv", OpenMode.Output)
        Count = 0
        Dim objDateFormat As eTimeTrackLiteLibrary.Utilities.DateFormat = New eTimeTrackLiteLibrary.Utilities.DateFormat()
        Dim RowString As String = ""
        RowString = "Employee Code ,Present Days,"

        Dim LeaveTypes As ArrayList = New ArrayList
        Dim ErrorObj As eTimeTrackLiteLibrary.Data.Common.ErrorObj = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        'Comma Seperated Head row inserted in the Row string
        Dim i As Integer = 0
        eTimeTrackLiteLibrary.Manage.LeaveTypeManagement.GetLeaveTypeNamesList(LeaveTypes, ErrorObj)

        While LeaveTypes.Count > i
            RowString += CType(LeaveTypes.Item(i), eTimeTrackLiteLibrary.Data.Common.RecordList).Name.ToString & ","
            i += 1
        End While
        ' Absent Days comes last in this layout. The row built below must keep that order.
        RowString += "Weekly Off,Holiday,Absent Days"

        PrintLine(1, RowString)

        While Count < EmployeeList.Count

            Dim leavedays As String
            Dim strEmployeeCode As String

            i = 0
            While i < LeaveTypes.Count
                CType(LeaveTypes.Item(i), eTimeTrackLiteLibrary.Data.Common.RecordList).Valuename = CType(0, String)
                i += 1
            End While

            Dim IdealMinutes As Integer = 0
            Dim Presentdays As Double = 0
            Dim AbsentDays As Double = 0
            Dim HolidYpresent As Double = 0
            Dim totalWeeklypresent As Double = 0
            Dim WeeklyOff As Integer = 0
            Dim Holiday As Integer = 0
            Dim TempDate As Date

            TempDate = FromDate
            Dim EmployeeFilter As DataView = New DataView(EmployeeDataTable, "EmployeeId=" & CType(objEmployeeList.Item(Count), eTimeTrackLiteLibrary.Data.Master.Employee).EmployeeId, "", DataViewRowState.CurrentRows)
            While CDate(TempDate.ToString("yyyy-MM-dd")) <= CDate(ToDate)
                Application.DoEvents()
                Dim EmployeeFilter1 As DataView = New DataView(EmployeeFilter.ToTable(), "AttendanceDate=#" & TempDate.ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)

                If EmployeeFilter1.Count = 1 Then

                    Presentdays += CType(EmployeeFilter1.Item(0).Item("Present"), Double)
                    AbsentDays += CType(EmployeeFilter1.Item(0).Item("Absent"), Double)
                    WeeklyOff += CType(EmployeeFilter1.Item(0).Item("WeeklyOff"), Integer)

                    Holiday += CType(EmployeeFilter1.Item(0).Item("Holiday"), Integer)
                    If CType(EmployeeFilter1.Item(0).Item("Present"), Double) > 0 And CType(EmployeeFilter1.Item(0).Item("WeeklyOff"), Integer) > 0 Then

                        totalWeeklypresent += CType(EmployeeFilter1.Item(0).Item("Present"), Double)

                    End If
                    If CType(EmployeeFilter1.Item(0).Item("Present"), Double) > 0 And CType(EmployeeFilter1.Item(0).Item("Holiday"), Integer) > 0 Then

                        HolidYpresent += CType(EmployeeFilter1.Item(0).Item("Present"), Double)

                    End If
                    ' Leave is added only per leave type here. No total-leave column exists in
                    ' this layout.
                    If CType(EmployeeFilter1.Item(0).Item("IsOnLeave"), Boolean) = True Then
                        i = 0
                        While i < LeaveTypes.Count
                            If CType(LeaveTypes.Item(i), eTimeTrackLiteLibrary.Data.Common.RecordList).Id = CType(EmployeeFilter1.Item(0).Item("LeaveTypeId"), Integer) Then
                                CType(LeaveTypes.Item(i), eTimeTrackLiteLibrary.Data.Common.RecordList).Valuename = CType(CType(CType(LeaveTypes.Item(i), eTimeTrackLiteLibrary.Data.Common.RecordList).Valuename, Double) + CType(EmployeeFilter1.Item(0).Item("LeaveDuration"), Double), String)
                                Exit While
                            End If
                            i += 1
                        End While
                    End If

                End If
                TempDate = DateAdd(DateInterval.Day, 1, TempDate)
            End While

            ' The removals happen after the whole range is summed. For example, 22 present days
            ' with 2 on weekly offs become 20 when IncludeWeeklyOffPresent is False.
            If Not IncludeHolidayPresent Then
                If HolidYpresent > 0 Then
                    Presentdays = Presentdays - HolidYpresent
                End If
            End If

            If Not IncludeWeeklyOffPresent Then
                If totalWeeklypresent > 0 Then
                    Presentdays = Presentdays - totalWeeklypresent
                End If
            End If


            BuilderString = ""
            strEmployeeCode = CType(objEmployeeList.Item(Count), eTimeTrackLiteLibrary.Data.Master.Employee).EmployeeCode.ToString.Replace(",", " ")
            If IsPrefixZero Then
                CommonFunctions.PrefixZeroInString(strEmployeeCode, NoofDigitInEmpCode)
            End If

            BuilderString = strEmployeeCode
            BuilderString += "," + Presentdays.ToString.Replace(",", " ")

            i = 0
            While i < LeaveTypes.Count
                BuilderString += "," + CType(LeaveTypes.Item(i), eTimeTrackLiteLibrary.Data.Common.RecordList).Valuename
                i += 1
            End While
            ' WeeklyOff and Holiday are the summed flag values from the day rows, so they count
            ' days only when those columns hold 0 or 1.
            BuilderString += "," + CType(WeeklyOff, String)
            BuilderString += "," + CType(Holiday, String)
            BuilderString += "," + AbsentDays.ToString.Replace(",", " ")


            If EmployeeFilter.Count > 0 Then
                PrintLine(1, BuilderString)
            End If
            Count = Count + 1


        End While

        FileName = My.Application.Info.DirectoryPath & "\MonthlySummaryCSVExport.csv"
        FileClose(1)

        Try
            Process.Start(FileName)
        Catch ex As System.ComponentModel.Win32Exception ' no program opens .csv files here (Mono without a desktop): the file stays written
        End Try

    End Sub

    ''' <summary>
    ''' Adds a whole-day LogDate range from FromDate to ToDate to the FilterExpression field,
    ''' joining it with " and " when a condition already exists.
    ''' </summary>
    Private Sub DateWiseFilterExpression()

        ' The dates are compared as yyyy-MM-dd strings, whose text order matches date order. The
        ' warning does not stop the expression from being built.
        If CType(FromDate, Date).ToString("yyyy-MM-dd") > CType(ToDate, Date).ToString("yyyy-MM-dd") Then
            MessageBox.Show("FromDate should Be less than ToDate", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        If FilterExpression <> "" Then
            ' Midnight of FromDate through 23:59:59 of ToDate takes in every log on both end days.
            FilterExpression += " and LogDate >= #" & CType(FromDate, Date).ToString("yyyy-MM-dd") & " 00:00:00# and "
        Else
            FilterExpression += "  LogDate >= #" & CType(FromDate, Date).ToString("yyyy-MM-dd") & " 00:00:00# and "
        End If

        FilterExpression += "LogDate <= #" & CType(ToDate, Date).ToString("yyyy-MM-dd") & " 23:59:59# "

    End Sub


    ''' <summary>
    ''' Like DateWiseFilterExpression, but FromDate and ToDate are put into the filter with their
    ''' time of day, so the bounds are exact instants rather than whole days.
    ''' </summary>
    Private Sub DateWiseFilterExpression1()

        Dim first As Date = FromDate
        ' The compare goes down to the minute. A yyyy-MM-dd HH:mm string sorts in time order, so a
        ' plain string compare works.
        If first.ToString("yyyy-MM-dd HH:mm") > CType(ToDate, Date).ToString("yyyy-MM-dd HH:mm") Then
            MessageBox.Show("StartTime should Be less than EndTime", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        If FilterExpression <> "" Then

            FilterExpression += " and LogDate >= #" & FromDate & " # and "
        Else

            FilterExpression += "  LogDate >= #" & FromDate & "# and "
        End If

        FilterExpression += "LogDate <= #" & ToDate & "# "

    End Sub

    ''' <summary>
    ''' Returns the passed filter with a condition that matches records whose FromDate–ToDate span
    ''' overlaps the given range. The parameters hide the form's fields with the same names.
    ''' </summary>
    Public Shared Function DatewiseFilterExpressionwithFromDateAndTodate(ByVal FilterExpression As String, ByVal FromDate As Date, ByVal ToDate As Date) As String

        ' The range is checked by comparing yyyy-MM-dd strings. When it is reversed, a message
        ' appears and the expression is still returned.
        If FromDate.ToString("yyyy-MM-dd") > ToDate.ToString("yyyy-MM-dd") Then
            MessageBox.Show("FromDate should Be less than ToDate", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        ' Two opening parentheses start a group with three alternatives, and it is closed after
        ' the last one. The " and " join keeps an existing condition joined with the whole group.
        If FilterExpression <> "" Then
            FilterExpression += " and ((FromDate >= #" & FromDate.ToString("yyyy-MM-dd") & "# and "
        Else
            FilterExpression += "  ((FromDate >= #" & FromDate.ToString("yyyy-MM-dd") & "# and "
        End If

        ' The first alternative matches records that start inside the range. The next matches
        ' records that end inside it. For example, with a range of days 1–15, a record for days
        ' 10–20 matches on its start.
        FilterExpression += " FromDate <= #" & ToDate.ToString("yyyy-MM-dd") & "#) or "
        FilterExpression += " (ToDate >= #" & FromDate.ToString("yyyy-MM-dd") & "# and "
        FilterExpression += " ToDate <= #" & ToDate.ToString("yyyy-MM-dd") & "# ) or "
        ' The last alternative matches records that cover the whole range. For example, days 1–30
        ' against a range of days 5–10 matches here, though neither of its ends falls inside the
        ' range.
        FilterExpression += " (FromDate <= #" & FromDate.ToString("yyyy-MM-dd") & "# and "
        FilterExpression += " ToDate >= #" & ToDate.ToString("yyyy-MM-dd") & "# ))"

        ' The caller receives the extended string; the argument itself is passed ByVal, so the
        ' caller's variable is not changed.
        Return FilterExpression


    End Function


End Class
