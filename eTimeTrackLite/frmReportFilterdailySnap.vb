' Collects the filters for a daily attendance report (a time window on one day, companies,
' departments, shifts, employee attributes and attendance statuses) and opens frmReportViewer
' modally with the matching employees. On Load, the loader methods bind each list and drop-down
' first, then LoadCheckBoxValues and LoadDefaults set what is enabled and selected, so that order
' must hold. The Generate button builds an employee filter string and fetches the employees with
' it. It then trims that string and prefixes an attendance-log filter built from the shift and
' status lists. objError is shared by the loaders and by report generation, and
' IsShortWorkedReport is reset per click and set while the status filter is built.
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Data.Common

Public Class frmReportFilterdailySnap
    ''' <summary>
    ''' Set by the caller before the form is shown; it becomes the label text and the viewer's
    ''' report name, and LoadDefaults compares it with "Employee Wise Attendance Report".
    ''' </summary>
    Public ReportName As String
    ''' <summary>
    ''' Passed to LoadValueAccordingToReportFlag during Load.
    ''' </summary>
    Public ReportFlag As Boolean = False
    ''' <summary>
    ''' Status text the caller wants preselected; LoadDefaults assigns it to
    ''' Lst_Status.SelectedItem, so it must match one of that list's items exactly to select
    ''' anything.
    ''' </summary>
    Public SelectStatus As String
    Private IsShortWorkedReport As Boolean = False 'Variable to Check Short worked Report
    ''' <summary>
    ''' Replaced with a fresh ErrorObj by several loaders and by Generate; callers treat an empty
    ''' Message as success, so it must be renewed before each call that reports through it.
    ''' </summary>
    Private objError As New ErrorObj
    ' Progress indicator updating variables.
    Private ProgressBarIncrementValue As Double
    Private ProgressBarValue As Double = 0
    ''' <summary>
    ''' The window defaults to midnight up to the current hour and minute. The list loaders run
    ''' before LoadCheckBoxValues and LoadDefaults because those select or enable items that only
    ''' exist once each list is bound.
    ''' </summary>
    Private Sub frmReportFilter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'set default time window
        msktxt_BeginTime.Text = "00:00"
        msktxt_EndTime.Text = Now.ToString("HH:mm")

        'assign Report name to reportname label
        lbl_ReportName.Text = ReportName

        'load company list
        LoadCompany()
        'load department list
        LoadDepartment()
        'load category
        LoadCategory()
        'load Employee types
        LoadEmployeeType()
        'load shift list
        LoadShift()
        Call LoadDesignation()
        Call LoadLocation()
        LoadValueAccordingToReportFlag(ReportFlag)
        LoadCheckBoxValues()
        LoadDefaults()
    End Sub

    'when generate button click
    Private Sub btn_GenerateReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_GenerateReport.Click
        'Check to Show hide Companylogo
        Dim showcompanylogo As String = "N"
        If chk_ShowCompanyLogo.Checked = True Then
            showcompanylogo = "Y"
        End If

        ' Disabled so a second click cannot start another run while this one is busy; every early
        ' exit below re-enables it.
        btn_GenerateReport.Enabled = False
        ' Cleared here because GetFilterExpressionForAttendenceLogs only ever sets it to True,
        ' when "Short Worked" is among the chosen statuses.
        IsShortWorkedReport = False 'Variable to Check Short worked Report
        ProgressBar_Calculate.Value = 0
        lbl_message.Visible = True
        ProgressBar_Calculate.Visible = True
        ProgressBarIncrementValue = 0
        ProgressBarValue = 0
        'dtp from date
        Dim SelectedfromDate As String
        Dim SeletedtoDate As String

        ' The mask text becomes part of the format pattern, so its digits pass through literally
        ' and its colon becomes the culture's time separator. For example, "08:30" gives the
        ' picker's date followed by 08:30. IsDate then rejects an incomplete or out-of-range mask
        ' such as "25:00".
        SelectedfromDate = Dtp_FromDate.Value.ToString("yyyy-MM-dd " & msktxt_BeginTime.Text)
        SeletedtoDate = Dtp_FromDate.Value.ToString("yyyy-MM-dd " & msktxt_EndTime.Text)
        If Not IsDate(SelectedfromDate) OrElse Not IsDate(SeletedtoDate) Then
            MessageBox.Show("Please enter a valid start and end time.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            lbl_message.Visible = False
            ProgressBar_Calculate.Visible = False
            btn_GenerateReport.Enabled = True
            Exit Sub
        End If
        Dim selectionFilterExpression As String = ""
        Dim AttnLogFilterExpression As String = ""
        ' Created before validation; it is shown and disposed only when every check passes.
        Dim reportViewer As New frmReportViewer
        Dim ShowContactStr As String = ""
        Dim Objemplist As New ArrayList

        Dim dt As DataTable = Nothing
        Dim objEmployeeDetailsList As ArrayList
        objEmployeeDetailsList = New ArrayList
        objError = New ErrorObj
        ' Each side is rounded to its short date string and parsed back, so only the calendar day
        ' is compared and the pickers' time parts are ignored.
        If CDate(Dtp_FromDate.Value.ToShortDateString) > CDate(Dtp_Todate.Value.ToShortDateString) Then
            MessageBox.Show("From Date Must be less than To Date", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            btn_GenerateReport.Enabled = True
            Exit Sub
        End If

        ' Returns False only after it has already shown a message about an empty required
        ' selection, so that branch just re-enables the button.
        If GetFilterExpressionForEmployeeArrayList(selectionFilterExpression) Then

            'get employee details 
            EmployeeManagement.GetEmployeeDetailsInArraylist(Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, selectionFilterExpression, objEmployeeDetailsList, objError, dt)
            ' The library call fills objEmployeeDetailsList and reports failure through objError,
            ' and an empty message counts as success.
            If objError.Message = "" Then
                If objEmployeeDetailsList.Count <= 0 Then
                    MessageBox.Show("No Record Found", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    btn_GenerateReport.Enabled = True
                    Exit Sub

                Else
                    If objError.Message <> "" Then
                        btn_GenerateReport.Enabled = True
                        Exit Sub
                    End If
                    ' The employee filter always ends with "and EmployeeId>0", and that last "and"
                    ' is where it is cut, leaving only the user's conditions. For example, "
                    ' EmployeeCode='E1' and  EmployeeId>0" becomes " EmployeeCode='E1' ". With no
                    ' conditions the string is just " EmployeeId>0", which has no "and", so "
                    ' CompanyId>0" takes its place.
                    If selectionFilterExpression.Length > 0 And selectionFilterExpression.Contains("and") Then
                        selectionFilterExpression = selectionFilterExpression.Substring(0, selectionFilterExpression.LastIndexOf("and"))
                    Else
                        selectionFilterExpression = " CompanyId>0"
                    End If

                    ' The attendance-log part is non-empty only if it ends in " and ", so it can
                    ' be put in front. For example, shifts 1 and 2 give " ShiftId In(1,2) and
                    ' EmployeeCode='E1' ".
                    If GetFilterExpressionForAttendenceLogs(AttnLogFilterExpression) Then
                        selectionFilterExpression = AttnLogFilterExpression + selectionFilterExpression
                    Else
                        btn_GenerateReport.Enabled = True
                        Exit Sub
                    End If
                End If
            Else
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                lbl_message.Visible = False
                ProgressBar_Calculate.Visible = False
                btn_GenerateReport.Enabled = True
                Exit Sub
            End If


            lbl_message.Visible = False
            ProgressBar_Calculate.Visible = False
            reportViewer.ReportName = ReportName
            If Chk_SelectStatus.Checked = True Then
                ' With a status filter the viewer's title becomes "Daily Attendance " followed by
                ' the first selected status, overriding ReportName.
                reportViewer.ReportName = "Daily Attendance " & Lst_Status.SelectedItem
            End If

            If chk_showContactNO.Checked = True Then
                reportViewer.ShowContactNo = True
            Else
                reportViewer.ShowContactNo = False
            End If
            reportViewer.ReportType = drp_ReportType.SelectedItem

            reportViewer.GroupType = drp_Grouptype.SelectedItem

            reportViewer.IsShortWorkedReport = IsShortWorkedReport

            ' The viewer gets both the employee list fetched above and the combined filter string,
            ' together with the time-window strings built at the start.
            reportViewer.objEmployeeList = objEmployeeDetailsList
            reportViewer.FromDate = SelectedfromDate
            reportViewer.ToDate = SeletedtoDate

            reportViewer.ShowCompanyLogo = showcompanylogo
            reportViewer.FilterExpression = selectionFilterExpression
            reportViewer.Owner = Me
            reportViewer.BringToFront()
            ' Modal, so the code after it runs only once the viewer is closed; the viewer is then
            ' disposed and the button re-enabled.
            reportViewer.ShowDialog()
            reportViewer.Dispose()
        Else
            btn_GenerateReport.Enabled = True
            Exit Sub
        End If
        btn_GenerateReport.Enabled = True


    End Sub

    ''' <summary>
    ''' Loads the matching employee ids in ascending order, optionally deletes their stored
    ''' attendance logs for the date range, and then calculates each employee in turn. It stops at
    ''' the first error message returned.
    ''' </summary>
    Private Sub calculateAttendance(ByVal FromDate As Date, ByVal Todate As Date, ByVal FilterExpression As String)
        Dim objEmployeeIDList As New ArrayList

        EmployeeManagement.GetEmployeeIdList(objEmployeeIDList, Main.objLoginUser.CompanyIdList, FilterExpression, " asc")

        Dim cnt As Integer = 0
        ProgressBarValue = 0
        ProgressBar_Calculate.Value = CInt(ProgressBarValue)
        'Assign Progressbar increment value 
        ProgressBarIncrementValue = CDbl((100 / (objEmployeeIDList.Count + 1)))

        Dim dsAttendanceLogList As DataSet = Nothing

        ' When recalculation is requested, existing logs for the filter and range are removed
        ' first. A failure there ends the method before any employee is calculated.
        If chk_RecalculateAttendance.Checked = True Then
            'delete attendace logs By filter selection
            CalculateAttendenceManagement.DeleteAttendanceLogByFilter(Main.objLoginUser.CompanyIdList, FilterExpression, FromDate, Todate, objError)
            If objError.Message <> "" Then
                MessageBox.Show("Error: " & objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If

        While cnt < objEmployeeIDList.Count
            Dim Errormessage As String = ""
            Errormessage = CalculateAttendenceManagement.CalculateEmployeeAttendance(objEmployeeIDList(cnt), FromDate, Todate, dsAttendanceLogList, FilterExpression, chk_RecalculateAttendance.Checked, False)
            If Errormessage <> "" Then
                MessageBox.Show("Error: " & Errormessage)
                Exit While
            End If

            'Increment Progress bar display value
            If Math.Round(ProgressBarValue + ProgressBarIncrementValue) <= 100 Then
                ProgressBarValue = ProgressBarValue + ProgressBarIncrementValue
                ProgressBar_Calculate.Value = CInt(ProgressBarValue)
            End If
            ' Lets the form repaint the bar and handle input between employees while this loop
            ' runs on the UI thread.
            Application.DoEvents()
            cnt += 1
        End While
        ProgressBar_Calculate.Value = 100
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub chk_FilterEmployee_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_FilterEmployee.CheckedChanged
        ' Enables or disables all employee-attribute inputs together. LoadCheckBoxValues repeats
        ' the same toggling so the initial state matches the checkbox.
        If chk_FilterEmployee.Checked = True Then
            Me.Lbl_EmployeeCode.Enabled = True
            Me.Lbl_EmployeeName.Enabled = True
            Me.txt_EmployeeCode.Enabled = True
            Me.txt_EmployeeName.Enabled = True
            Me.chk_Exact.Enabled = True
            Me.drp_Category.Enabled = True
            Me.drp_Designation.Enabled = True
            Me.drp_EmployeeType.Enabled = True
            Me.Lbl_EmployeeType.Enabled = True
            Me.Lbl_EmployeeCategory.Enabled = True
            Me.Lbl_EmployeeDesignation.Enabled = True
            lbl_location.Enabled = True
            drp_Location.Enabled = True
        Else
            Me.Lbl_EmployeeCode.Enabled = False
            Me.Lbl_EmployeeName.Enabled = False
            Me.txt_EmployeeCode.Enabled = False
            Me.txt_EmployeeName.Enabled = False
            Me.chk_Exact.Enabled = False
            Me.drp_Category.Enabled = False
            Me.drp_Designation.Enabled = False
            Me.drp_EmployeeType.Enabled = False
            Me.Lbl_EmployeeType.Enabled = False
            Me.Lbl_EmployeeCategory.Enabled = False
            Me.Lbl_EmployeeDesignation.Enabled = False
            lbl_location.Enabled = False
            drp_Location.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Binds department records by Id and Name. On an error or an empty result the list is left
    ''' unbound, and the department filter then has nothing to select.
    ''' </summary>
    Private Sub LoadDepartment()

        Dim objDepartmentArraylist As New ArrayList
        DepartmentManagement.GetDepartmentNamesList(objDepartmentArraylist, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If objDepartmentArraylist.Count > 0 Then
                lst_Department.DataSource = (objDepartmentArraylist)
                lst_Department.ValueMember = "Id"
                lst_Department.DisplayMember = "Name"
            End If
        End If


    End Sub
    Private Sub LoadCompany()

        Dim objCompanyArraylist As New ArrayList
        Dim objrecord As New RecordList
        ' The company list is narrowed by the logged-in user's company ids and invisible-access
        ' setting.
        CompanyManagement.GetCompanyNamesList(objCompanyArraylist, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If objCompanyArraylist.Count > 0 Then
                lst_Company.DataSource = (objCompanyArraylist)
                lst_Company.ValueMember = "Id"
                lst_Company.DisplayMember = "Name"
            End If
        End If

    End Sub
    ''' <summary>
    ''' A record with Id 0 and Name "All" is added before the library call appends the categories.
    ''' The filter treats SelectedValue "0" as no category restriction.
    ''' </summary>
    Private Sub LoadCategory()
        objError = New ErrorObj

        Dim lst As New ArrayList

        Dim objRecordlist As New RecordList
        objRecordlist.Id = 0
        objRecordlist.Name = "All"
        lst.Add(objRecordlist)
        CategoryManagement.GetCategoryNamesList(lst, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If lst.Count > 0 Then
                drp_Category.DataSource = (lst)
                drp_Category.ValueMember = "Id"
                drp_Category.DisplayMember = "Name"
            End If
        End If

    End Sub
    Private Sub LoadLocation()
        objError = New ErrorObj
        Dim objLst As New ArrayList
        ' "All" is added first and acts as the no-restriction value that
        ' GetFilterExpressionForEmployeeArrayList checks for. The list is bound as plain strings,
        ' so SelectedValue is the text itself.
        objLst.Add("All")

        EmployeeManagement.GetLocationFromEmployee(objLst, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_Location.DataSource = objLst
        End If
    End Sub
    Private Sub LoadEmployeeType()
        objError = New ErrorObj
        Dim objLst As New ArrayList
        ' Same "All" convention as the location list: the first entry means no employment-type
        ' filter.
        objLst.Add("All")

        EmployeeManagement.GetEmployeementTypeFromEmployee(objLst, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_EmployeeType.DataSource = objLst
        End If

    End Sub
    Private Sub LoadShift()
        Dim objLst As New ArrayList
        Dim objRecordlist As New RecordList
        Dim ShiftType As String = "Shift"
        ' Only shifts of type "Shift" are listed; their record Ids feed the ShiftId In(...)
        ' clause.
        ShiftManagement.GetShiftNamesListByShiftType("Shift", objLst, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If objLst.Count > 0 Then
                lst_Shift.DataSource = (objLst)
                lst_Shift.ValueMember = "Id"
                lst_Shift.DisplayMember = "Name"
            End If
        End If

    End Sub
    Private Sub LoadDesignation()
        objError = New ErrorObj
        Dim objLst As New ArrayList
        ' Same "All" convention as the location list, applied to designations.
        objLst.Add("All")

        EmployeeManagement.GetDesignationFromEmployee(objLst, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_Designation.DataSource = objLst
        End If

    End Sub
    Private Sub LoadValueAccordingToReportFlag(ByVal Flag As Boolean)
        Dim DateString As Date
        Dim EndDate As Date
        ' The text is the current year and month followed by the AttendanceYearStartDate setting,
        ' parsed by CDate under the current culture. A start day this month lacks is taken as its
        ' last day, as the text would otherwise not be a date and throw during Load.
        DateString = CDate((Now.Year.ToString + " " + Now.Month.ToString) + " " + CStr(Math.Min(CInt(Main.ObjMasterSettings.AttendanceYearStartDate), Date.DaysInMonth(Now.Year, Now.Month))))
        ' The end is one day before the same day next month, so a period starting on the 15th ends
        ' on the 14th of the following month.
        EndDate = DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Month, 1, (DateString)))
    End Sub
    ''' <summary>
    ''' Builds sortable date-time text from the two pickers, with the month and day padded to two
    ''' digits. The from value starts at 00:00:00.000 and the to value ends at 23:59:59.000. For
    ''' example, month 3 and day 7 give "-03-07".
    ''' </summary>
    Private Sub GetFromToDate(ByRef FromDate As String, ByRef ToDate As String)
        Dim fromdatemonth As String = Me.Dtp_FromDate.Value.Month
        Dim fromdateDay As String = Me.Dtp_FromDate.Value.Day
        If CInt(fromdatemonth) < 10 Then
            fromdatemonth = "0" & fromdatemonth
        End If
        If Me.Dtp_FromDate.Value.Day < 10 Then
            fromdateDay = "0" & fromdateDay
        End If

        FromDate = Me.Dtp_FromDate.Value.Year.ToString() & "-" & fromdatemonth & "-" & fromdateDay & "T00:00:00.000"


        Dim todatemonth As String = Me.Dtp_Todate.Value.Month
        Dim todateDay As String = Me.Dtp_Todate.Value.Day
        If CInt(todatemonth) < 10 Then
            todatemonth = "0" & todatemonth
        End If
        If Me.Dtp_Todate.Value.Day < 10 Then
            todateDay = "0" & todateDay
        End If

        ToDate = Me.Dtp_Todate.Value.Year.ToString() & "-" & todatemonth & "-" & todateDay & "T23:59:59.000"
    End Sub
    ''' <summary>
    ''' Appends each active condition followed by " and " and always ends with " EmployeeId&gt;0",
    ''' so the result is a valid expression even when no filter is chosen. It returns False only
    ''' when a department or company filter is on with nothing selected.
    ''' </summary>
    Private Function GetFilterExpressionForEmployeeArrayList(ByRef FilterExpression As String) As Boolean
        'FilterExpression

        FilterExpression = ""

        If chk_FilterEmployee.Checked Then
            ' Exact matching uses equality, otherwise Like with % on both sides for substring
            ' matches. Single quotes are doubled so a name such as O'Neil stays inside its quoted
            ' literal.
            If chk_Exact.Checked = True Then
                If txt_EmployeeCode.Text <> "" Then
                    FilterExpression = FilterExpression & " EmployeeCode=" & "'" & txt_EmployeeCode.Text.Replace("'", "''") & "'" & " and "
                End If
                If txt_EmployeeName.Text <> "" Then
                    FilterExpression = FilterExpression & " EmployeeName=" & "'" & txt_EmployeeName.Text.Replace("'", "''") & "'" & " and "
                End If
            Else
                If txt_EmployeeCode.Text <> "" Then
                    FilterExpression = FilterExpression & " EmployeeCode" & " " & "Like" & " " & "'%" & txt_EmployeeCode.Text.Replace("'", "''") & "%'" & " and "
                End If
                If txt_EmployeeName.Text <> "" Then
                    FilterExpression = FilterExpression & " EmployeeName" & " " & "Like" & " " & "'%" & txt_EmployeeName.Text.Replace("'", "''") & "%'" & " and "
                End If
            End If
            ' "All" is the first entry each of these loaders adds, so it means the column is not
            ' filtered.
            If drp_Designation.SelectedValue <> "All" Then
                FilterExpression = FilterExpression & " Designation" & "=" & "'" & drp_Designation.Text.Replace("'", "''") & "'" & " and "
            End If
            If drp_Location.SelectedValue <> "All" Then
                FilterExpression = FilterExpression & " Location" & "=" & "'" & drp_Location.Text.Replace("'", "''") & "'" & " and "
            End If
            If drp_EmployeeType.SelectedValue <> "All" Then
                FilterExpression = FilterExpression & " EmployementType" & "=" & "'" & drp_EmployeeType.Text.Replace("'", "''") & "'" & " and "
            End If

            ' The category drop-down is bound with ValueMember "Id", and the "All" record has Id
            ' 0, so "0" means no category clause.
            If drp_Category.SelectedValue <> "0" Then
                FilterExpression = FilterExpression & " CategoryId" & "=" & drp_Category.SelectedValue & " and "
            End If

        End If
        If Chk_Department.Checked = True Then
            If lst_Department.SelectedItems.Count <> 0 Then
                Dim DepartmentSqlExpression As String = ""
                Dim i As Integer
                ' Donot query For Department If All Departments are selected

                If lst_Department.SelectedItems.Count <> lst_Department.Items.Count Then
                    While lst_Department.SelectedItems.Count > i
                        DepartmentSqlExpression = DepartmentSqlExpression + CType(lst_Department.SelectedItems(i), RecordList).Id & ","
                        i = i + 1
                    End While

                    'Trim the last comma
                    DepartmentSqlExpression = DepartmentSqlExpression.Substring(0, DepartmentSqlExpression.Length - 1)
                    FilterExpression = FilterExpression & " DepartmentId In" & "(" & DepartmentSqlExpression & ") and "

                End If
            Else
                MessageBox.Show("Please select Atleast One Department.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        End If

        Dim CompanySqlExpression As String = ""

        If Chk_Company.Checked = True Then
            If lst_Company.SelectedItems.Count <> 0 Then
                Dim i As Integer
                ' Same rule as departments: selecting all companies adds no clause. This clause
                ' ends in " and" without a trailing space, which the following " EmployeeId>0"
                ' supplies.
                If lst_Company.SelectedItems.Count <> lst_Company.Items.Count Then
                    While lst_Company.SelectedItems.Count > i
                        CompanySqlExpression = CompanySqlExpression + CType(lst_Company.SelectedItems(i), RecordList).Id & ","
                        i = i + 1
                    End While
                    CompanySqlExpression = CompanySqlExpression.Substring(0, CompanySqlExpression.Length - 1)
                    FilterExpression = FilterExpression & " CompanyId In" & "(" & CompanySqlExpression & ") and"
                End If
            Else
                MessageBox.Show("Please select Atleast One Company.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        End If
        FilterExpression = FilterExpression + " EmployeeId>0"
        Return True
    End Function

    ''' <summary>
    ''' Builds the part applied to attendance rows and leaves it empty when neither the shift nor
    ''' the status filter is on. A non-empty result always ends in " and " so the caller can put it
    ''' in front of the employee conditions.
    ''' </summary>
    Private Function GetFilterExpressionForAttendenceLogs(ByRef FilterExpression As String) As Boolean
        FilterExpression = ""
        ' Unlike departments and companies, the selected shifts become an In list even when all of
        ' them are selected.
        If Chk_Shift.Checked = True Then
            Dim i As Integer
            If lst_Shift.SelectedItems.Count <> 0 Then
                Dim ShiftSqlExpression As String = ""
                While lst_Shift.SelectedItems.Count > i
                    ShiftSqlExpression = ShiftSqlExpression + CType(lst_Shift.SelectedItems(i), RecordList).Id & ","
                    i = i + 1
                End While
                'Trim the last comma
                ShiftSqlExpression = ShiftSqlExpression.Substring(0, ShiftSqlExpression.Length - 1)
                FilterExpression = FilterExpression & " ShiftId In" & "(" & ShiftSqlExpression & ") and "
            Else
                MessageBox.Show("Please select Atleast One Shift.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        End If

        If Me.Chk_SelectStatus.Checked Then
            If Lst_Status.SelectedItems.Count <> 0 Then
                Dim Count As Integer = 0
                ' The selected statuses are combined with "or" inside one pair of parentheses, so
                ' a row matching any of them passes. For example, Present and Absent give " (
                ' Present > 0 or Absent > 0 ) and ".
                FilterExpression = FilterExpression & " ( "
                While Count < Lst_Status.SelectedItems.Count
                    If Count <> 0 Then
                        FilterExpression = FilterExpression + " or "
                    End If
                    If Lst_Status.SelectedItems.Item(Count).ToString = "Present" Then
                        FilterExpression = FilterExpression + "Present > 0"

                    ElseIf Lst_Status.SelectedItems.Item(Count).ToString = "Absent" Then
                        FilterExpression = FilterExpression + "Absent > 0"

                    ElseIf Lst_Status.SelectedItems.Item(Count).ToString = "Late Coming" Then
                        FilterExpression = FilterExpression + "LateBy > 0 "

                    ElseIf Lst_Status.SelectedItems.Item(Count).ToString = "Early Going" Then
                        FilterExpression = FilterExpression + "EarlyBy > 0"

                    ElseIf Lst_Status.SelectedItems.Item(Count).ToString = "On Leave" Then
                        FilterExpression = FilterExpression + "IsOnLeave=-1 "

                    ElseIf Lst_Status.SelectedItems.Item(Count).ToString = "On OutDoor Duty" Then
                        FilterExpression = FilterExpression + "( IsOnSpecialOff=-1 and SpecialOffType='OD')  "

                    ElseIf Lst_Status.SelectedItems.Item(Count).ToString = "Short Worked" Then
                        ' Short worked means less time than the shift on a day with some time
                        ' worked and no leave; it also tells the viewer to use its short-worked
                        ' layout.
                        FilterExpression = FilterExpression + "ShiftDuration > Duration  and Duration>0 and IsOnLeave=0 "
                        IsShortWorkedReport = True

                    ElseIf Lst_Status.SelectedItems.Item(Count).ToString = "Extra Worked" Then
                        FilterExpression = FilterExpression + "(ShiftDuration < Duration or OverTime>0)"

                    ElseIf Lst_Status.SelectedItems.Item(Count).ToString = "Missed Out Punch" Then
                        FilterExpression = FilterExpression + "MissedOutPunch=-1"

                    End If
                    Count = Count + 1
                End While
                FilterExpression = FilterExpression + " ) and "
            Else
                MessageBox.Show("Please select Atleast One Status.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        End If
        Return True
    End Function


    Private Sub Chk_SelectStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_SelectStatus.CheckedChanged
        ' Turning the status filter on selects every status, and turning it off clears them, so
        ' the filter starts from all statuses.
        If Chk_SelectStatus.Checked Then
            Lst_Status.Enabled = True
            CheckStatusSelection()
            lnk_DESelectAllStatus.Enabled = True
            lnk_SelectAllStatus.Enabled = True
        Else
            Lst_Status.Enabled = False
            UnCheckStatusSelection()
            lnk_DESelectAllStatus.Enabled = False
            lnk_SelectAllStatus.Enabled = False
        End If
    End Sub

    Private Sub Chk_Company_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Company.CheckedChanged
        ' Both branches select every company, and CheckCompanySelection disables the list again.
        ' The list becomes editable only after Deselect All.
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


    Private Sub Chk_Department_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Department.CheckedChanged
        ' Mirrors the company handler: both branches select all departments, and the list is
        ' editable only after Deselect All.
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

    Private Sub Chk_Shift_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Shift.CheckedChanged
        ' Turning the shift filter on selects every shift, and turning it off clears them.
        If Chk_Shift.Checked = True Then
            lst_Shift.Enabled = True
            CheckShiftSelection()
            lnk_SelectAllShifts.Enabled = True
            lnk_DeSelectAllShifts.Enabled = True
        Else
            lst_Shift.Enabled = False
            UnCheckShiftSelection()
            lnk_SelectAllShifts.Enabled = False
            lnk_DeSelectAllShifts.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Run during Load so the employee-attribute controls start in the state the checkbox shows;
    ''' its body matches chk_FilterEmployee_CheckedChanged.
    ''' </summary>
    Private Sub LoadCheckBoxValues()
        If chk_FilterEmployee.Checked = True Then
            Me.Lbl_EmployeeCode.Enabled = True
            Me.Lbl_EmployeeName.Enabled = True
            Me.txt_EmployeeCode.Enabled = True
            Me.txt_EmployeeName.Enabled = True
            Me.chk_Exact.Enabled = True
            Me.drp_Category.Enabled = True
            Me.drp_Designation.Enabled = True
            Me.drp_EmployeeType.Enabled = True
            Me.Lbl_EmployeeType.Enabled = True
            Me.Lbl_EmployeeCategory.Enabled = True
            Me.Lbl_EmployeeDesignation.Enabled = True
            lbl_location.Enabled = True
            drp_Location.Enabled = True
        Else
            Me.Lbl_EmployeeCode.Enabled = False
            Me.Lbl_EmployeeName.Enabled = False
            Me.txt_EmployeeCode.Enabled = False
            Me.txt_EmployeeName.Enabled = False
            Me.chk_Exact.Enabled = False
            Me.drp_Category.Enabled = False
            Me.drp_Designation.Enabled = False
            Me.drp_EmployeeType.Enabled = False
            Me.Lbl_EmployeeType.Enabled = False
            Me.Lbl_EmployeeCategory.Enabled = False
            Me.Lbl_EmployeeDesignation.Enabled = False
            lbl_location.Enabled = False
            drp_Location.Enabled = False
        End If


    End Sub
    ''' <summary>
    ''' Selecting everything leaves nothing to pick, so the list is disabled and the matching radio
    ''' button checked. UnCheckDepartmentSelection reverses both.
    ''' </summary>
    Private Sub CheckDepartmentSelection()
        Dim i As Integer = 0

        While lst_Department.Items.Count > i
            lst_Department.SetSelected(i, True)
            i = i + 1
        End While

        lst_Department.Enabled = False
        rdo_SelectAllDepartments.Checked = True
    End Sub

    Private Sub UnCheckDepartmentSelection()
        Dim i As Integer = 0

        While lst_Department.Items.Count > i
            lst_Department.SetSelected(i, False)
            i = i + 1
        End While

        lst_Department.Enabled = True

        rdo_DeselectAllDepartments.Checked = True
    End Sub

    ''' <summary>
    ''' Used by the checkbox and both links to select or clear every status; unlike departments and
    ''' companies, the list stays enabled.
    ''' </summary>
    Private Sub CheckStatusSelection()
        Dim i As Integer = 0

        While Lst_Status.Items.Count > i
            Lst_Status.SetSelected(i, True)
            i = i + 1
        End While
    End Sub

    Private Sub UnCheckStatusSelection()
        Dim i As Integer = 0

        While Lst_Status.Items.Count > i
            Lst_Status.SetSelected(i, False)
            i = i + 1
        End While
    End Sub

    ''' <summary>
    ''' Shift selection helpers only change the selection; enabling is left to
    ''' Chk_Shift_CheckedChanged.
    ''' </summary>
    Private Sub CheckShiftSelection()
        Dim i As Integer = 0

        While lst_Shift.Items.Count > i
            lst_Shift.SetSelected(i, True)
            i = i + 1
        End While

    End Sub

    Private Sub UnCheckShiftSelection()
        Dim i As Integer = 0

        While lst_Shift.Items.Count > i
            lst_Shift.SetSelected(i, False)
            i = i + 1
        End While
    End Sub

    ''' <summary>
    ''' Company counterpart of CheckDepartmentSelection: select all, disable the list and check the
    ''' select-all radio button.
    ''' </summary>
    Private Sub CheckCompanySelection()
        Dim i As Integer = 0

        While lst_Company.Items.Count > i
            lst_Company.SetSelected(i, True)
            i = i + 1
        End While

        lst_Company.Enabled = False
        rdo_SelectAllCompanies.Checked = True
    End Sub
    ''' <summary>
    ''' Clears every company and enables the list so companies can be picked one by one.
    ''' </summary>
    Private Sub UnCheckCompanySelection()
        Dim i As Integer = 0

        While lst_Company.Items.Count > i
            lst_Company.SetSelected(i, False)
            i = i + 1
        End While

        lst_Company.Enabled = True

        rdo_DeselectAllCompanies.Checked = True
    End Sub
    ''' <summary>
    ''' The select and deselect links for each list delegate to the shared helpers, so links and
    ''' radio buttons leave the list in the same state.
    ''' </summary>
    Private Sub lnk_DESelectAllStatus_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_DESelectAllStatus.LinkClicked
        UnCheckStatusSelection()
    End Sub

    Private Sub lnk_SelectAllCompanies_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_SelectAllCompanies.LinkClicked
        CheckCompanySelection()
    End Sub

    Private Sub lnk_DeSelectAllShifts_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_DeSelectAllShifts.LinkClicked
        UnCheckShiftSelection()
    End Sub

    Private Sub lnk_SelectAllShifts_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_SelectAllShifts.LinkClicked
        CheckShiftSelection()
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



    Private Sub lnk_SelectAllStatus_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_SelectAllStatus.LinkClicked
        CheckStatusSelection()
    End Sub
    ''' <summary>
    ''' Runs last in Load, after every list is bound. No shift is selected, and every company and
    ''' department is selected with their lists and radio buttons disabled until the matching
    ''' checkbox is ticked.
    ''' </summary>
    Private Sub LoadDefaults()
        UnCheckShiftSelection()
        CheckCompanySelection()
        CheckDepartmentSelection()
        rdo_SelectAllCompanies.Enabled = False
        rdo_DeselectAllCompanies.Enabled = False
        rdo_SelectAllDepartments.Enabled = False
        rdo_DeselectAllDepartments.Enabled = False
        Lst_Status.SelectedItem = SelectStatus
        drp_Grouptype.Text = "Department Wise"
        btn_GenerateReport.Enabled = True

        ' The employee-wise report keeps its report type fixed and hides the contact-number
        ' option.
        If Me.ReportName = "Employee Wise Attendance Report" Then
            drp_ReportType.Enabled = False
            chk_showContactNO.Visible = False
        End If

        ' The group-type drop-down and its label are hidden for the IN/OUT punch report type.
        If drp_ReportType.SelectedItem = "IN/OUT Punch Report" Then
            drp_Grouptype.Visible = False
            Label2.Visible = False
        End If

    End Sub

    Private Sub drp_ReportType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_ReportType.SelectedIndexChanged
        If drp_ReportType.Text = "Detailed Report" Or drp_ReportType.Text = "CSV Export" Or drp_ReportType.Text = "In Out Duration Report" Or drp_ReportType.Text = "Detailed Summary Report" Then
            chk_showContactNO.Visible = False
        Else
            chk_showContactNO.Visible = False
        End If

        ' Grouping applies only to the detailed and basic report types, so the group-type
        ' drop-down and its label are shown just for those.
        If drp_ReportType.Text = "Detailed Report" Or drp_ReportType.Text = "Basic Report" Then
            drp_Grouptype.Visible = True
            Label2.Visible = True
        Else
            drp_Grouptype.Visible = False
            Label2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Click handlers act only when the clicked button is checked, then apply the same helper as
    ''' the matching link.
    ''' </summary>
    Private Sub rdo_SelectAllCompanies_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_SelectAllCompanies.Click
        If rdo_SelectAllCompanies.Checked = True Then
            CheckCompanySelection()
        End If
    End Sub

    Private Sub rdo_DeselectAllCompanies_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_DeselectAllCompanies.Click
        If rdo_DeselectAllCompanies.Checked = True Then
            UnCheckCompanySelection()
        End If
    End Sub
    ''' <summary>
    ''' Department counterparts of the company radio-button handlers above.
    ''' </summary>
    Private Sub rdo_SelectAllDepartments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_SelectAllDepartments.Click
        If rdo_SelectAllDepartments.Checked = True Then
            CheckDepartmentSelection()
        End If
    End Sub

    Private Sub rdo_DeselectAllDepartments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_DeselectAllDepartments.Click
        If rdo_DeselectAllDepartments.Checked = True Then
            UnCheckDepartmentSelection()
        End If
    End Sub
End Class
