' Builds the per-employee rows behind the monthly and yearly attendance status reports. Each
' Calculate method narrows the shared source dataset to one employee and walks forward one day at
' a time. It copies each day's StatusCode into a numbered day column of the EmployeeAttendance
' table, adding that column the first time it is needed, and adds up present, absent, off, holiday
' and leave figures into one DataRow. Generate_Yearly_Status_Report adds the date range to
' FilterExpression, loads ObjSourceDataset, calls CalculateYearlySummary for each employee in
' objEmployeeList, then binds four tables of the result to a new ReportViewer.
Imports Microsoft.Reporting.WinForms
Imports eTimeTrackLiteLibrary
Partial Public Class frmReportViewer
    Inherits System.Windows.Forms.Form

#Region "Emp Status Section"

    ''' <summary>
    ''' Adds one EmployeeAttendance row covering Days + 1 consecutive days from Fromdate, but only
    ''' if the employee has any source rows. dsTarget is shared across calls, so the day columns
    ''' added here are reused by later employees.
    ''' </summary>
    Private Sub CalculateMonthlySummary(ByVal objEmployee As Data.Master.Employee, ByVal Days As Integer, ByVal Fromdate As DateTime, ByVal dsSource As DataSet, ByRef dsTarget As DataSet)

        Dim drNewRow As DataRow
        Dim strDOR As String
        Dim intDateCounter As Integer
        Dim intPresent As Double
        Dim intAbsent As Double
        Dim intWeeklyOff As Integer
        Dim intLeaveDuration As Double
        Dim intHoliday As Integer
        Dim intLateBy As Integer
        Dim intEarlyBy As Integer
        Dim MonthDays As Double
        Dim PayDays As Double
        Dim WeekOffPresent As Double
        Dim HolidayPresent As Double
        Dim PL As Double
        Dim SL As Double
        Dim CL As Double
        Dim OtherLeave As Double
        Dim dvSource As DataView
        Dim dteAttendanceDate As DateTime
        ' Leave duration whose leave type is configured as MarkedAs "Absent"; PayDays deducts it
        ' along with real absences.
        Dim AbsentOnLeave As Double = 0.0
        Dim OverTime As Double = 0.0
        ' Counts loop days that fall after the date of relieving, so they drop out of MonthDays.
        Dim DateCount As Integer = 0
        Dim dvLeaveTypes As New DataView
        Dim objError As New Data.Common.ErrorObj
        Dim strLeaveType As String
        Dim intCounter As Integer

        'Get the leavetypes for which leaves to be marked absent
        Manage.LeaveTypeManagement.GetLeaveTypeDetails(dvLeaveTypes, objError)
        ' A failed leave-type lookup ends the method before any row is built, so this employee
        ' gets no line in the report.
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        'Create a new row
        drNewRow = dsTarget.Tables("EmployeeAttendance").NewRow()

        'Intialize the values for the row
        drNewRow.Item("EmployeeId") = objEmployee.EmployeeId
        drNewRow.Item("EmployeeCode") = objEmployee.EmployeeCode
        drNewRow.Item("EmployeeName") = objEmployee.EmployeeName
        drNewRow.Item("Department") = objEmployee.DepartmentSName
        drNewRow.Item("Company") = objEmployee.CompanySName
        drNewRow.Item("CompanyLogo") = objEmployee.CompanyLogo

        strDOR = If(objEmployee.DOR = Nothing, Date.MaxValue, objEmployee.DOR).ToString("dd-MMM-yyyy") ' a working employee has no DOR: every day counts
        intDateCounter = 0
        intPresent = 0
        intAbsent = 0
        intWeeklyOff = 0
        intHoliday = 0
        intLateBy = 0
        intEarlyBy = 0
        WeekOffPresent = 0.0
        HolidayPresent = 0.0
        intLeaveDuration = 0.0
        PL = 0.0
        CL = 0.0
        SL = 0.0
        OtherLeave = 0.0
        PayDays = 0.0
        dteAttendanceDate = Fromdate
        ' Filters once per employee. The per-day views below are built from a copy of this view
        ' via ToTable.
        dvSource = New DataView(dsSource.Tables(0), "EmployeeId=" & objEmployee.EmployeeId, "", DataViewRowState.CurrentRows)
        ' The bound is inclusive, so the body runs Days + 1 times. With Days = 30 it covers
        ' Fromdate through Fromdate + 30 and fills day columns "1" to "31".
        While intDateCounter <= Days
            Application.DoEvents()

            ' Day columns are named by position in the range ("1", "2", ...), not by calendar day
            ' of month. They are untyped, and only the first call to reach a given position
            ' creates the column.
            If dsTarget.Tables("EmployeeAttendance").Columns(CStr(intDateCounter + 1)) Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add(CStr(intDateCounter + 1))
            End If

            Dim dvEmployeeAttendance As DataView
            ' The date is written as a #yyyy-MM-dd# literal, so the filter does not depend on the
            ' current culture. Only a single match counts. With zero or several records for the
            ' day, the day cell stays empty and nothing is added to the totals.
            dvEmployeeAttendance = New DataView(dvSource.ToTable, "AttendanceDate=#" & dteAttendanceDate.ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)
            ' strDOR was cut to a date-only string, so comparing it to dteAttendanceDate keeps the
            ' DOR day itself in range when attendance dates carry no time. Later days go to
            ' DateCount and are neither shown nor summed.
            If CDate(strDOR) >= dteAttendanceDate Then

                If dvEmployeeAttendance.Count = 1 Then
                    drNewRow.Item(CStr(intDateCounter + 1)) = CStr(dvEmployeeAttendance(0).Item("StatusCode"))
                    intPresent = intPresent + CDbl(dvEmployeeAttendance(0).Item("Present"))
                    intAbsent = intAbsent + CDbl(dvEmployeeAttendance(0).Item("Absent"))
                    intWeeklyOff = intWeeklyOff + CInt(dvEmployeeAttendance(0).Item("WeeklyOff"))
                    intLeaveDuration = intLeaveDuration + CDbl(dvEmployeeAttendance(0).Item("LeaveDuration"))
                    intHoliday = intHoliday + CInt(dvEmployeeAttendance(0).Item("Holiday"))
                    OverTime = OverTime + CDbl(dvEmployeeAttendance(0).Item("OverTime"))


                    ' And does not short-circuit, so both columns are converted even when Present
                    ' is 0. A present value on a weekly-off day is counted as weekly-off work.
                    If CDbl(dvEmployeeAttendance(0).Item("Present")) > 0 And CInt(dvEmployeeAttendance(0).Item("WeeklyOff")) > 0 Then
                        WeekOffPresent = WeekOffPresent + CDbl(dvEmployeeAttendance(0).Item("Present"))
                    End If

                    If CDbl(dvEmployeeAttendance(0).Item("Present")) > 0 And CInt(dvEmployeeAttendance(0).Item("Holiday")) > 0 Then
                        HolidayPresent = HolidayPresent + CDbl(dvEmployeeAttendance(0).Item("Present"))
                    End If

                    ' IsOnLeave is compared as the string "-1". The leave type is then checked
                    ' against every configured leave type by short name. Each match marked
                    ' "Absent" adds the day's LeaveDuration to AbsentOnLeave.
                    If dvEmployeeAttendance(0).Item("IsOnLeave") = "-1" Then
                        strLeaveType = CStr(dvEmployeeAttendance(0).Item("LeaveType"))
                        'Consider the leave marked as absent for employees
                        For intCounter = 0 To dvLeaveTypes.Count - 1
                            If dvLeaveTypes.Item(intCounter).Item("LeaveTypeSName") = strLeaveType Then
                                If dvLeaveTypes.Item(intCounter).Item("MarkedAs") = _
                                "Absent" Then
                                    AbsentOnLeave = AbsentOnLeave + CDbl(dvEmployeeAttendance(0).Item("LeaveDuration"))
                                End If
                            End If
                        Next
                    End If


                    ' This split runs for every matched day, whether or not IsOnLeave is set. Any
                    ' LeaveType other than PL, CL or SL, including an empty one, adds that day's
                    ' LeaveDuration to OtherLeave.
                    If CStr(dvEmployeeAttendance(0).Item("LeaveType")) = "PL" Then
                        PL = PL + CDbl(dvEmployeeAttendance(0).Item("LeaveDuration"))
                    ElseIf CStr(dvEmployeeAttendance(0).Item("LeaveType")) = "CL" Then
                        CL = CL + CDbl(dvEmployeeAttendance(0).Item("LeaveDuration"))
                    ElseIf CStr(dvEmployeeAttendance(0).Item("LeaveType")) = "SL" Then
                        SL = SL + CDbl(dvEmployeeAttendance(0).Item("LeaveDuration"))
                    Else
                        OtherLeave = OtherLeave + CDbl(dvEmployeeAttendance(0).Item("LeaveDuration"))
                    End If

                    ' LateBy and EarlyBy count days with a positive value, not minutes. Two late
                    ' days of 5 and 40 minutes give 2.
                    If CInt(dvEmployeeAttendance(0).Item("LateBy")) > 0 Then
                        intLateBy = intLateBy + 1
                    End If

                    If CInt(dvEmployeeAttendance(0).Item("EarlyBy")) > 0 Then
                        intEarlyBy = intEarlyBy + 1
                    End If

                End If
            Else
                DateCount = DateCount + 1
            End If
            dteAttendanceDate = DateAdd(DateInterval.Day, 1, dteAttendanceDate)
            intDateCounter = intDateCounter + 1
        End While

        ' Worked example: Days = 30 and a DOR on the 20th day of the range give DateCount = 11 and
        ' MonthDays = 20. With 2 absent days and 1 absent-marked leave day, PayDays = 20 - 3 = 17.
        MonthDays = Days + 1 - DateCount
        PayDays = MonthDays - (intAbsent + AbsentOnLeave)
        ' Every total is written as a string through CStr, so fractional values such as 0.5 appear
        ' in the current culture's number format.
        drNewRow.Item("PresentDays") = CStr(intPresent)
        drNewRow.Item("AbsentDays") = CStr(intAbsent)
        drNewRow.Item("WeeklyOff") = CStr(intWeeklyOff)
        drNewRow.Item("Holidays") = CStr(intHoliday)
        drNewRow.Item("LeaveDays") = CStr(intLeaveDuration)
        drNewRow.Item("WeeklyOffPresent") = CStr(WeekOffPresent)
        drNewRow.Item("HolidayPresent") = CStr(HolidayPresent)
        drNewRow.Item("PL") = CStr(PL)
        drNewRow.Item("SL") = CStr(SL)
        drNewRow.Item("CL") = CStr(CL)
        drNewRow.Item("OtherLeave") = CStr(OtherLeave)
        drNewRow.Item("PayDays") = CStr(PayDays)
        drNewRow.Item("TotalWeekendHours") = CStr(OverTime)
        drNewRow.Item("LateBy") = CStr(intLateBy)
        drNewRow.Item("EarlyBy") = CStr(intEarlyBy)

        ' An employee with no source rows anywhere in the range gets no row, even though the day
        ' columns were already added to the table.
        If dvSource.Count > 0 Then
            dsTarget.Tables("EmployeeAttendance").Rows.Add(drNewRow)
        End If

    End Sub

    ''' <summary>
    ''' Follows the same day walk as CalculateMonthlySummary, but ignores DOR, leave types and
    ''' absent-marked leave, and also writes Designation. Every day in the range counts toward
    ''' MonthDays.
    ''' </summary>
    Private Sub CalculateMonthlyDurationSummary(ByVal objEmployee As Data.Master.Employee, ByVal Days As Integer, ByVal Fromdate As DateTime, ByVal dsSource As DataSet, ByRef dsTarget As DataSet)

        Dim drNewRow As DataRow
        Dim intDateCounter As Integer
        Dim intPresent As Double
        Dim intAbsent As Double
        Dim intWeeklyOff As Integer
        Dim intHoliday As Integer
        Dim intLateBy As Integer
        Dim intEarlyBy As Integer
        Dim MonthDays As Double
        Dim PayDays As Double
        Dim WeekOffPresent As Double
        Dim HolidayPresent As Double
        Dim dvSource As DataView
        Dim dteAttendanceDate As DateTime
        Dim OverTime As Double = 0.0
        Dim dvLeaveTypes As New DataView
        Dim objError As New Data.Common.ErrorObj


        'Create a new row
        drNewRow = dsTarget.Tables("EmployeeAttendance").NewRow()

        'Intialize the values for the row
        drNewRow.Item("EmployeeId") = objEmployee.EmployeeId
        drNewRow.Item("EmployeeCode") = objEmployee.EmployeeCode
        drNewRow.Item("EmployeeName") = objEmployee.EmployeeName
        drNewRow.Item("Department") = objEmployee.DepartmentSName
        drNewRow.Item("Designation") = objEmployee.Designation
        drNewRow.Item("Company") = objEmployee.CompanySName
        drNewRow.Item("CompanyLogo") = objEmployee.CompanyLogo

        intDateCounter = 0
        intPresent = 0
        intAbsent = 0
        intWeeklyOff = 0
        intHoliday = 0
        intLateBy = 0
        intEarlyBy = 0
        WeekOffPresent = 0.0
        HolidayPresent = 0.0
        PayDays = 0.0
        dteAttendanceDate = Fromdate
        dvSource = New DataView(dsSource.Tables(0), "EmployeeId=" & objEmployee.EmployeeId, "", DataViewRowState.CurrentRows)
        While intDateCounter <= Days
            Application.DoEvents()

            If dsTarget.Tables("EmployeeAttendance").Columns(CStr(intDateCounter + 1)) Is Nothing Then
                dsTarget.Tables("EmployeeAttendance").Columns.Add(CStr(intDateCounter + 1))
            End If

            Dim dvEmployeeAttendance As DataView
            ' As in the monthly summary, a day counts only when exactly one record matches its
            ' date.
            dvEmployeeAttendance = New DataView(dvSource.ToTable, "AttendanceDate=#" & dteAttendanceDate.ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)
            If dvEmployeeAttendance.Count = 1 Then
                drNewRow.Item(CStr(intDateCounter + 1)) = CStr(dvEmployeeAttendance(0).Item("StatusCode"))
                intPresent = intPresent + CDbl(dvEmployeeAttendance(0).Item("Present"))
                intAbsent = intAbsent + CDbl(dvEmployeeAttendance(0).Item("Absent"))
                intWeeklyOff = intWeeklyOff + CInt(dvEmployeeAttendance(0).Item("WeeklyOff"))
                intHoliday = intHoliday + CInt(dvEmployeeAttendance(0).Item("Holiday"))
                OverTime = OverTime + CDbl(dvEmployeeAttendance(0).Item("OverTime"))

                If CDbl(dvEmployeeAttendance(0).Item("Present")) > 0 And CInt(dvEmployeeAttendance(0).Item("WeeklyOff")) > 0 Then
                    WeekOffPresent = WeekOffPresent + CDbl(dvEmployeeAttendance(0).Item("Present"))
                End If

                If CDbl(dvEmployeeAttendance(0).Item("Present")) > 0 And CInt(dvEmployeeAttendance(0).Item("Holiday")) > 0 Then
                    HolidayPresent = HolidayPresent + CDbl(dvEmployeeAttendance(0).Item("Present"))
                End If

                If CInt(dvEmployeeAttendance(0).Item("LateBy")) > 0 Then
                    intLateBy = intLateBy + 1
                End If

                If CInt(dvEmployeeAttendance(0).Item("EarlyBy")) > 0 Then
                    intEarlyBy = intEarlyBy + 1
                End If
            End If
            dteAttendanceDate = DateAdd(DateInterval.Day, 1, dteAttendanceDate)
            intDateCounter = intDateCounter + 1
        End While

        ' With no DOR cut-off, PayDays is the full span minus absences. Days = 29 with 3.5 absent
        ' days gives 30 - 3.5 = 26.5.
        MonthDays = Days + 1
        PayDays = MonthDays - intAbsent
        drNewRow.Item("PresentDays") = CStr(intPresent)
        drNewRow.Item("AbsentDays") = CStr(intAbsent)
        drNewRow.Item("WeeklyOff") = CStr(intWeeklyOff)
        drNewRow.Item("Holidays") = CStr(intHoliday)
        drNewRow.Item("WeeklyOffPresent") = CStr(WeekOffPresent)
        drNewRow.Item("HolidayPresent") = CStr(HolidayPresent)
        drNewRow.Item("PayDays") = CStr(PayDays)
        drNewRow.Item("TotalWeekendHours") = CStr(OverTime)
        drNewRow.Item("LateBy") = CStr(intLateBy)
        drNewRow.Item("EarlyBy") = CStr(intEarlyBy)

        ' Rows are added only for employees that have at least one source record in the range.
        If dvSource.Count > 0 Then
            dsTarget.Tables("EmployeeAttendance").Rows.Add(drNewRow)
        End If

    End Sub


    Private Sub Generate_Yearly_Status_Report()

        Dim ObjTarget As New AttendanceDetails
        Dim objEmployee As New Data.Master.Employee
        Dim intCount As Integer = 0
        Dim objError As New Data.Common.ErrorObj

        ' With no employees selected, the viewer form closes before any data is loaded.
        If objEmployeeList.Count < 1 Then
            MessageBox.Show(" No Employee Exists.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            Exit Sub
        End If

        ' The form's FilterExpression field is itself extended with an inclusive AttendanceDate
        ' range. It is joined with "and" only when an earlier filter exists.
        If FilterExpression <> "" Then
            FilterExpression = FilterExpression & " and AttendanceDate >= #" & CDate(FromDate).ToString("yyyy-MM-dd") & "# and AttendanceDate <= #" & CDate(ToDate).ToString("yyyy-MM-dd") & "#"
        Else
            FilterExpression = FilterExpression & "  AttendanceDate >= #" & CDate(FromDate).ToString("yyyy-MM-dd") & "# and AttendanceDate <= #" & CDate(ToDate).ToString("yyyy-MM-dd") & "#"
        End If

        ' On a load error the method only reports it and returns; unlike the empty cases, it does
        ' not close the form.
        Manage.ReportManagement.LoadReportDataForYearlySummary(FilterExpression, objError, ObjSourceDataset)

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' An empty result for the whole filter shows an info message and closes the viewer instead
        ' of rendering an empty report.
        If ObjSourceDataset.Tables(0).Rows.Count > 0 Then

            ' Each employee in the list gets one row per month that has data, all in ObjTarget's
            ' EmployeeAttendance table. DoEvents keeps the form responsive during long runs.
            While intCount < objEmployeeList.Count
                CalculateYearlySummary(CType(objEmployeeList.Item(intCount), Data.Master.Employee), CDate(FromDate), CDate(ToDate), ObjSourceDataset, ObjTarget)
                intCount = intCount + 1
                Application.DoEvents()
            End While

            ' Both helpers run on ObjTarget after every employee has been summarized and before
            ' its tables are handed to the report.
            getAttendanceDates(CDate(FromDate), CDate(ToDate), ObjTarget)

            GetReportDetails(ObjTarget)

            ' A new viewer is created for each run, so no data sources or parameters from an
            ' earlier report carry over.
            rptViewer = New ReportViewer()
            rptViewer.LocalReport.EnableExternalImages = True
            Dim rdsDetailLog As New Microsoft.Reporting.WinForms.ReportDataSource
            ' Each ReportDataSource name must match a dataset name defined in the RDLC file, or
            ' LocalReport cannot bind the table.
            rdsDetailLog.Name = "AttendanceDetails_AttendanceLog"
            rdsDetailLog.Value = ObjTarget.Tables("AttendanceLog")

            Dim rdsSummaryLog As New Microsoft.Reporting.WinForms.ReportDataSource
            rdsSummaryLog.Name = "AttendanceDetails_EmployeeAttendance"
            rdsSummaryLog.Value = ObjTarget.Tables("EmployeeAttendance")

            Dim rdsReportDetails As New Microsoft.Reporting.WinForms.ReportDataSource
            rdsReportDetails.Name = "AttendanceDetails_ReportDetails"
            rdsReportDetails.Value = ObjTarget.Tables("ReportDetails")

            Dim rdsDates As New Microsoft.Reporting.WinForms.ReportDataSource
            rdsDates.Name = "AttendanceDetails_Dates"
            rdsDates.Value = ObjTarget.Tables("Dates")

            ' Clearing first ensures the viewer's data source collection holds only the four
            ' tables added below.
            rptViewer.LocalReport.DataSources.Clear()
            rptViewer.LocalReport.DataSources.Add(rdsSummaryLog)
            rptViewer.LocalReport.DataSources.Add(rdsReportDetails)
            rptViewer.LocalReport.DataSources.Add(rdsDetailLog)
            rptViewer.LocalReport.DataSources.Add(rdsDates)
            'create report parameters to show company logo
            Dim reportParameterCollection As New List(Of ReportParameter)()

            ' The ShowLogo value is passed to the report as a parameter, and the report uses it to
            ' decide whether to show the company logo.
            Dim ShowLogo As New ReportParameter("ShowLogo", ShowCompanyLogo)
            reportParameterCollection.Add(ShowLogo)

            ' ReportPath is set before SetParameters because LocalReport checks parameters against
            ' the loaded report definition. The RDLC is read from a Reports folder under the
            ' application directory.
            rptViewer.LocalReport.ReportPath = My.Application.Info.DirectoryPath & "\Reports\YearlyAttendance_SummaryReport.rdlc"
            rptViewer.LocalReport.SetParameters(reportParameterCollection)
            GenerateReport()
        Else
            MessageBox.Show("No AttendanceLog exists .", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Adds one EmployeeAttendance row per period that has data, labelled with MonthName. Unlike
    ''' the monthly summaries, no PayDays, LateBy or EarlyBy values are written.
    ''' </summary>
    Private Sub CalculateYearlySummary(ByVal objEmployee As Data.Master.Employee, ByVal Fromdate As DateTime, ByVal ToDate As DateTime, ByVal dsSource As DataSet, ByRef dsTarget As DataSet)

        Dim drNewRow As DataRow
        Dim intDateCounter As Integer
        Dim intPresent As Double
        Dim intAbsent As Double
        Dim intWeeklyOff As Integer
        Dim intLeaveDuration As Double
        Dim intHoliday As Integer
        Dim WeekOffPresent As Double
        Dim HolidayPresent As Double
        Dim PL As Double
        Dim SL As Double
        Dim CL As Double
        Dim OtherLeave As Double
        Dim dvSource As DataView
        ' Set when any day of the current period has exactly one record. It decides whether the
        ' period's row is kept.
        Dim blnFound As Boolean = False
        Dim DaysInMonth As Integer = 0

        Dim MonthDate As DateTime = Fromdate
        dvSource = New DataView(dsSource.Tables(0), " EmployeeId=" & objEmployee.EmployeeId, "", DataViewRowState.CurrentRows)

        ' The inner loop moves MonthDate forward one day at a time, so each pass ends on the same
        ' day number in the following month. A FromDate on the first of a month gives whole
        ' calendar months. A later start day spans two months but is sized and named by the first.
        While MonthDate < ToDate
            blnFound = False
            ' The period length comes from the month MonthDate starts in, so a 28-day month gives
            ' a 28-day period and day columns "1" to "28".
            DaysInMonth = DateTime.DaysInMonth(MonthDate.Year, MonthDate.Month)
            intDateCounter = 0
            intPresent = 0
            intAbsent = 0
            intWeeklyOff = 0
            intHoliday = 0
            WeekOffPresent = 0.0
            HolidayPresent = 0.0
            intLeaveDuration = 0.0
            PL = 0.0
            CL = 0.0
            SL = 0.0
            OtherLeave = 0.0

            ' Totals and the row are reset for every period, so each month's figures stand alone.
            drNewRow = dsTarget.Tables("EmployeeAttendance").NewRow()

            drNewRow.Item("EmployeeId") = objEmployee.EmployeeId
            drNewRow.Item("EmployeeCode") = objEmployee.EmployeeCode
            drNewRow.Item("EmployeeName") = objEmployee.EmployeeName
            drNewRow.Item("Department") = objEmployee.DepartmentSName
            drNewRow.Item("Company") = objEmployee.CompanySName
            ' The month name is taken before the inner loop advances MonthDate and is formatted
            ' with the current culture.
            drNewRow.Item("MonthName") = MonthDate.ToString("MMMM")
            drNewRow.Item("CompanyLogo") = objEmployee.CompanyLogo

            Dim dvEmployeeAttendance As DataView
            ' Pre-filters the employee's records to the period with both ends inclusive. The last
            ' day checked is MonthDate + DaysInMonth - 1, so records on the extra end date are
            ' never read.
            dvEmployeeAttendance = New DataView(dvSource.ToTable, "AttendanceDate >= #" & MonthDate.ToString("yyyy-MM-dd") & "# and AttendanceDate <= #" & DateAdd(DateInterval.Month, 1, MonthDate).ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)
            While intDateCounter < DaysInMonth

                If dsTarget.Tables("EmployeeAttendance").Columns(CStr(intDateCounter + 1)) Is Nothing Then
                    dsTarget.Tables("EmployeeAttendance").Columns.Add(CStr(intDateCounter + 1))
                End If

                Dim dvEmployeeMonthlyAttendance As DataView
                ' Filters on the advancing MonthDate. Day column intDateCounter + 1 therefore
                ' holds the status for that offset into the period.
                dvEmployeeMonthlyAttendance = New DataView(dvEmployeeAttendance.ToTable, "AttendanceDate= #" & MonthDate.ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)
                If dvEmployeeMonthlyAttendance.Count = 1 Then
                    blnFound = True
                    drNewRow.Item(CStr(intDateCounter + 1)) = CStr(dvEmployeeMonthlyAttendance(0).Item("StatusCode"))
                    intPresent = intPresent + CDbl(dvEmployeeMonthlyAttendance(0).Item("Present"))
                    intAbsent = intAbsent + CDbl(dvEmployeeMonthlyAttendance(0).Item("Absent"))
                    intWeeklyOff = intWeeklyOff + CInt(dvEmployeeMonthlyAttendance(0).Item("WeeklyOff"))
                    intLeaveDuration = intLeaveDuration + CDbl(dvEmployeeMonthlyAttendance(0).Item("LeaveDuration"))
                    intHoliday = intHoliday + CInt(dvEmployeeMonthlyAttendance(0).Item("Holiday"))

                    If CDbl(dvEmployeeMonthlyAttendance(0).Item("Present")) > 0 And CInt(dvEmployeeMonthlyAttendance(0).Item("WeeklyOff")) > 0 Then
                        WeekOffPresent = WeekOffPresent + CDbl(dvEmployeeMonthlyAttendance(0).Item("Present"))
                    End If

                    If CDbl(dvEmployeeMonthlyAttendance(0).Item("Present")) > 0 And CInt(dvEmployeeMonthlyAttendance(0).Item("Holiday")) > 0 Then
                        HolidayPresent = HolidayPresent + CDbl(dvEmployeeMonthlyAttendance(0).Item("Present"))
                    End If

                    ' Every matched day goes into one of these buckets, not just leave days, so
                    ' any LeaveType other than PL, CL or SL adds to OtherLeave.
                    If CStr(dvEmployeeMonthlyAttendance(0).Item("LeaveType")) = "PL" Then
                        PL = PL + CDbl(dvEmployeeMonthlyAttendance(0).Item("LeaveDuration"))
                    ElseIf CStr(dvEmployeeMonthlyAttendance(0).Item("LeaveType")) = "CL" Then
                        CL = CL + CDbl(dvEmployeeMonthlyAttendance(0).Item("LeaveDuration"))
                    ElseIf CStr(dvEmployeeMonthlyAttendance(0).Item("LeaveType")) = "SL" Then
                        SL = SL + CDbl(dvEmployeeMonthlyAttendance(0).Item("LeaveDuration"))
                    Else
                        OtherLeave = OtherLeave + CDbl(dvEmployeeMonthlyAttendance(0).Item("LeaveDuration"))
                    End If
                End If
                intDateCounter = intDateCounter + 1
                MonthDate = DateAdd(DateInterval.Day, 1, MonthDate)
            End While

            ' Periods with no matching record are dropped entirely, so an employee's report can
            ' skip months.
            If blnFound = True Then
                drNewRow.Item("PresentDays") = CStr(intPresent)
                drNewRow.Item("AbsentDays") = CStr(intAbsent)
                drNewRow.Item("WeeklyOff") = CStr(intWeeklyOff)
                drNewRow.Item("Holidays") = CStr(intHoliday)
                drNewRow.Item("LeaveDays") = CStr(intLeaveDuration)
                drNewRow.Item("WeeklyOffPresent") = CStr(WeekOffPresent)
                drNewRow.Item("HolidayPresent") = CStr(HolidayPresent)
                drNewRow.Item("PL") = CStr(PL)
                drNewRow.Item("SL") = CStr(SL)
                drNewRow.Item("CL") = CStr(CL)
                drNewRow.Item("OtherLeave") = CStr(OtherLeave)

                dsTarget.Tables("EmployeeAttendance").Rows.Add(drNewRow)

            End If


        End While

    End Sub

#End Region

End Class
