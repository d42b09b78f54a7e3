' Collects report options for a daily attendance report, recalculates attendance for the chosen
' employees and opens frmReportViewer with the results. On load the company, department, category,
' employee type, shift, designation and location lists are filled from eTimeTrackLiteLibrary
' before the checkbox and default selections are applied, because the selection helpers need items
' to select. On Generate, GetFilterExpressionForEmployeeArrayList turns employee, department and
' company choices into one filter text that loads the employee list. Its trailing clause is then
' trimmed and the result drives calculateAttendance, and GetFilterExpressionForAttendenceLogs
' prepends shift and status conditions before the text goes to the viewer. The Check and UnCheck
' helpers select or clear every item of a list, and the group checkboxes, radio buttons and links
' share them.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
''' <summary>
''' The caller sets ReportName, ReportFlag and SelectStatus before showing the form, since the Load
''' handler and LoadDefaults read them.
''' </summary>
Public Class frmReportFilterdaily
    ''' <summary>
    ''' Shown in the header label and passed to the viewer; LoadDefaults compares it with "Employee
    ''' Wise Attendance Report".
    ''' </summary>
    Public ReportName As String
    ''' <summary>
    ''' When True, LoadValueAccordingToReportFlag ticks the status filter on load.
    ''' </summary>
    Public ReportFlag As Boolean = False
    ''' <summary>
    ''' Status text that LoadDefaults makes the selected item of Lst_Status.
    ''' </summary>
    Public SelectStatus As String
    ''' <summary>
    ''' Reset at the start of every Generate click and set only when the status filter includes
    ''' "Short Worked"; handed to the viewer.
    ''' </summary>
    Dim IsShortWorkedReport As Boolean = False
    ''' <summary>
    ''' Shared error holder whose Message is non-empty after a failed library call. LoadCategory,
    ''' LoadLocation, LoadEmployeeType, LoadDesignation and each Generate click replace it before
    ''' use; LoadCompany, LoadDepartment, LoadShift and calculateAttendance use whatever instance is
    ''' current.
    ''' </summary>
    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    ''' <summary>
    ''' Progress step per employee, computed in calculateAttendance as 100 divided by the employee
    ''' count plus one.
    ''' </summary>
    Dim ProgressBarIncrementValue As Double
    ''' <summary>
    ''' Running progress kept as a Double so fractional steps accumulate, while the bar itself only
    ''' shows whole numbers.
    ''' </summary>
    Dim ProgressBarValue As Double = 0
    ''' <summary>
    ''' Every lookup list is filled first, because LoadValueAccordingToReportFlag,
    ''' LoadCheckBoxValues and LoadDefaults select items in those lists and would find nothing to
    ''' select otherwise.
    ''' </summary>
    Private Sub frmReportFilter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbl_ReportName.Text = ReportName
        LoadCompany()
        LoadDepartment()
        LoadCategory()
        LoadEmployeeType()
        LoadShift()
        LoadDesignation()
        LoadLocation()
        LoadValueAccordingToReportFlag(ReportFlag)
        LoadCheckBoxValues()
        LoadDefaults()
    End Sub
    ''' <summary>
    ''' Runs the whole report path: check the dates, build the employee filter, load the matching
    ''' employees, recalculate their attendance, add the shift and status conditions, then show the
    ''' viewer modally. Every exit path re-enables the Generate button.
    ''' </summary>
    Private Sub btn_GenerateReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_GenerateReport.Click
        ' Passed to the viewer as "Y" or "N" text rather than a Boolean.
        Dim ShowCompanyLogo As String = "N"
        If chk_ShowCompanyLogo.Checked = True Then
            ShowCompanyLogo = "Y"
        End If

        ' Disabled for the run so that Application.DoEvents in calculateAttendance cannot start a
        ' second Generate click while the first is still calculating.
        btn_GenerateReport.Enabled = False
        IsShortWorkedReport = False
        ProgressBar_Calculate.Value = 0
        lbl_message.Visible = True
        ProgressBar_Calculate.Visible = True
        ProgressBarIncrementValue = 0
        ProgressBarValue = 0

        Dim ToDate As String
        ' This yyyy-MM-dd text is replaced by GetFromToDate before it is used.
        Dim FromDate As String = Dtp_FromDate.Value.ToString("yyyy-MM-dd")
        ToDate = Dtp_Todate.Value.ToString("yyyy-MM-dd")
        Dim PresentFilterEpression As String = ""
        Dim BeginDateFilterExpression As String = ""
        Dim SelectedDepartmentids As String
        Dim SelectedCompanyIds As String
        Dim objFrmReportViewer As New frmReportViewer
        Dim strFilterExpression As String = ""
        Dim objListEmployee As New ArrayList
        Dim objListBeginDate As New ArrayList

        objError = New ErrorObj

        ' Compares calendar days only: the round trip through ToShortDateString drops the time of
        ' day, so equal days with different times still pass.
        If CDate(Dtp_FromDate.Value.ToShortDateString) > CDate(Dtp_Todate.Value.ToShortDateString) Then
            MessageBox.Show("From Date Must be less than To Date", _
                            "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            btn_GenerateReport.Enabled = True
            Exit Sub
        End If

        ' Converting the from and to date to #yyyy-MM-dd# format so as to avoid regional date time problems.
        GetFromToDate(FromDate, ToDate)
        FromDate = "#" & FromDate & "#"
        ToDate = "#" & ToDate & "#"


        ' A False result means a ticked department or company group has nothing selected; the user
        ' has already seen a message, so only the button is re-enabled.
        If GetFilterExpressionForEmployeeArrayList(PresentFilterEpression) Then
            Dim CompanyIdList As String = Main.objLoginUser.CompanyIdList
            Dim AccessInvisible As Boolean = Main.objLoginUser.AccessInvisible
            ' Loads the matching employees into objListEmployee with the full filter, including
            ' its final EmployeeId>0 clause, limited to the login user's companies and
            ' invisible-employee access.
            eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeeDetailsInArraylist(CompanyIdList, AccessInvisible, PresentFilterEpression, objListEmployee, objError, Nothing)
            If objError.Message = "" Then
                If objListEmployee.Count <= 0 Then
                    MessageBox.Show("No Record Found", _
                                    "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    btn_GenerateReport.Enabled = True
                    Exit Sub
                End If
            Else
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                btn_GenerateReport.Enabled = True
                Exit Sub
            End If

            ' Cuts everything from the last "and" onward, which removes the trailing EmployeeId>0
            ' clause so shift and status clauses can be prepended later. Example: " EmployeeCode
            ' Like '%E1%' and  CompanyId In(1,2) and EmployeeId>0" becomes " EmployeeCode Like
            ' '%E1%' and  CompanyId In(1,2) ". With no other clause the text is just "
            ' EmployeeId>0", which holds no "and", so it is replaced by a CompanyId condition.
            If PresentFilterEpression.Length > 0 And PresentFilterEpression.Contains("and") Then
                PresentFilterEpression = PresentFilterEpression.Substring(0, PresentFilterEpression.LastIndexOf("and"))
            Else
                PresentFilterEpression = " CompanyId>0"
            End If

            ' Attendance for the period is recalculated before the viewer reads it; a False result
            ' (a delete error or an employee that failed) stops the report.
            If Not calculateAttendance(FromDate, ToDate, PresentFilterEpression) Then
                lbl_message.Visible = False
                ProgressBar_Calculate.Visible = False
                btn_GenerateReport.Enabled = True
                Exit Sub
            End If

            ' A non-empty shift and status text ends in " and ", so placing it in front of the
            ' employee conditions yields one expression, for example " ShiftId In(2) and  (
            ' Present > 0 ) and  CompanyId>0".
            If GetFilterExpressionForAttendenceLogs(BeginDateFilterExpression) Then
                PresentFilterEpression = BeginDateFilterExpression + PresentFilterEpression
            Else
                btn_GenerateReport.Enabled = True
                Exit Sub
            End If
        Else
            btn_GenerateReport.Enabled = True
            Exit Sub
        End If

        lbl_message.Visible = False
        ProgressBar_Calculate.Visible = False

        objFrmReportViewer.ReportName = ReportName

        ' The title names the selected status; with several statuses selected,
        ' ListBox.SelectedItem returns the first one.
        If Chk_SelectStatus.Checked Then
            objFrmReportViewer.ReportName = "Daily Attendance " & Lst_Status.SelectedItem
        End If

        If chk_showContactNO.Checked Then
            objFrmReportViewer.ShowContactNo = True
        Else
            objFrmReportViewer.ShowContactNo = False
        End If
        objFrmReportViewer.ReportType = drp_ReportType.SelectedItem
        objFrmReportViewer.GroupType = drp_Grouptype.SelectedItem
        objFrmReportViewer.IsShortWorkedReport = IsShortWorkedReport
        ' objListEmployee holds employees matched by the full employee filter, while
        ' FilterExpression holds the trimmed employee conditions plus the shift and status
        ' conditions; the viewer receives both.
        objFrmReportViewer.objEmployeeList = objListEmployee
        ' The dates carry the # delimiters and the T00:00:00.000 and T23:59:59.000 times added by
        ' GetFromToDate, so the range covers whole days.
        objFrmReportViewer.FromDate = FromDate
        objFrmReportViewer.ToDate = ToDate
        objFrmReportViewer.FilterExpression = PresentFilterEpression
        objFrmReportViewer.ShowCompanyLogo = ShowCompanyLogo
        objFrmReportViewer.Owner = Me
        objFrmReportViewer.BringToFront()
        ' Open the reportviewer which will show the report
        objFrmReportViewer.ShowDialog()
        ' ShowDialog does not dispose the form when it closes, so it is disposed here once the
        ' user closes the viewer.
        objFrmReportViewer.Dispose()
        btn_GenerateReport.Enabled = True
    End Sub
    ''' <summary>
    ''' Calculates attendance one employee at a time for the ids matching FilterExpression, and
    ''' advances the progress bar as it goes. Returns True only when every employee was calculated.
    ''' </summary>
    Private Function calculateAttendance(ByVal FromDate As Date, ByVal Todate As Date, ByVal FilterExpression As String) As Boolean
        Dim EmployeeIdList As New ArrayList
        ' Employee ids are fetched again with the trimmed filter, limited to the login user's
        ' companies, and processed in the returned order.
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeeIdList(EmployeeIdList, Main.objLoginUser.CompanyIdList, FilterExpression, " asc")
        Dim i As Integer = 0
        ProgressBarValue = 0
        Me.ProgressBar_Calculate.Value = ProgressBarValue
        ' Adding one to the count leaves headroom so the loop never fills the bar. Example: 4
        ' employees give a step of 20, the bar reads 20, 40, 60, 80 and is set to 100 after the
        ' loop. With no employees the step is 100, the loop is skipped and the function returns
        ' True.
        ProgressBarIncrementValue = CType(100 / (EmployeeIdList.Count + 1), Double)
        Dim DetailList As DataSet = Nothing
        ' With recalculation ticked, stored attendance for the range and filter is deleted first,
        ' and a delete error returns False before any employee is processed.
        If chk_RecalculateAttendance.Checked Then
            eTimeTrackLiteLibrary.Manage.CalculateAttendenceManagement.DeleteAttendanceLogByFilter(Main.objLoginUser.CompanyIdList, FilterExpression, FromDate, Todate, objError)
            If objError.Message <> "" Then
                MessageBox.Show("Error: " & objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
        End If

        While i < EmployeeIdList.Count
            Dim strError As String = ""
            ' Recalculates one employee over the whole range, passing the same recalculation
            ' checkbox state; a non-empty returned string is the error text.
            strError = eTimeTrackLiteLibrary.Manage.CalculateAttendenceManagement.CalculateEmployeeAttendance(EmployeeIdList.Item(i), FromDate, Todate, DetailList, FilterExpression, chk_RecalculateAttendance.Checked, False)

            ' The first failing employee ends the loop, so later employees are not calculated and
            ' i stays below the count.
            If strError <> "" Then
                MessageBox.Show("Error: " & strError)
                Exit While
            End If

            ' The step is taken only while the rounded total stays at or below 100, which keeps
            ' the bar's Value inside 100.
            If Math.Round(ProgressBarValue + ProgressBarIncrementValue) <= 100 Then
                ProgressBarValue += ProgressBarIncrementValue
                ProgressBar_Calculate.Value = ProgressBarValue
            End If
            ' The loop runs on the UI thread, so this lets the form repaint the progress bar and
            ' handle pending messages between employees.
            Application.DoEvents()
            i = i + 1
        End While
        ProgressBar_Calculate.Value = 100
        ' True only when the loop reached the end; a break on error leaves i short of the count.
        Return i = EmployeeIdList.Count
    End Function
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Enables the employee detail filters only while Filter Employee is ticked;
    ''' GetFilterExpressionForEmployeeArrayList reads those controls only in that state.
    ''' </summary>
    Private Sub chk_FilterEmployee_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_FilterEmployee.CheckedChanged
        If chk_FilterEmployee.Checked Then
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
    ''' Binds department records with Id as value and Name as display text; the filter builder casts
    ''' each selected item to RecordList to read its Id. When the library returns no departments the
    ''' list stays empty, and a ticked department filter then stops Generate with the
    ''' select-a-department message.
    ''' </summary>
    Private Sub LoadDepartment()
        Dim objListDept As New ArrayList
        'calling component to get department names 
        eTimeTrackLiteLibrary.Manage.DepartmentManagement.GetDepartmentNamesList(objListDept, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If objListDept.Count > 0 Then
                ' Populate the list box with Department name
                lst_Department.DataSource = objListDept
                lst_Department.ValueMember = "Id"
                lst_Department.DisplayMember = "Name"

            End If
        End If
    End Sub
    ''' <summary>
    ''' Companies are limited to the login user's company list and invisible access; as with
    ''' departments, selected items are cast to RecordList when the company filter is built.
    ''' </summary>
    Private Sub LoadCompany()
        Dim objListComp As New ArrayList
        Dim emptyObj As New eTimeTrackLiteLibrary.Data.Common.RecordList

        'calling component to get company names 
        eTimeTrackLiteLibrary.Manage.CompanyManagement.GetCompanyNamesList(objListComp, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If objListComp.Count > 0 Then

                lst_Company.DataSource = objListComp
                lst_Company.ValueMember = "Id"
                lst_Company.DisplayMember = "Name"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Inserts an "All" record with Id 0 ahead of the library's categories, so it is the first
    ''' choice, and the filter builder treats SelectedValue "0" as no category condition.
    ''' </summary>
    Private Sub LoadCategory()
        objError = New ErrorObj
        Dim objlistCat As New ArrayList
        Dim emptyObj As New eTimeTrackLiteLibrary.Data.Common.RecordList
        emptyObj.Id = 0
        emptyObj.Name = "All"
        objlistCat.Add(emptyObj)
        eTimeTrackLiteLibrary.Manage.CategoryManagement.GetCategoryNamesList(objlistCat, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If objlistCat.Count > 0 Then
                ' Populate the combo box with Category name
                drp_Category.DataSource = objlistCat
                drp_Category.ValueMember = "Id"
                drp_Category.DisplayMember = "Name"

            End If
        End If
    End Sub
    ''' <summary>
    ''' Locations are plain strings with "All" first; with no ValueMember, SelectedValue is the
    ''' string itself, which the filter builder compares with "All".
    ''' </summary>
    Private Sub LoadLocation()
        objError = New ErrorObj
        Dim objlistLocation As New ArrayList
        objlistLocation.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetLocationFromEmployee(objlistLocation, objError)

        ' Populate the combo box with Location name
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_Location.DataSource = objlistLocation

        End If

    End Sub
    ''' <summary>
    ''' Same pattern as LoadLocation: "All" first, then employment types as strings; any other
    ''' choice adds an EmployementType condition from the combo's Text.
    ''' </summary>
    Private Sub LoadEmployeeType()
        objError = New ErrorObj
        Dim objlistEmpType As New ArrayList
        objlistEmpType.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeementTypeFromEmployee(objlistEmpType, objError)

        ' Populate the combo box with Employee Type name
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_EmployeeType.DataSource = objlistEmpType

        End If

    End Sub
    ''' <summary>
    ''' Shift records bind with Id as value; GetFilterExpressionForAttendenceLogs casts the selected
    ''' items to RecordList to read those ids.
    ''' </summary>
    Private Sub LoadShift()
        Dim objListShift As New ArrayList
        Dim emptyObj As New eTimeTrackLiteLibrary.Data.Common.RecordList
        Dim shifttype As String = "Shift"
        'calling component to get shift names 
        eTimeTrackLiteLibrary.Manage.ShiftManagement.GetShiftNamesListByShiftType("Shift", objListShift, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If objListShift.Count > 0 Then

                ' Populate the combo box with Shift name
                lst_Shift.DataSource = objListShift
                lst_Shift.ValueMember = "Id"
                lst_Shift.DisplayMember = "Name"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Designations are plain strings after an "All" entry; choosing anything else adds a
    ''' Designation condition from the combo's Text.
    ''' </summary>
    Private Sub LoadDesignation()
        objError = New ErrorObj
        Dim objListDesig As New ArrayList
        objListDesig.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetDesignationFromEmployee(objListDesig, objError)

        ' Populate the combo box with Designation name
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_Designation.DataSource = objListDesig

        End If

    End Sub
    ''' <summary>
    ''' Setting the checkbox raises Chk_SelectStatus_CheckedChanged only if the value differs from
    ''' its designer state; that handler then enables the status list and selects every status.
    ''' </summary>
    Private Sub LoadValueAccordingToReportFlag(ByVal Flag As Boolean)
        Dim predate As New Date
        Dim fromdate As New Date
        Dim Todate As New Date

        ' A start day this month lacks is taken as its last day; the text would not be a date.
        predate = Now.Year.ToString & " " & Now.Month.ToString & " " & Math.Min(CInt(Main.ObjMasterSettings.AttendanceYearStartDate), Date.DaysInMonth(Now.Year, Now.Month))
        fromdate = DateAdd(DateInterval.Month, 1, predate)
        Todate = DateAdd(DateInterval.Day, -1, fromdate)
        ' A status report (Present, Absent ...) filters on the status LoadDefaults preselects.
        Chk_SelectStatus.Checked = Flag
    End Sub
    ''' <summary>
    ''' Builds sortable date texts with two-digit month and day and a time part: From starts at
    ''' midnight and To ends at 23:59:59, so a one-day range still covers the whole day. Example:
    ''' month 3 and day 5 give year-03-05T00:00:00.000.
    ''' </summary>
    Private Sub GetFromToDate(ByRef FromDate As String, ByRef ToDate As String)
        'Get the Month of from Date
        Dim Month As String = Dtp_FromDate.Value.Month
        'Get the Day of from Date
        Dim Day As String = (Dtp_FromDate.Value.Day).ToString
        'IF Month Is LesserThan 10 Concatinate "0" With Month Sring
        If CInt(Month) < 10 Then
            Month = "0" + Month
        End If
        'IF Day Is LesserThan 10 Concatinate "0" With Day Sring
        If Dtp_FromDate.Value.Day < 10 Then
            Day = "0" + Day
        End If
        'Converting To Date in "yyyy-MM-dd" Format
        FromDate = Dtp_FromDate.Value.Year.ToString + "-" + Month + "-" + Day + "T00:00:00.000"

        'Get the Month of To Date
        Month = Dtp_Todate.Value.Month
        'Get the Day of ToDate
        Day = Dtp_Todate.Value.Day

        'IF Month Is LesserThan 10 Concatinate "0" With Month Sring
        If CInt(Month) < 10 Then
            Month = "0" + Month
        End If
        'IF Day Is LesserThan 10 Concatinate "0" With Day Sring
        If Dtp_Todate.Value.Day < 10 Then
            Day = "0" + Day
        End If
        'Converting To Date in "yyyy-MM-dd" Format
        ToDate = Dtp_Todate.Value.Year.ToString + "-" + Month + "-" + Day + "T23:59:59.000"

    End Sub
    ''' <summary>
    ''' Each chosen condition is appended with a trailing " and ", and on success the text ends with
    ''' " EmployeeId&gt;0" to close the chain. Returns False with a message when the department or
    ''' company group is ticked with nothing selected. Single quotes in typed or selected text are
    ''' doubled so they stay inside the quoted literal.
    ''' </summary>
    Private Function GetFilterExpressionForEmployeeArrayList(ByRef FilterExpression As String) As Boolean
        Dim j As Integer
        Dim k As Integer
        ' Starts empty whatever the caller passed, since the argument is ByRef.
        FilterExpression = ""
        'Checking whether user wants to filter on value chosen from Filter Employee Group Box
        If chk_FilterEmployee.Checked Then

            'IF CHECK BOX IS CHECKED THEN THERE CAN BE TWO POSSIBILITY EITHER SELE CTION CHECK BOX OR COMBO BOX
            'FIRST CHECKING IN TEXTBOX THIS IS PERFORMED WHEN USER WANTS TO FILTER ON EXACT VALUE
            If chk_Exact.Checked Then
                'if exact value is required the equal sign is used
                If txt_EmployeeCode.Text <> "" Then
                    FilterExpression += " EmployeeCode='" + txt_EmployeeCode.Text.Replace("'", "''") + "' and "
                End If
                'if exact value is required the equal sign is used
                If txt_EmployeeName.Text <> "" Then
                    FilterExpression += " EmployeeName='" + txt_EmployeeName.Text.Replace("'", "''") + "' and "
                End If
            Else
                'if exact value is'nt  required the like  sign is used
                If txt_EmployeeCode.Text <> "" Then
                    ' Example: code E1 gives " EmployeeCode Like '%E1%' and ", which matches any
                    ' code containing E1.
                    FilterExpression += " EmployeeCode Like '%" + txt_EmployeeCode.Text.Replace("'", "''") + "%' and "
                End If
                'if exact value is'nt  required the like  sign is used
                If txt_EmployeeName.Text <> "" Then
                    FilterExpression += " EmployeeName Like '%" + txt_EmployeeName.Text.Replace("'", "''") + "%' and "
                End If

            End If

            'Now checking in Combo Box 
            'Designation
            If drp_Designation.SelectedValue <> "All" Then
                FilterExpression += " Designation='" & drp_Designation.Text.Replace("'", "''") & "' and "
            End If
            'Location
            If drp_Location.SelectedValue <> "All" Then
                FilterExpression += " Location='" & drp_Location.Text.Replace("'", "''") & "' and "
            End If

            'Employee Type
            If drp_EmployeeType.SelectedValue <> "All" Then
                FilterExpression += " EmployementType='" & drp_EmployeeType.Text.Replace("'", "''") & "' and "
            End If
            'Employee Categorry
            If drp_Category.SelectedValue <> "0" Then
                ' Category is matched by id; "0" is the Id of the "All" record from LoadCategory.
                FilterExpression += " CategoryId=" & drp_Category.SelectedValue & " and "
            End If
        End If
        'Selecting Depatment Ids against which report is to be generated
        If Chk_Department.Checked Then
            If lst_Department.SelectedItems.Count <> 0 Then
                Dim SelectedDepartmentIds As String = ""
                ' When every department is selected no condition is added, so selecting all and
                ' not filtering give the same result. Example: departments 3 and 7 of five
                ' selected give " DepartmentId In(3,7) and ".
                If lst_Department.SelectedItems.Count <> lst_Department.Items.Count Then
                    'Selecting Depatment Ids against which report is to be generated
                    While lst_Department.SelectedItems.Count > j
                        SelectedDepartmentIds += CStr(CType(lst_Department.SelectedItems.Item(j), eTimeTrackLiteLibrary.Data.Common.RecordList).Id) + ","
                        j = j + 1
                    End While
                    'Removing the last extra comma at the end of the Department Ids
                    SelectedDepartmentIds = SelectedDepartmentIds.Substring(0, SelectedDepartmentIds.Length - 1)
                    FilterExpression += " DepartmentId In(" + SelectedDepartmentIds + ") and "
                End If
            Else
                MessageBox.Show("Please select Atleast One Department.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        End If
        If Chk_Company.Checked Then
            If lst_Company.SelectedItems.Count <> 0 Then
                Dim SelectedCompanyIds As String = ""
                If lst_Company.SelectedItems.Count <> lst_Company.Items.Count Then
                    'Selecting Company Ids against which report is to be generated
                    While lst_Company.SelectedItems.Count > k
                        SelectedCompanyIds += CStr(CType(lst_Company.SelectedItems.Item(k), eTimeTrackLiteLibrary.Data.Common.RecordList).Id) + ","
                        k = k + 1
                    End While
                    'Removing the last extra comma at the end of the Company Ids
                    SelectedCompanyIds = SelectedCompanyIds.Substring(0, SelectedCompanyIds.Length - 1)
                    ' No trailing space here, but the following " EmployeeId>0" starts with one,
                    ' so the text reads " CompanyId In(1,2) and EmployeeId>0".
                    FilterExpression += " CompanyId In(" + SelectedCompanyIds + ") and"
                End If
            Else
                MessageBox.Show("Please select Atleast One Company.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        End If

        ' Closes the " and " chain; the Generate handler later trims this clause at the last
        ' "and".
        FilterExpression += " EmployeeId>0"
        Return True
    End Function
    ''' <summary>
    ''' A non-empty result ends in " and " so it can be placed in front of other conditions, and an
    ''' empty result leaves them unchanged. Returns False with a message when a ticked shift or
    ''' status group has nothing selected.
    ''' </summary>
    Private Function GetFilterExpressionForAttendenceLogs(ByRef FilterExpression As String) As Boolean
        Dim i As Integer
        FilterExpression = ""

        If Chk_Shift.Checked Then
            ' Unlike the company and department filters, the shift condition is added even when
            ' every shift is selected.
            If lst_Shift.SelectedItems.Count <> 0 Then
                Dim SelectedShiftIds As String = ""
                While lst_Shift.SelectedItems.Count > i
                    SelectedShiftIds += CStr(CType(lst_Shift.SelectedItems.Item(i), eTimeTrackLiteLibrary.Data.Common.RecordList).Id) + ","
                    i = i + 1
                End While
                'Removing the last extra comma at the end of the Shift ids
                SelectedShiftIds = SelectedShiftIds.Substring(0, SelectedShiftIds.Length - 1)
                FilterExpression += " ShiftId In(" + SelectedShiftIds + ") and "
            Else
                MessageBox.Show("Please select Atleast One Shift.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        End If
        'Checking whether user wants to filter on value chosen from Select Status
        If Chk_SelectStatus.Checked Then
            If Lst_Status.SelectedItems.Count <> 0 Then

                Dim j As Integer = 0
                ' Statuses are joined with "or" inside one bracket, so a row matches if it has any
                ' selected status. Example: Present and Late Coming give " ( Present > 0 or LateBy
                ' > 0  ) and ".
                FilterExpression += " ( "
                While j < Lst_Status.SelectedItems.Count

                    If j <> 0 Then
                        FilterExpression += " or "
                    End If
                    ' Items are matched by their text, so Lst_Status entries must equal these
                    ' strings exactly.
                    If Lst_Status.SelectedItems(j).ToString = "Present" Then
                        FilterExpression += "Present > 0"
                    ElseIf Lst_Status.SelectedItems(j).ToString = "Absent" Then
                        FilterExpression += "Absent > 0"
                    ElseIf Lst_Status.SelectedItems(j).ToString = "Late Coming" Then
                        FilterExpression += "LateBy > 0 "
                    ElseIf Lst_Status.SelectedItems(j).ToString = "Early Going" Then
                        FilterExpression += "EarlyBy > 0"
                    ElseIf Lst_Status.SelectedItems(j).ToString = "On Leave" Then
                        FilterExpression += "IsOnLeave=-1 "
                    ElseIf Lst_Status.SelectedItems(j).ToString = "On OutDoor Duty" Then
                        FilterExpression += "( IsOnSpecialOff=-1 and SpecialOffType='OD')  "
                    ElseIf Lst_Status.SelectedItems(j).ToString = "Short Worked" Then
                        ' A short-worked day has some recorded duration below the shift duration
                        ' and no leave; choosing it also sets IsShortWorkedReport for the viewer.
                        FilterExpression += "ShiftDuration > Duration  and Duration>0 and IsOnLeave=0 "
                        IsShortWorkedReport = True
                    ElseIf Lst_Status.SelectedItems(j).ToString = "Extra Worked" Then
                        ' Extra work counts either duration past the shift or any overtime.
                        FilterExpression += "(ShiftDuration < Duration or OverTime>0)"
                    ElseIf Lst_Status.SelectedItems(j).ToString = "Missed Out Punch" Then
                        FilterExpression += "MissedOutPunch=-1"
                    End If
                    j = j + 1
                End While
                FilterExpression += " ) and "
            Else
                MessageBox.Show("Please select Atleast One Status.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Ticking selects every status and enables the list and its links; unticking clears the
    ''' selection and disables them.
    ''' </summary>
    Private Sub Chk_SelectStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_SelectStatus.CheckedChanged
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
    ''' <summary>
    ''' Both branches call CheckCompanySelection, which selects every company and disables the list,
    ''' so the list starts fully selected; the deselect-all radio or link clears it and enables it
    ''' for manual choice. Only the radio buttons and links follow the checkbox.
    ''' </summary>
    Private Sub Chk_Company_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Company.CheckedChanged
        If Chk_Company.Checked Then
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
    ''' Departments behave like companies: both branches select all and disable the list.
    ''' </summary>
    Private Sub Chk_Department_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Department.CheckedChanged
        If Chk_Department.Checked Then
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
    ''' Ticking selects every shift and enables the list; unticking clears the selection and
    ''' disables it.
    ''' </summary>
    Private Sub Chk_Shift_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Shift.CheckedChanged
        If Chk_Shift.Checked Then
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
    ''' Applies the designer state of chk_FilterEmployee on load, since its CheckedChanged handler
    ''' runs only when the value changes; the two blocks must be kept in step.
    ''' </summary>
    Private Sub LoadCheckBoxValues()
        If chk_FilterEmployee.Checked Then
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
    ''' Selecting all and disabling the list means no DepartmentId clause is built; checking the
    ''' select-all radio keeps the radio pair in line with the list.
    ''' </summary>
    Private Sub CheckDepartmentSelection()
        Dim Index As Integer = 0
        While Index < lst_Department.Items.Count
            lst_Department.SetSelected(Index, True)
            Index = Index + 1
        End While
        lst_Department.Enabled = False
        rdo_SelectAllDepartments.Checked = True

    End Sub
    ''' <summary>
    ''' Clears the list and enables it for manual picking; with nothing picked and the department
    ''' filter ticked, Generate stops with a message.
    ''' </summary>
    Private Sub UnCheckDepartmentSelection()
        Dim Index As Integer = 0
        While Index < lst_Department.Items.Count
            lst_Department.SetSelected(Index, False)
            Index = Index + 1
        End While
        lst_Department.Enabled = True
        rdo_DeselectAllDepartments.Checked = True

    End Sub
    ''' <summary>
    ''' The status and shift helpers change selection only; enabling is left to the checkbox
    ''' handlers.
    ''' </summary>
    Private Sub CheckStatusSelection()
        Dim Index As Integer = 0
        While Index < Lst_Status.Items.Count
            Lst_Status.SetSelected(Index, True)
            Index = Index + 1
        End While

    End Sub
    Private Sub UnCheckStatusSelection()
        Dim Index As Integer = 0
        While Index < Lst_Status.Items.Count
            Lst_Status.SetSelected(Index, False)
            Index = Index + 1
        End While

    End Sub
    Private Sub CheckShiftSelection()
        Dim Index As Integer = 0
        While Index < lst_Shift.Items.Count
            lst_Shift.SetSelected(Index, True)
            Index = Index + 1
        End While

    End Sub
    Private Sub UnCheckShiftSelection()
        Dim Index As Integer = 0
        While Index < lst_Shift.Items.Count
            lst_Shift.SetSelected(Index, False)
            Index = Index + 1
        End While

    End Sub
    ''' <summary>
    ''' Counterpart of CheckDepartmentSelection for companies: all selected means no CompanyId
    ''' clause.
    ''' </summary>
    Private Sub CheckCompanySelection()
        Dim Index As Integer = 0
        While Index < lst_Company.Items.Count
            lst_Company.SetSelected(Index, True)
            Index = Index + 1
        End While
        lst_Company.Enabled = False

        rdo_SelectAllCompanies.Checked = True
    End Sub
    ''' <summary>
    ''' Clears the companies for manual choice; while the company filter is ticked, at least one
    ''' must be selected before Generate.
    ''' </summary>
    Private Sub UnCheckCompanySelection()
        Dim Index As Integer = 0
        While Index < lst_Company.Items.Count
            lst_Company.SetSelected(Index, False)
            Index = Index + 1
        End While
        lst_Company.Enabled = True
        rdo_DeselectAllCompanies.Checked = True
    End Sub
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
    ''' Runs last on load: shifts start cleared, companies and departments fully selected, and the
    ''' radio buttons stay disabled until their group checkbox is ticked.
    ''' </summary>
    Private Sub LoadDefaults()
        UnCheckShiftSelection()
        CheckCompanySelection()
        CheckDepartmentSelection()

        rdo_SelectAllCompanies.Enabled = False
        rdo_DeselectAllCompanies.Enabled = False
        rdo_SelectAllDepartments.Enabled = False
        rdo_DeselectAllDepartments.Enabled = False

        ' Preselects the caller's status; it takes effect only when the status filter is ticked.
        Lst_Status.SelectedItem = SelectStatus
        drp_Grouptype.Text = "Department Wise"

        btn_GenerateReport.Enabled = True

        ' The employee-wise report fixes the report type and hides the contact number option.
        If ReportName = "Employee Wise Attendance Report" Then
            drp_ReportType.Enabled = False
            chk_showContactNO.Visible = False
        End If

        ' Hides grouping for the IN/OUT Punch Report, matching
        ' drp_ReportType_SelectedIndexChanged, which shows it only for Detailed Report and Basic
        ' Report.
        If drp_ReportType.SelectedItem = "IN/OUT Punch Report" Then
            drp_Grouptype.Visible = False
            Label2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Each type change re-ticks the logo option; for CSV Export it is hidden but stays ticked, so
    ''' the viewer still receives "Y".
    ''' </summary>
    Private Sub drp_ReportType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_ReportType.SelectedIndexChanged
        chk_ShowCompanyLogo.Checked = True
        If drp_ReportType.SelectedItem = "CSV Export" Then
            chk_ShowCompanyLogo.Visible = False
        Else
            chk_ShowCompanyLogo.Visible = True
        End If

        ' The contact number option is offered only for report types outside this list.
        If drp_ReportType.Text = "Detailed Report" Or drp_ReportType.Text = "CSV Export" Or drp_ReportType.Text = "In Out Duration Report" Or drp_ReportType.Text = "Detailed Summary Report" Then
            chk_showContactNO.Visible = False
        Else
            chk_showContactNO.Visible = True
        End If

        If drp_ReportType.Text = "Detailed Report" Or drp_ReportType.Text = "Basic Report" Then
            drp_Grouptype.Visible = True
            Label2.Visible = True
        Else
            drp_Grouptype.Visible = False
            Label2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Click fires even when the radio is already checked, so the full selection is reapplied each
    ''' time.
    ''' </summary>
    Private Sub rdo_SelectAllCompanies_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_SelectAllCompanies.Click
        If rdo_SelectAllCompanies.Checked Then
            CheckCompanySelection()
        End If
    End Sub

    ''' <summary>
    ''' Clearing also enables the company list for manual choice.
    ''' </summary>
    Private Sub rdo_DeselectAllCompanies_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_DeselectAllCompanies.Click
        If rdo_DeselectAllCompanies.Checked Then
            UnCheckCompanySelection()
        End If
    End Sub

    Private Sub rdo_SelectAllDepartments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_SelectAllDepartments.Click
        If rdo_SelectAllDepartments.Checked Then
            CheckDepartmentSelection()
        End If
    End Sub

    Private Sub rdo_DeselectAllDepartments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_DeselectAllDepartments.Click
        If rdo_DeselectAllDepartments.Checked Then
            UnCheckDepartmentSelection()
        End If
    End Sub
End Class
