' Collects the options for one monthly or yearly attendance report, turns them into a date range
' and an employee filter, and opens a report viewer with them. Load fills every list first, then
' LoadDefaults and the Load handler's own checks show or hide controls by ReportName, and changes
' to the year or month recompute the date pickers. Generating a report validates the dates, builds
' the filter, and fetches the employees. Unless the report skips it, attendance is calculated per
' employee with a progress bar before the viewer opens modally. The ErrorObj field is shared by
' the loaders and the generate path, and each library call is judged by its Message afterwards.
Imports eTimeTrackLiteLibrary

Public Class frmReportFilterMonthlyandYearly
    ''' <summary>
    ''' Set by the caller before the form is shown. Load, LoadDefaults and the generate handler
    ''' compare it against fixed report titles to choose layout, date rules and whether attendance
    ''' is calculated.
    ''' </summary>
    Public ReportName As String
    ''' <summary>
    ''' Shared error holder filled by the library calls. Callers treat an empty Message as success,
    ''' so several methods reset it to a new instance before their call.
    ''' </summary>
    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    ''' <summary>
    ''' Step added to the progress bar per employee; calculateAttendance sets it from the employee
    ''' count.
    ''' </summary>
    Dim ProgressBarIncrementValue As Double
    Dim ProgressBarValue As Double = 0

    ''' <summary>
    ''' Order matters here. The lists are filled before LoadDefaults, so its select-all calls have
    ''' items to select. The report-specific visibility checks below run after LoadDefaults, so they
    ''' can override what it shows, as the duration summary does with the group type.
    ''' </summary>
    Private Sub frmMonthyReportFilter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        chk_IncludeWOPInPr.Visible = False
        chk_IncludeHPInPr.Visible = False
        LoadYearsDropDown(drp_Year)
        LoadMonthsDropDown(drp_Month)
        lbl_ReportName.Text = ReportName
        ' Stored as the text "0". The generate handler later reads it back with CInt as the
        ' employee-code digit count.
        drp_NoofDigit.Text = 0
        LoadCompany()
        LoadDepartment()
        LoadCategory()
        LoadEmployeeType()
        LoadDesignation()
        LoadLocation()
        LoadCheckBoxValues()
        LoadDefaults()
        If drp_ReportType.Text = "Monthly Sheet Designation" Then
            Label2.Visible = False
            drp_Grouptype.Visible = False
        End If

        If ReportName = "Monthly First In Report" Then
            lbl_ReportType.Visible = False
            drp_ReportType.Visible = False
        End If
        If ReportName = "MUSTER ROLL CUM WAGES REGISTER" Then
            chk_ShowCompanyLogo.Visible = False
        ElseIf ReportName = "FORM J" Then
            chk_ShowCompanyLogo.Visible = False
        ElseIf ReportName = "Detailed FORM J" Then
            chk_ShowCompanyLogo.Visible = False
        End If
        If ReportName = "Monthly Duration Summary Report" Then
            drp_ReportType.Visible = False
            drp_Grouptype.Visible = False
            Label2.Visible = False
            lbl_ReportType.Visible = False
        End If

        If ReportName = "Monthly Late Arrival/Early Departure Report" Then
            txt_LateEarlyGraceValue.Visible = True
            lbl_LateEarlyDesc.Visible = True
            lbl_LateEarlyGraceValue.Visible = True
        End If

        If ReportName = "Monthly CSV Export Report" Then
            lbl_ReportType.Visible = False
            drp_ReportType.Visible = False
            chk_IncludeWOPInPr.Visible = True
            chk_IncludeHPInPr.Visible = True
        End If
    End Sub

    Private Sub btn_GenerateReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_GenerateReport.Click
        ' The viewer takes the logo choice as a "Y" or "N" string, not a Boolean.
        Dim shCompanyLogo As String = "N"
        If chk_ShowCompanyLogo.Checked = True Then shCompanyLogo = "Y"
        Dim graceValue As Integer = 0
        ' Only the late/early report needs a grace value. Empty text fails TryParse, so the user
        ' is stopped before anything is disabled.
        If ReportName = "Monthly Late Arrival/Early Departure Report" AndAlso Not Integer.TryParse(txt_LateEarlyGraceValue.Text, graceValue) Then
            MessageBox.Show("Please enter a valid grace value in minutes.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The button stays disabled through the calculation. calculateAttendance calls
        ' Application.DoEvents, which would otherwise let a second click start another run. Every
        ' exit path below re-enables it.
        btn_GenerateReport.Enabled = False
        ProgressBar_Calculate.Value = 0
        lbl_message.Visible = True
        ProgressBar_Calculate.Visible = True
        ProgressBarIncrementValue = 0
        ProgressBarValue = 0

        Dim FromString As String = ""
        Dim ToString As String = ""
        Dim ReportType As String = ""
        If ReportName = "Monthly Status Report" Or ReportName = "MUSTER ROLL CUM WAGES REGISTER" Or ReportName = "FORM J" Or ReportName = "Employee Shift Scheduler" Or ReportName = "Detailed FORM J" _
            Or ReportName = "Monthly Late Arrival/Early Departure Report" Or ReportName = "Custom Monthly Status Report" Or ReportName = "Monthly First In Report" _
             Or ReportName = "Monthly Duration Summary Report" Or ReportName = "Monthly CSV Export Report" Then
            ' The picker values are formatted as yyyy-MM-dd and parsed back with CDate, which
            ' drops the time of day, so the comparisons below are on whole dates.
            FromString = dtp_FromDate.Value.ToString("yyyy-MM-dd")
            ToString = dtp_Todate.Value.ToString("yyyy-MM-dd")
            ' Reversed dates are refused first, so the difference checked next is never negative.
            ' 1 Jan to 31 Jan gives 30 and passes, while 1 Jan to 1 Feb gives 31 and is refused.
            If CDate(FromString) > CDate(ToString) Then
                MessageBox.Show("From Date should be less than To Date.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                btn_GenerateReport.Enabled = True
                Exit Sub
            ElseIf Math.Abs(DateDiff(DateInterval.Day, CDate(FromString), CDate(ToString))) >= 31 Then
                MessageBox.Show("This report Can't be generated more than 31 Days..", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                btn_GenerateReport.Enabled = True
                Exit Sub
            End If
            ' A month picked from the list that lacks the start day begins on its last day (see
            ' LoadMothlyStatusFromAndToDate), so the user is told the period taken.
            If drp_Month.Visible AndAlso dtp_FromDate.Value.Day < Val(Main.ObjMasterSettings.AttendanceYearStartDate) Then
                MessageBox.Show("The chosen month has no day " & Main.ObjMasterSettings.AttendanceYearStartDate & ", so the report runs from " & dtp_FromDate.Value.ToString("dd-MMM-yyyy") & " to " & dtp_Todate.Value.ToString("dd-MMM-yyyy") & ".", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' The dropdown's text becomes the report type for every report except the Monthly
            ' First In Report, which passes its own name. The duration summary also takes the
            ' dropdown text, even though Load hides that control.
            If (ReportName = "Monthly First In Report") = False Or ReportName = "Monthly Duration Summary Report" Then
                ReportType = drp_ReportType.Text
            Else
                ReportType = ReportName
            End If
        ElseIf ReportName = "Yearly Summary Report" Or ReportName = "Leave Summary Report" Then
            ' The year starts on the configured start month and day of the chosen year. Year 2023,
            ' start month 4 and start day 1 give 1 Apr 2023. The Date is stored back into the
            ' String variable.
            FromString = CDate(drp_Year.SelectedValue & "-" & Main.ObjMasterSettings.AttendanceYearStartMonth & "-" & Main.ObjMasterSettings.AttendanceYearStartDate)

            If ReportName = "Leave Summary Report" Then
                ' Today's date is rebuilt without its time part so it compares cleanly with the
                ' start date.
                Dim tempDate As Date = CDate(Now.Year & "-" & Now.Month & "-" & Now.Day)
                If tempDate < CDate(FromString) Then 'this is if leave summary report was taken before the selected year's start month and date
                    'then we need to show records of previous year from start month and date
                    FromString = CDate((CInt(drp_Year.SelectedValue) - 1) & "-" & Main.ObjMasterSettings.AttendanceYearStartMonth & "-" & Main.ObjMasterSettings.AttendanceYearStartDate)
                End If
            End If

            ' The end is one year after the start, minus one day: 1 Apr 2023 gives 31 Mar 2024.
            ToString = DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Year, 1, CDate(FromString)))
        End If
        ' Every report except the shift scheduler is capped at today, so no attendance is
        ' calculated or shown for future days. The scheduler may cover dates ahead.
        If ReportName <> "Employee Shift Scheduler" Then
            If CDate(ToString) > CDate(Now.ToString("yyyy-MM-dd")) Then
                ToString = CDate(Now.ToString("yyyy-MM-dd"))
            End If
        End If

        Dim FilterExpression As String = ""
        ' The viewer is created before any check, so each early exit below has to dispose it.
        Dim frm As New frmReportViewer
        Dim objEmployeeList As New ArrayList
        Dim dtEmpCountWithDesignation As New DataTable
        ' A fresh ErrorObj here keeps a message left over from the loaders from stopping report
        ' generation.
        objError = New Data.Common.ErrorObj
        ' A False result means a validation message was already shown (no department or no company
        ' selected), so this path just re-enables the button.
        If GetFilterExpressionForEmployeeArrayList(FilterExpression) = True Then
            Manage.EmployeeManagement.GetEmployeeDetailsInArraylist(Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, _
                                                                    FilterExpression, objEmployeeList, objError, Nothing)
            If objError.Message = "" Then
                If objEmployeeList.Count <= 0 Then
                    MessageBox.Show("No Record Found", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    btn_GenerateReport.Enabled = True
                    frm.Dispose()
                    Exit Sub
                Else
                    ' The designation-wise employee counts are fetched only for this report type.
                    ' Other types pass an empty table to the viewer.
                    If ReportType = "Monthly Sheet Designation" Then
                        Manage.EmployeeManagement.GetEmployeesDesignationGroupwise(Main.objLoginUser.CompanyIdList, _
                                                                                   Main.objLoginUser.AccessInvisible, _
                                                                                   FilterExpression, _
                                                                                   dtEmpCountWithDesignation, objError)
                    End If

                    If objError.Message <> "" Then
                        btn_GenerateReport.Enabled = True
                        frm.Dispose()
                        Exit Sub
                    End If
                    ' Every clause ends in " and " and the expression ends with "  EmployeeId>0".
                    ' Cutting at the last "and" drops that final pair and leaves the user's
                    ' conditions. " Designation='X' and   EmployeeId>0" becomes " Designation='X'
                    ' ". With no clause at all, the whole expression is replaced by a company
                    ' condition.
                    If FilterExpression.Length > 0 And FilterExpression.Contains("and") Then
                        FilterExpression = FilterExpression.Substring(0, FilterExpression.LastIndexOf("and"))
                    Else
                        FilterExpression = " CompanyId>0 "
                    End If

                    ' These two reports read stored data only, so no attendance is calculated for
                    ' them.
                    If ReportName = "Leave Summary Report" Or _
                        ReportName = "Employee Shift Scheduler" Then
                        'no need to calculate here 
                    Else
                        calculateAttendance(CDate(FromString), CDate(ToString), FilterExpression)
                        ' A failed delete of the old logs opens no viewer.
                        If objError.Message <> "" Then
                            lbl_message.Visible = False
                            ProgressBar_Calculate.Visible = False
                            btn_GenerateReport.Enabled = True
                            frm.Dispose()
                            Exit Sub
                        End If
                    End If
                End If
            Else
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                btn_GenerateReport.Enabled = True
                frm.Dispose()
                Exit Sub
            End If

            ' The two include-in-present options reach the viewer only for the CSV export report.
            If ReportName = "Monthly CSV Export Report" Then
                frm.IncludeHolidayPresent = chk_IncludeHPInPr.Checked
                frm.IncludeWeeklyOffPresent = chk_IncludeWOPInPr.Checked
            End If
            lbl_message.Visible = False
            ProgressBar_Calculate.Visible = False
            ' The viewer receives the dates as the same strings used for the calculation, together
            ' with the trimmed filter and the employee list fetched above.
            frm.ReportName = ReportName
            frm.ReportType = ReportType
            frm.objEmployeeList = objEmployeeList
            frm.IsPrefixZero = chk_prefixZero.Checked
            frm.NoofDigitInEmpCode = CInt(drp_NoofDigit.Text)
            frm.FromDate = FromString
            frm.ToDate = ToString
            frm.FilterExpression = FilterExpression
            frm.ShowCompanyLogo = shCompanyLogo
            frm.Owner = Me
            frm.BringToFront()
            frm.GroupType = drp_Grouptype.Text()
            frm.dtEmpCountWithDesignation = dtEmpCountWithDesignation
            If ReportName = "Monthly Late Arrival/Early Departure Report" Then
                frm.lateEarlyGraceValue = graceValue
            End If
            ' Modal, so the form waits here until the viewer closes; the viewer is then disposed
            ' and the button re-enabled.
            frm.ShowDialog()
            frm.Dispose()
        Else
            btn_GenerateReport.Enabled = True
            frm.Dispose()
            Exit Sub
        End If
        btn_GenerateReport.Enabled = True
    End Sub

    ''' <summary>
    ''' Builds sortable date-time strings from the two pickers, zero-padding month and day. 5 Mar
    ''' 2024 to 9 Apr 2024 gives "2024-03-05T00:00:00.000" and "2024-04-09T23:59:59.000", so the
    ''' range covers the whole last day.
    ''' </summary>
    Private Sub GetFromToDate(ByRef FromDate As String, ByRef ToDate As String)
        Dim FromMonth As String
        Dim FromDay As String
        Dim ToMonth As String
        Dim ToDay As String
        FromMonth = dtp_FromDate.Value.Month
        FromDay = dtp_FromDate.Value.Day.ToString
        If CInt(FromMonth) < 10 Then
            FromMonth = "0" & FromMonth
        End If
        If dtp_FromDate.Value.Day < 10 Then
            FromDay = "0" & FromDay
        End If
        FromDate = dtp_FromDate.Value.Year.ToString & "-" & FromMonth & "-" & FromDay & "T00:00:00.000"
        ToMonth = dtp_Todate.Value.Month
        ToDay = dtp_Todate.Value.Day
        If CInt(ToMonth) < 10 Then
            ToMonth = "0" & ToMonth
        End If
        If dtp_Todate.Value.Day < 10 Then
            ToDay = "0" & ToDay
        End If
        ToDate = dtp_Todate.Value.Year.ToString & "-" & ToMonth & "-" & ToDay & "T23:59:59.000"
    End Sub

    ''' <summary>
    ''' Shared, so other forms can fill a year list the same way. It lists 40 years, from 20 before
    ''' the current year to 19 after it, with Id and Name both set to the year, then selects the
    ''' current year.
    ''' </summary>
    Public Shared Sub LoadYearsDropDown(ByRef objDrp As ComboBox)

        Dim year As Integer = 0
        Dim arYear As New ArrayList
        While year < 40
            Dim objRecordlist As New Data.Common.RecordList
            objRecordlist.Id = Now.Year - 20 + year
            objRecordlist.Name = Now.Year - 20 + year
            arYear.Add(objRecordlist)
            year = year + 1
        End While

        objDrp.DisplayMember = "Name"
        objDrp.ValueMember = "Id"
        objDrp.DataSource = arYear
        objDrp.SelectedValue = Now.Year
    End Sub


    ''' <summary>
    ''' Binds twelve RecordList entries with Ids "1" to "12" and short month names, then sets
    ''' SelectedValue to the current month number. Setting DataSource raises SelectedIndexChanged,
    ''' which runs the date-range code while the binding is still in progress.
    ''' </summary>
    Public Sub LoadMonthsDropDown(ByRef objDrp As ComboBox)

        Dim objRecordlist As New Data.Common.RecordList
        Dim arrMonths As New ArrayList
        Dim months As String() = {"Jan", "Feb", "Mar", "Apr", "May", "Jun", "Jul", "Aug", "Sep", "Oct", "Nov", "Dec"}

        Dim monthsId() As String = {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"}
        objDrp.ValueMember = "Id"
        objDrp.DisplayMember = "Name"
        Dim x As Integer
        For x = 0 To months.Length - 1
            objRecordlist = New Data.Common.RecordList
            objRecordlist.Id = monthsId.GetValue(x)
            objRecordlist.Name = months.GetValue(x).ToString
            arrMonths.Add(objRecordlist)
            objRecordlist = Nothing
        Next
        objDrp.DataSource = arrMonths
        objDrp.SelectedValue = Now.Month
    End Sub

    ''' <summary>
    ''' Fetches the employee ids matching the filter in ascending order, optionally clears stored
    ''' logs for the range, then calculates each employee in turn. The progress bar advances as it
    ''' goes.
    ''' </summary>
    Private Sub calculateAttendance(ByVal FromDate As Date, ByVal Todate As Date, ByVal FilterExpression As String)
        Dim arEmployeeIdList As New ArrayList
        Manage.EmployeeManagement.GetEmployeeIdList(arEmployeeIdList, Main.objLoginUser.CompanyIdList, FilterExpression, " asc")
        Dim i As Integer = 0
        ProgressBarValue = 0
        ProgressBar_Calculate.Value = ProgressBarValue
        ' The count is padded by one, so the bar never reaches 100 before the final set below.
        ' With 3 employees each step is 25, the loop ends at 75, and the last line jumps to 100.
        ' With no employees the loop is skipped.
        ProgressBarIncrementValue = 100 / (arEmployeeIdList.Count + 1)
        Dim ds As DataSet = Nothing
        If chk_RecalculateAttendance.Checked Then
            ' With recalculation on, logs in the range for the filtered employees are deleted
            ' before any employee is recalculated. If the delete fails, the calculation stops and
            ' the caller opens no viewer.
            Manage.CalculateAttendenceManagement.DeleteAttendanceLogByFilter(Main.objLoginUser.CompanyIdList, FilterExpression, FromDate, Todate, objError)
            If objError.Message <> "" Then
                MessageBox.Show("Error: " & objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If
        Dim ErrMsg As String = ""
        While i < arEmployeeIdList.Count
            ErrMsg = ""
            ' Each call gets the range, the filter and the recalculate choice. The DataSet
            ' variable is passed along on every call and starts as Nothing.
            ErrMsg = Manage.CalculateAttendenceManagement.CalculateEmployeeAttendance(arEmployeeIdList(i), FromDate, Todate, ds, FilterExpression, chk_RecalculateAttendance.Checked, False)
            If ErrMsg <> "" Then
                MessageBox.Show("Error: " & ErrMsg)
                ' The loop goes on, so later employees are still calculated.
            End If
            ' The rounded check keeps the assigned value within the progress bar's 0 to 100 range
            ' when the fractional steps add up.
            If Math.Round(ProgressBarValue + ProgressBarIncrementValue) <= 100 Then
                ProgressBarValue = ProgressBarValue + ProgressBarIncrementValue
                ProgressBar_Calculate.Value = ProgressBarValue
            End If
            ' Lets the form repaint the bar and message between employees, because the loop runs
            ' on the UI thread.
            Application.DoEvents()
            i = i + 1
        End While
        ProgressBar_Calculate.Value = 100
    End Sub


    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The employee code, name, exact-match and dropdown filters are usable only while this box is
    ''' checked. GetFilterExpressionForEmployeeArrayList also ignores them when it is unchecked.
    ''' </summary>
    Private Sub chk_FilterEmployee_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_FilterEmployee.CheckedChanged
        If chk_FilterEmployee.Checked = True Then
            Lbl_EmployeeCode.Enabled = True
            Lbl_EmployeeName.Enabled = True
            txt_EmployeeCode.Enabled = True
            txt_EmployeeName.Enabled = True
            chk_Exact.Enabled = True
            drp_Category.Enabled = True
            drp_Designation.Enabled = True
            drp_EmployeeType.Enabled = True
            Lbl_EmployeeType.Enabled = True
            Lbl_EmployeeCategory.Enabled = True
            Lbl_EmployeeDesignation.Enabled = True
            lbl_location.Enabled = True
            drp_Location.Enabled = True
        Else
            Lbl_EmployeeCode.Enabled = False
            Lbl_EmployeeName.Enabled = False
            txt_EmployeeCode.Enabled = False
            txt_EmployeeName.Enabled = False
            chk_Exact.Enabled = False
            drp_Category.Enabled = False
            drp_Designation.Enabled = False
            drp_EmployeeType.Enabled = False
            Lbl_EmployeeType.Enabled = False
            Lbl_EmployeeCategory.Enabled = False
            Lbl_EmployeeDesignation.Enabled = False
            lbl_location.Enabled = False
            drp_Location.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Fills the report-type dropdown with six fixed names and finally binds the same array as its
    ''' DataSource.
    ''' </summary>
    Private Sub LoadReportType()
        Dim x As Integer = 0
        Dim arr As String() = {"Basic Report", "Detailed Report", "In Out Duration Report", "Summary Report", "CSV Export", "CSV Export(Short Report)"}
        While x < arr.Length
            drp_ReportType.Items.Add(arr(x))
            drp_ReportType.Text = arr(x)
            drp_ReportType.SelectedValue = arr(x)
            x = x + 1
        End While

        drp_ReportType.DataSource = arr
    End Sub
    ''' <summary>
    ''' Binds departments as RecordList items, which the filter builder later casts to read each Id.
    ''' An empty result leaves the list unbound, and an error is shown with the list left as it was.
    ''' </summary>
    Private Sub LoadDepartment()
        Dim arrDepartment As New ArrayList
        Manage.DepartmentManagement.GetDepartmentNamesList(arrDepartment, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If arrDepartment.Count > 0 Then
                lst_Department.DataSource = arrDepartment
                lst_Department.ValueMember = "Id"
                lst_Department.DisplayMember = "Name"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fetches only the companies in the logged-in user's company list and access setting, and
    ''' binds them the same way as departments.
    ''' </summary>
    Private Sub LoadCompany()
        Dim arrCompany As New ArrayList
        Dim objRecordlist As New Data.Common.RecordList
        Manage.CompanyManagement.GetCompanyNamesList(arrCompany, _
                                                     Main.objLoginUser.AccessInvisible, _
                                                     Main.objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If arrCompany.Count > 0 Then
                lst_Company.DataSource = arrCompany
                lst_Company.ValueMember = "Id"
                lst_Company.DisplayMember = "Name"
            End If
        End If
    End Sub
    ''' <summary>
    ''' "All" goes in first, and the library appends locations after it. No ValueMember is set, so
    ''' SelectedValue is the string itself, which the filter builder compares with "All".
    ''' </summary>
    Private Sub LoadLocation()
        objError = New Data.Common.ErrorObj
        Dim ArLocation As New ArrayList
        ArLocation.Add("All")
        Manage.EmployeeManagement.GetLocationFromEmployee(ArLocation, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            drp_Location.DataSource = ArLocation
        End If
    End Sub
    ''' <summary>
    ''' The leading "All" entry has Id 0, which is what the filter builder tests to skip the
    ''' category condition.
    ''' </summary>
    Private Sub LoadCategory()
        objError = New Data.Common.ErrorObj
        Dim arrCategory As New ArrayList
        Dim objRecordlist As New Data.Common.RecordList
        objRecordlist.Id = 0
        objRecordlist.Name = "All"
        arrCategory.Add(objRecordlist)
        Manage.CategoryManagement.GetCategoryNamesList(arrCategory, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If arrCategory.Count > 0 Then
                drp_Category.DataSource = arrCategory
                drp_Category.ValueMember = "Id"
                drp_Category.DisplayMember = "Name"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Plain strings with "All" first, like the location list, so SelectedValue is the chosen text.
    ''' </summary>
    Private Sub LoadEmployeeType()
        objError = New Data.Common.ErrorObj
        Dim ArEmployeementType As New ArrayList
        ArEmployeementType.Add("All")
        Manage.EmployeeManagement.GetEmployeementTypeFromEmployee(ArEmployeementType, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            drp_EmployeeType.DataSource = ArEmployeementType
        End If
    End Sub
    Private Sub LoadDesignation()
        objError = New Data.Common.ErrorObj
        Dim ArDesignation As New ArrayList
        ArDesignation.Add("All")
        Manage.EmployeeManagement.GetDesignationFromEmployee(ArDesignation, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            drp_Designation.DataSource = ArDesignation
        End If
    End Sub
    ''' <summary>
    ''' Builds the employee filter as clauses joined by " and ", always ending with "
    ''' EmployeeId&gt;0". The result is never empty, and the caller can trim from the last "and".
    ''' Single quotes in typed text are doubled. Returns False only when department or company
    ''' filtering is on with nothing selected.
    ''' </summary>
    Private Function GetFilterExpressionForEmployeeArrayList(ByRef FilterExpression As String) As Boolean
        FilterExpression = ""

        If chk_FilterEmployee.Checked = True Then
            ' Exact mode compares with equality, and otherwise the typed text matches anywhere in
            ' the field through Like '%text%'. Code and name each add a clause only when their
            ' text is not empty.
            If chk_Exact.Checked = True Then
                If txt_EmployeeCode.Text <> "" Then
                    FilterExpression = FilterExpression & " EmployeeCode='" & txt_EmployeeCode.Text.Replace("'", "''") & "' and "
                End If
                If txt_EmployeeName.Text <> "" Then
                    FilterExpression = FilterExpression & " EmployeeName='" & txt_EmployeeName.Text.Replace("'", "''") & "' and "
                End If
            Else
                If txt_EmployeeCode.Text <> "" Then
                    FilterExpression = FilterExpression & " EmployeeCode Like '%" & txt_EmployeeCode.Text.Replace("'", "''") & "%' and "
                End If
                If txt_EmployeeName.Text <> "" Then
                    FilterExpression = FilterExpression & " EmployeeName Like '%" & txt_EmployeeName.Text.Replace("'", "''") & "%' and "
                End If
            End If
            ' "All" is the first item the loaders add. Any other choice is matched exactly.
            If drp_Designation.SelectedValue <> "All" Then
                FilterExpression = FilterExpression & " Designation='" & drp_Designation.Text.Replace("'", "''") & "' and "
            End If
            If drp_Location.SelectedValue <> "All" Then
                FilterExpression = FilterExpression & " Location='" & drp_Location.Text.Replace("'", "''") & "' and "
            End If
            If drp_EmployeeType.SelectedValue <> "All" Then
                FilterExpression = FilterExpression & " EmployementType='" & drp_EmployeeType.Text.Replace("'", "''") & "' and "
            End If
            ' Category uses its numeric Id rather than the text, so no quotes are added.
            If drp_Category.SelectedValue <> "0" Then
                FilterExpression = FilterExpression & " CategoryId=" & drp_Category.SelectedValue & " and "
            End If
        End If
        Dim i As Integer
        If Chk_Department.Checked = True Then
            If lst_Department.SelectedItems.Count <> 0 Then
                Dim strDepartmentCommaSeparated As String = ""
                ' When every department is selected no clause is added, so all departments are
                ' included. Ids 2 and 5 chosen out of four give " DepartmentId In(2,5) and " once
                ' the last comma is cut.
                If lst_Department.SelectedItems.Count <> lst_Department.Items.Count Then
                    While lst_Department.SelectedItems.Count > i
                        strDepartmentCommaSeparated &= CType(lst_Department.SelectedItems(i), Data.Common.RecordList).Id & ","
                        i += 1
                    End While
                    strDepartmentCommaSeparated = strDepartmentCommaSeparated.Substring(0, strDepartmentCommaSeparated.Length - 1)
                    FilterExpression = FilterExpression & " DepartmentId In(" & strDepartmentCommaSeparated & ") and "
                End If
            Else
                MessageBox.Show("Please select Atleast One Department.", "Info", MessageBoxButtons.OK, _
                                MessageBoxIcon.Information)
                Return False
            End If
        End If

        Dim j As Integer
        If Chk_Company.Checked = True Then
            If lst_Company.SelectedItems.Count() <> 0 Then
                Dim strCompanyCommaSeparated As String = ""
                ' Same rule as departments: selecting every company adds no clause.
                If lst_Company.SelectedItems.Count() <> lst_Company.Items.Count Then
                    While lst_Company.SelectedItems.Count > j
                        strCompanyCommaSeparated &= CType(lst_Company.SelectedItems(j), Data.Common.RecordList).Id & ","
                        j += 1
                    End While
                    strCompanyCommaSeparated = strCompanyCommaSeparated.Substring(0, strCompanyCommaSeparated.Length - 1)
                    FilterExpression = FilterExpression & " CompanyId In(" & strCompanyCommaSeparated & ") and "
                End If
            Else
                MessageBox.Show("Please select Atleast One Company.", "Info", MessageBoxButtons.OK, _
                                MessageBoxIcon.Information)
                Return False
            End If
        End If

        FilterExpression = FilterExpression & "  EmployeeId>0"
        Return True
    End Function

    ''' <summary>
    ''' Both branches select every company and disable the list. Turning the filter on therefore
    ''' starts from all companies, and the user must choose deselect-all to pick individual ones.
    ''' </summary>
    Private Sub Chk_Company_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Company.CheckedChanged
        If Chk_Company.Checked = True Then
            lst_Company.Enabled = True
            CheckCompanySelection()
            rdo_SelectAllCompanies.Enabled = True
            rdo_DeselectAllCompanies.Enabled = True
            lnk_SelectAllCompanies.Enabled = True
            lnk_DeselectAllCompanies.Enabled = True
        Else
            lst_Company.Enabled = False
            CheckCompanySelection()
            rdo_SelectAllCompanies.Enabled = False
            rdo_DeselectAllCompanies.Enabled = False
            lnk_SelectAllCompanies.Enabled = False
            lnk_DeselectAllCompanies.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as the company filter: both branches select all departments, and only
    ''' deselect-all makes the list editable.
    ''' </summary>
    Private Sub Chk_Department_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Department.CheckedChanged
        If Chk_Department.Checked = True Then
            lst_Department.Enabled = True
            CheckDepartmentSelection()
            rdo_SelectAllDepartments.Enabled = True
            rdo_DeselectAllDepartments.Enabled = True
            lnk_SelectAllDepartments.Enabled = True
            lnk_DeSelectAllDepartments.Enabled = True
        Else
            lst_Department.Enabled = False
            CheckDepartmentSelection()
            rdo_SelectAllDepartments.Enabled = False
            rdo_DeselectAllDepartments.Enabled = False
            lnk_SelectAllDepartments.Enabled = False
            lnk_DeSelectAllDepartments.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Applies the same enabled state as the filter checkbox's change handler, so the controls
    ''' match the designer's initial check state.
    ''' </summary>
    Private Sub LoadCheckBoxValues()
        If chk_FilterEmployee.Checked = True Then
            Lbl_EmployeeCode.Enabled = True
            Lbl_EmployeeName.Enabled = True
            txt_EmployeeCode.Enabled = True
            txt_EmployeeName.Enabled = True
            chk_Exact.Enabled = True
            drp_Category.Enabled = True
            drp_Designation.Enabled = True
            drp_EmployeeType.Enabled = True
            Lbl_EmployeeType.Enabled = True
            Lbl_EmployeeCategory.Enabled = True
            Lbl_EmployeeDesignation.Enabled = True
            lbl_location.Enabled = True
            drp_Location.Enabled = True
        Else
            Lbl_EmployeeCode.Enabled = False
            Lbl_EmployeeName.Enabled = False
            txt_EmployeeCode.Enabled = False
            txt_EmployeeName.Enabled = False
            chk_Exact.Enabled = False
            drp_Category.Enabled = False
            drp_Designation.Enabled = False
            drp_EmployeeType.Enabled = False
            Lbl_EmployeeType.Enabled = False
            Lbl_EmployeeCategory.Enabled = False
            Lbl_EmployeeDesignation.Enabled = False
            lbl_location.Enabled = False
            drp_Location.Enabled = False
        End If
    End Sub



    ''' <summary>
    ''' Selects every department and locks the list, so "all" stays intact until deselect-all
    ''' unlocks it. Also marks the select-all radio button.
    ''' </summary>
    Private Sub CheckDepartmentSelection()
        Dim intDepartmentCounter As Integer = 0
        Do Until lst_Department.Items.Count <= intDepartmentCounter
            lst_Department.SetSelected(intDepartmentCounter, True)
            intDepartmentCounter += 1
        Loop
        lst_Department.Enabled = False
        rdo_SelectAllDepartments.Checked = True
    End Sub

    ''' <summary>
    ''' Clears every selection and unlocks the list for picking. Generating a report with nothing
    ''' selected then shows the department warning.
    ''' </summary>
    Private Sub UnCheckDepartmentSelection()

        Dim intDepartmentCounter As Integer = 0
        Do Until lst_Department.Items.Count <= intDepartmentCounter
            lst_Department.SetSelected(intDepartmentCounter, False)
            intDepartmentCounter += 1
        Loop
        lst_Department.Enabled = True
        rdo_DeselectAllDepartments.Checked = True
    End Sub

    ''' <summary>
    ''' Company version of the department select-all: every item selected, list locked, select-all
    ''' radio checked.
    ''' </summary>
    Private Sub CheckCompanySelection()
        Dim intCompanyCounter As Integer = 0
        Do Until lst_Company.Items.Count <= intCompanyCounter
            lst_Company.SetSelected(intCompanyCounter, True)
            intCompanyCounter += 1
        Loop
        lst_Company.Enabled = False
        rdo_SelectAllCompanies.Checked = True
    End Sub
    Private Sub UnCheckCompanySelection()
        Dim intCompanyCounter As Integer = 0
        Do Until lst_Company.Items.Count <= intCompanyCounter
            lst_Company.SetSelected(intCompanyCounter, False)
            intCompanyCounter += 1
        Loop
        lst_Company.Enabled = True
        rdo_DeselectAllCompanies.Checked = True
    End Sub
    Private Sub lnk_SelectAllCompanies_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_SelectAllCompanies.LinkClicked
        CheckCompanySelection()
    End Sub
    Private Sub lnk_DeSelectAllDepartments_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_DeSelectAllDepartments.LinkClicked
        UnCheckDepartmentSelection()
    End Sub
    Private Sub lnk_SelectAllDepartments_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_SelectAllDepartments.LinkClicked
        CheckDepartmentSelection()
    End Sub

    Private Sub lnk_DeselectAllCompanies_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_DeselectAllCompanies.LinkClicked
        UnCheckCompanySelection()
    End Sub
    ''' <summary>
    ''' Starts with every company and department selected and the select/deselect radios disabled
    ''' until their filter box is checked. Then it shapes the layout by report name. The date-range
    ''' reports swap the month and year dropdowns for the two pickers, which are seeded from the
    ''' hidden year and month values.
    ''' </summary>
    Private Sub LoadDefaults()
        CheckCompanySelection()
        CheckDepartmentSelection()
        rdo_SelectAllCompanies.Enabled = False
        rdo_DeselectAllCompanies.Enabled = False
        rdo_SelectAllDepartments.Enabled = False
        rdo_DeselectAllDepartments.Enabled = False
        btn_GenerateReport.Enabled = True
        drp_Grouptype.Text = "Department Wise"

        ' Yearly reports need only the year, so the month and report-type controls are hidden. The
        ' type text is set to a fixed value.
        If ReportName = "Yearly Summary Report" Or ReportName = "Leave Summary Report" Then
            drp_ReportType.Visible = False
            lbl_ReportType.Visible = False
            drp_ReportType.Text = "Attendance Summary"
            drp_Month.Visible = False
            lbl_Month.Visible = False
        End If
        If ReportName = "Leave Summary Report" Or _
            ReportName = "Employee Shift Scheduler" Then
            chk_RecalculateAttendance.Visible = False
        End If

        If ReportName = "MUSTER ROLL CUM WAGES REGISTER" _
            Or ReportName = "Detailed FORM J" Or _
            ReportName = "FORM J" Or _
            ReportName = "Employee Shift Scheduler" Then
            drp_ReportType.Visible = False
            lbl_ReportType.Visible = False
        End If

        ' These two reports hide the report-type dropdown after the group type is shown. The plain
        ' monthly block below keeps the dropdown visible.
        If ReportName = "Monthly Late Arrival/Early Departure Report" Or _
        ReportName = "Custom Monthly Status Report" Then
            lbl_fromdate.Visible = True
            lbl_todate.Visible = True
            dtp_FromDate.Visible = True
            dtp_Todate.Visible = True
            lbl_Month.Visible = False
            drp_Month.Visible = False
            drp_Year.Visible = False
            lbl_selectYear.Visible = False
            drp_Grouptype.Visible = True
            Label2.Visible = True
            LoadMothlyStatusFromAndToDate()
            drp_ReportType.Visible = False
            lbl_ReportType.Visible = False
        End If

        If ReportName = "Monthly Status Report" Or _
        ReportName = "Monthly First In Report" Or _
        ReportName = "Monthly Duration Summary Report" Or _
        ReportName = "Monthly CSV Export Report" Then
            lbl_fromdate.Visible = True
            lbl_todate.Visible = True
            dtp_FromDate.Visible = True
            dtp_Todate.Visible = True
            lbl_Month.Visible = False
            drp_Month.Visible = False
            drp_Year.Visible = False
            lbl_selectYear.Visible = False
            drp_Grouptype.Visible = True
            Label2.Visible = True
            LoadMothlyStatusFromAndToDate()
        End If
        If ReportName = "Leave Summary Report" Then chk_RecalculateAttendance.Visible = False
    End Sub
    ''' <summary>
    ''' Changing the month moves both date pickers to the matching attendance period.
    ''' </summary>
    Private Sub drp_Month_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Month.SelectedIndexChanged
        LoadMothlyStatusFromAndToDate()
    End Sub

    Private Sub drp_Year_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Year.SelectedIndexChanged
        LoadMothlyStatusFromAndToDate()
    End Sub
    Private Sub LoadMothlyStatusFromAndToDate()
        ' The year and month handlers call this while their lists are still being bound. Any
        ' failure is swallowed, and the pickers keep their last values.
        Try
            ' The period starts on the configured start day of the chosen month and ends the day
            ' before the next month's start. Start day 26 and month 3 give 26 Mar to 25 Apr. Counted
            ' in months from that day in January, a start day the month lacks moves to its last
            ' day: start day 30 gives 29 Feb to 29 Mar 2024, and March starts on the 30th.
            Dim yearStart As New Date(CInt(drp_Year.SelectedValue), 1, CInt(Main.ObjMasterSettings.AttendanceYearStartDate))
            dtp_FromDate.Value = DateAdd(DateInterval.Month, CInt(drp_Month.SelectedValue) - 1, yearStart)
            dtp_Todate.Value = DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Month, CInt(drp_Month.SelectedValue), yearStart))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checking the logo box again on every change means a CSV choice, which hides the box, does
    ''' not leave a stale unchecked value behind. The CSV types alone show the employee-code digit
    ''' and prefix-zero options.
    ''' </summary>
    Private Sub drp_ReportType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_ReportType.SelectedIndexChanged
        chk_ShowCompanyLogo.Checked = True
        If drp_ReportType.SelectedItem = "CSV Export" Or drp_ReportType.SelectedItem = "CSV Export(Short Report)" Then
            drp_NoofDigit.Visible = True
            drp_NoofDigit.Text = 0
            chk_prefixZero.Visible = True
            lbl_EmpCode.Visible = True
            chk_ShowCompanyLogo.Visible = False
        Else
            drp_NoofDigit.Visible = False
            chk_prefixZero.Visible = False
            lbl_EmpCode.Visible = False
            chk_ShowCompanyLogo.Visible = True
        End If
        ' Only the basic report offers a group type, and every other type hides it.
        If drp_ReportType.SelectedItem = "Basic Report" Then
            drp_Grouptype.Visible = True
            Label2.Visible = True
        Else
            drp_Grouptype.Visible = False
            Label2.Visible = False
        End If
        If drp_ReportType.Text = "Monthly Sheet Designation" Then
            Label2.Visible = False
            drp_Grouptype.Visible = False
            chk_ShowCompanyLogo.Visible = False
        End If

    End Sub

    Private Sub rdo_SelectAllCompanies_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_SelectAllCompanies.Click

        CheckCompanySelection()
    End Sub

    Private Sub rdo_DeselectAllCompanies_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_DeselectAllCompanies.Click

        UnCheckCompanySelection()
    End Sub

    Private Sub rdo_SelectAllDepartments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_SelectAllDepartments.Click

        CheckDepartmentSelection()
    End Sub

    Private Sub rdo_DeselectAllDepartments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_DeselectAllDepartments.Click

        UnCheckDepartmentSelection()
    End Sub

    ''' <summary>
    ''' Lets through only backspace (code 8) and the digits 0 to 9 (codes 48 to 57). Text that
    ''' arrives by paste is not filtered here, so the generate handler still runs TryParse on it.
    ''' </summary>
    Private Sub txt_LateEarlyGraceValue_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_LateEarlyGraceValue.KeyPress

        If Asc(e.KeyChar) <> 8 Then
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                e.Handled = True
            End If
        End If

    End Sub

End Class
