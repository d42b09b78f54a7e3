' A report filter form that gathers the date range and employee, department and company choices
' for the report named in ReportName, then opens frmReportViewer with them. Load hides or shows
' controls by exact report-name match, fills the pickers and selects all companies and
' departments. The generate click checks the inputs and builds a filter string through
' GetFilterExpression. It then fetches matching employees and, for attendance-based reports,
' recalculates attendance per employee while a progress bar advances. objError, arrCompany and the
' two progress fields are form-level state shared between these methods.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Manage

Public Class frmReportFilter3

#Region "Declarations"
    ''' <summary>
    ''' Set by the caller before the form is shown. Load, LoadDefaults and the generate click all
    ''' compare it by exact string equality, so a name spelled differently gets none of the
    ''' report-specific handling.
    ''' </summary>
    Public ReportName As String
    ''' <summary>
    ''' Shared error holder that the library calls fill. An empty Message means success. Several
    ''' methods replace it with a new instance first so that an earlier message is not taken as a
    ''' new failure.
    ''' </summary>
    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    ''' <summary>
    ''' Percent added per processed employee, set in calculateAttendance to 100 / (employee count +
    ''' 1).
    ''' </summary>
    Dim ProgressBarIncrementValue As Double
    ''' <summary>
    ''' Kept as a Double so fractional increments add up across employees; only the rounded integer
    ''' is written to the progress bar.
    ''' </summary>
    Dim ProgressBarValue As Double = 0
    ''' <summary>
    ''' Company Ids collected by GetFilterExpression on each run and handed to the viewer as
    ''' arrCompanyId.
    ''' </summary>
    Dim arrCompany As New ArrayList
#End Region

#Region "Form Related Events"

    Private Sub frmMonthyReportFilter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbl_ReportName.Text = Me.ReportName
        If (Me.ReportName = "Attendance Summary Report") Then
            chk_ShowCompanyLogo.Visible = False
        ElseIf (Me.ReportName = "Department Employement Type Matrix") Then
            chk_ShowCompanyLogo.Visible = False
        ElseIf (Me.ReportName = "Company Employement Type Matrix") Then
            chk_ShowCompanyLogo.Visible = False
        ElseIf (Me.ReportName = "Employee Graph") Then
            chk_ShowCompanyLogo.Visible = False
        ElseIf (Me.ReportName = "Department Graph") Then
            chk_ShowCompanyLogo.Visible = False
        ElseIf (Me.ReportName = "Company Graph") Then
            chk_ShowCompanyLogo.Visible = False
        ElseIf (Me.ReportName = "Manual Entries Report") Then
            chk_ShowCompanyLogo.Visible = False
        ElseIf (Me.ReportName = "Daily Exception Report") Then
            chk_ShowCompanyLogo.Visible = False
        ElseIf (Me.ReportName = "Daily Sheet Designation") Then
            chk_ShowCompanyLogo.Visible = False
        End If
        ' The lists must be filled here before LoadDefaults selects all their items, because the
        ' selection loops only walk the items that already exist.
        LoadCompany()
        LoadDepartment()
        LoadCategory()
        LoadEmployeeType()
        LoadDesignation()
        LoadLocation()
        ' Puts the employee-filter controls into the enabled or disabled state that matches the
        ' initial checkbox value.
        LoadCheckBoxValues()
        LoadDefaults()
    End Sub

    Private Sub btn_GenerateReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_GenerateReport.Click
        ' Passed to the viewer as a "Y"/"N" flag rather than a Boolean.
        Dim ShowCompanyLogo As String = "N"
        If chk_ShowCompanyLogo.Checked = True Then ShowCompanyLogo = "Y"
        ' The button stays disabled until the viewer closes or an early exit re-enables it. This
        ' keeps a second click from starting another run during the DoEvents calls in
        ' calculateAttendance.
        Me.btn_GenerateReport.Enabled = False
        Me.ProgressBar_Calculate.Value = 0
        Me.lbl_message.Visible = True
        Me.ProgressBar_Calculate.Visible = True
        ProgressBarIncrementValue = 0
        Me.ProgressBarValue = 0

        ' Formatting to yyyy-MM-dd and parsing back drops the time of day, so only calendar days
        ' are compared. A from value of 10:00 and a to value of 09:00 on the same day count as
        ' equal and pass.
        If CDate(Dtp_FromDate.Value.ToString("yyyy-MM-dd")) > CDate(Dtp_Todate.Value.ToString("yyyy-MM-dd")) Then
            MessageBox.Show("From Date Must be less than To Date", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.btn_GenerateReport.Enabled = True
            Exit Sub
        End If
        ' The mask is "00:00", so removing the colon and trimming leaves an empty string when no
        ' digits were typed. A time that is no time of day (25:00) is refused too.
        If Me.ReportName = "Random Check Report" AndAlso (Trim(msktxt_BeginTime.Text.Replace(":", "")) = "" OrElse Not IsDate(msktxt_BeginTime.Text)) Then
            MessageBox.Show("Please Enter Time.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.lbl_message.Visible = False
            Me.ProgressBar_Calculate.Visible = False
            Me.btn_GenerateReport.Enabled = True
            Exit Sub
        End If
        If Me.ReportName = "Employee Details Report" Then
            Me.lbl_message.Text = "Retrieving Employee Details"
        End If
        If Me.ReportName = "Daily Log Report" Or Me.ReportName = "Last Day Status Report" Then
            Me.lbl_message.Text = "Retrieving Employee Log Details"
        End If

        ' Dates travel as yyyy-MM-dd strings and are parsed again with CDate wherever a comparison
        ' or calculation needs them.
        Dim FromDate As String = Me.Dtp_FromDate.Value.ToString("yyyy-MM-dd")
        Dim ToDate As String = Me.Dtp_Todate.Value.ToString("yyyy-MM-dd")
        Dim ReportType As String = Me.drp_ReportType.Text
        Dim FilterExpression As String = ""
        ' Every clause added to FilterExpression ends with " and " so the next clause can follow
        ' directly; GetFilterExpression closes the chain with "EmployeeId>0". For this report the
        ' selected status also becomes the ReportType sent to the viewer.
        If Me.ReportName = "Employee Details Report" Then
            ReportType = drp_status.Text
            FilterExpression += "EmployeesStatus='" + Me.drp_status.Text + "' and "
        End If
        ' For these entry reports the approval choice replaces the report-type dropdown text as
        ' ReportType.
        If Me.ReportName = "Leave Entries Report" Or Me.ReportName = "OutDoor Entries Report" Or Me.ReportName = "Manual Entries Report" Then
            ReportType = drp_approvedFilter.Text
        End If
        If Me.ReportName = "Continous Abnormally Report" Then


            ' Moves the start back by (days - 1) so that the calculated range also covers the run
            ' of consecutive days before the chosen start. With 3 days and a start of day D, the
            ' range starts at D-2, covering D-2, D-1 and D. The Date result is converted back to a
            ' string by the assignment.
            FromDate = DateAdd(DateInterval.Day, -(CInt(Me.cmb_days.SelectedItem) - 1), CDate(FromDate))
        End If
        Dim CheckTime As String = Me.msktxt_BeginTime.Text
        Dim frmReportViewer As New frmReportViewer
        Dim objEmployee As New ArrayList
        ' A fresh instance keeps a message left over from the load-time pickers from stopping this
        ' run.
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim resultTable As DataTable
        Dim dtEmployee As DataTable

        ' GetFilterExpression returns False only when the department or company filter is on with
        ' nothing selected, and it has already shown the message in that case.
        If GetFilterExpression(FilterExpression) = True Then

            'Array List to hold the employeId's
            dtEmployee = New DataTable
            ' Fills objEmployee with the matching employees and dtEmployee with their details. The
            ' lookup is limited to the logged-in user's company list and invisible-access flag.
            EmployeeManagement.GetEmployeeDetailsInArraylist(Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, FilterExpression, objEmployee, objError, dtEmployee)
            If objError.Message = "" Then
                If objEmployee.Count <= 0 Then
                    MessageBox.Show("No Record Found", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.btn_GenerateReport.Enabled = True
                    Exit Sub
                End If
            Else
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.lbl_message.Visible = False
                Me.ProgressBar_Calculate.Visible = False
                Me.btn_GenerateReport.Enabled = True
                Exit Sub
            End If
            'Call calculate attendence
            If Me.ReportName = "Random Check Report" Or Me.ReportName = "Continous Abnormally Report" Or Me.ReportName = "Daily Log Report" Or Me.ReportName = "Attendance Summary Report" Or Me.ReportName = "Last Day Status Report" Or Me.ReportName = "Daily Exception Report" Or Me.ReportName = "Daily Sheet Designation" Then
                ' The end date is capped at today, so no future days are calculated. The capped
                ' value is also the one passed to the viewer.
                If CDate(ToDate) > CDate(Now.ToString("yyyy-MM-dd")) Then
                    ToDate = Now.ToString("yyyy-MM-dd")
                End If
                ' Only the delete step inside calculateAttendance sets objError. A failure on a
                ' single employee is shown there and does not stop the report.
                calculateAttendance(CDate(FromDate), CDate(ToDate), FilterExpression)
                ' A failed delete of the old logs opens no report.
                If objError.Message <> "" Then
                    Me.lbl_message.Visible = False
                    Me.ProgressBar_Calculate.Visible = False
                    Me.btn_GenerateReport.Enabled = True
                    Exit Sub
                End If
            End If

            Me.lbl_message.Visible = False
            Me.ProgressBar_Calculate.Visible = False
            ' The added conditions skip weekly offs, holidays, leave and special offs, then
            ' require the chosen kind of abnormality. FilterExpression already ends with
            ' "EmployeeId>0" at this point, so the first branch applies. Example result: "...
            ' EmployeeId>0 and WeeklyOff=0 and Holiday=0 and IsOnLeave=0 and IsonSpecialOff=0 and
            ' Absent > 0".
            If Me.ReportName = "Continous Abnormally Report" Then
                ReportType = Me.drp_ReportType1.Text
                If FilterExpression <> "" Then
                    FilterExpression += " and WeeklyOff=0 and Holiday=0 and IsOnLeave=0 and IsonSpecialOff=0 and "
                Else
                    FilterExpression += "  WeeklyOff=0 and Holiday=0 and IsOnLeave=0 and IsonSpecialOff=0 and "
                End If

                If ReportType = "Absent" Then
                    FilterExpression += "Absent > 0"

                ElseIf ReportType = "Late Coming" Then
                    FilterExpression += "LateBy > 0 "
                ElseIf ReportType = "Early Going" Then
                    FilterExpression += "EarlyBy >0 "
                End If
            End If
            resultTable = New DataTable
            'get the Designation EmployeeData
            If Me.ReportName = "Daily Sheet Designation" Then
                ReportType = "Daily Sheet Designation"
                'Get Employess DesignationWise
                objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
                EmployeeManagement.GetEmployeesDesignationGroupwise(Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, FilterExpression, resultTable, objError)
                If objError.Message <> "" Then
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.btn_GenerateReport.Enabled = True
                    Exit Sub
                End If
                frmReportViewer.dtEmpCountWithDesignation = resultTable
                frmReportViewer.dtEmployeesList = dtEmployee
            End If
            ' The viewer gets every setting through properties before ShowDialog. ShowDialog
            ' blocks until the viewer closes, and only then is the generate button re-enabled
            ' below.
            frmReportViewer.ReportName = Me.ReportName
            frmReportViewer.CheckTime = CheckTime
            frmReportViewer.ReportType = ReportType
            frmReportViewer.objEmployeeList = objEmployee
            frmReportViewer.FromDate = FromDate
            frmReportViewer.ToDate = ToDate
            ' CInt of an empty selection gives 0. Only the continuous-abnormality report sets a
            ' default day count in LoadDefaults.
            frmReportViewer.ContiousAbnormallydays = CInt(Me.cmb_days.SelectedItem)
            frmReportViewer.FilterExpression = FilterExpression
            frmReportViewer.ShowCompanyLogo = ShowCompanyLogo


            frmReportViewer.arrCompanyId = arrCompany
            frmReportViewer.Owner = Me
            frmReportViewer.BringToFront()
            frmReportViewer.ShowDialog()
        Else
            Me.btn_GenerateReport.Enabled = True
            Exit Sub
        End If
        Me.btn_GenerateReport.Enabled = True
    End Sub
    ''' <summary>
    ''' Recalculates attendance for every employee Id that matches the filter, in ascending order,
    ''' between the two dates. When the recalculate box is checked, it first deletes the existing
    ''' logs for the filter and range. The progress bar advances once per employee that succeeds.
    ''' </summary>
    Private Sub calculateAttendance(ByVal FromDate As DateTime, ByVal Todate As DateTime, ByVal FilterExpression As String)
        Dim arrlist As New ArrayList
        EmployeeManagement.GetEmployeeIdList(arrlist, Main.objLoginUser.CompanyIdList, FilterExpression, " asc")
        Dim cnt As Integer = 0
        ProgressBarValue = 0
        Me.ProgressBar_Calculate.Value = CInt(ProgressBarValue)
        ' Dividing by count + 1 avoids division by zero when no employee matches. With 4 employees
        ' each step is 20, so the loop reaches 80 and the final line sets 100. With 0 employees
        ' the loop never runs and the bar jumps straight to 100.
        ProgressBarIncrementValue = (100 / (arrlist.Count + 1))
        Dim ds As DataSet = Nothing
        If chk_RecaluculateAttendance.Checked = True Then
            ' When recalculation is requested, existing attendance logs for the filter and range
            ' are deleted before the loop. If the delete fails, nothing is calculated and the
            ' caller opens no report.
            CalculateAttendenceManagement.DeleteAttendanceLogByFilter(Main.objLoginUser.CompanyIdList, FilterExpression, FromDate, Todate, objError)
            If objError.Message <> "" Then
                MessageBox.Show("Error: " & objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If
        ' The Random Check report always passes True for the last two arguments. Other reports
        ' pass the recalculate checkbox state and False.
        Do Until cnt >= arrlist.Count
            Dim error_message As String = ""
            If Me.ReportName = "Random Check Report" Then
                error_message = CalculateAttendenceManagement.CalculateEmployeeAttendance(CInt(arrlist(cnt)), FromDate, Todate, ds, FilterExpression, True, True)
            Else
                error_message = CalculateAttendenceManagement.CalculateEmployeeAttendance(CInt(arrlist(cnt)), FromDate, Todate, ds, FilterExpression, chk_RecaluculateAttendance.Checked, False)
            End If
            ' A failed employee shows its message and the loop moves on without advancing the
            ' progress bar for that employee.
            If error_message <> "" Then
                MessageBox.Show("Error: " & error_message)
            Else
                ' The guard keeps the rounded running value at or below 100. Example with 2
                ' employees: the step is 33.33, and after both the value is 66.67, written as 67.
                If (Math.Round(Me.ProgressBarValue + Me.ProgressBarIncrementValue) <= 100) Then
                    Me.ProgressBarValue += Me.ProgressBarIncrementValue
                    Me.ProgressBar_Calculate.Value = CInt(Me.ProgressBarValue)
                End If
                ' Lets the form repaint the progress bar and handle messages during a long loop;
                ' the disabled generate button keeps this handler from being re-entered.
                System.Windows.Forms.Application.DoEvents()
            End If
            cnt += 1
        Loop
        Me.ProgressBar_Calculate.Value = 100
    End Sub
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enables or disables the employee code, name, exactness, category, designation, type and
    ''' location controls to match the checkbox. GetFilterExpression reads those controls only while
    ''' the box is checked.
    ''' </summary>
    Private Sub chk_FilterEmployee_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_FilterEmployee.CheckedChanged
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
            Me.lbl_location.Enabled = True
            Me.drp_Location.Enabled = True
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
            Me.lbl_location.Enabled = False
            Me.drp_Location.Enabled = False
        End If
    End Sub

#End Region

#Region "GuiUtilityFunctions"

    ''' <summary>
    ''' Binds the department records with Id as the value and Name as the text. With an empty result
    ''' no DataSource is set, so the list stays empty.
    ''' </summary>
    Private Sub LoadDepartment()
        Dim arr As New ArrayList
        DepartmentManagement.GetDepartmentNamesList(arr, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If arr.Count > 0 Then
                Me.lst_Department.DataSource = arr
                Me.lst_Department.ValueMember = "Id"
                Me.lst_Department.DisplayMember = "Name"
            End If
        End If
    End Sub

    ''' <summary>
    ''' The company list is limited to the user's company Id list and invisible-access flag. The
    ''' same records later feed arrCompany and the CompanyId clause.
    ''' </summary>
    Private Sub LoadCompany()
        Dim arr As New ArrayList
        Dim rec As New eTimeTrackLiteLibrary.Data.Common.RecordList
        CompanyManagement.GetCompanyNamesList(arr, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If arr.Count > 0 Then
                Me.lst_Company.DataSource = arr
                Me.lst_Company.ValueMember = "Id"
                Me.lst_Company.DisplayMember = "Name"
            End If
        End If
    End Sub

    ''' <summary>
    ''' An "All" record with Id 0 is added first, and the library call adds its categories after it.
    ''' GetFilterExpression treats a selected value of "0" as no category filter.
    ''' </summary>
    Private Sub LoadCategory()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim arr As New ArrayList
        Dim rec As New eTimeTrackLiteLibrary.Data.Common.RecordList
        rec.Id = 0
        rec.Name = "All"
        arr.Add(rec)
        CategoryManagement.GetCategoryNamesList(arr, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If arr.Count > 0 Then
                Me.drp_Category.DataSource = arr
                Me.drp_Category.ValueMember = "Id"
                Me.drp_Category.DisplayMember = "Name"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Plain strings with no ValueMember, so SelectedValue is the string itself and
    ''' GetFilterExpression can compare it with "All".
    ''' </summary>
    Private Sub LoadEmployeeType()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim arr As New ArrayList
        arr.Add("All")
        EmployeeManagement.GetEmployeementTypeFromEmployee(arr, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Me.drp_EmployeeType.DataSource = arr
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the employee types: the list holds "All" followed by the designations taken
    ''' from employee records.
    ''' </summary>
    Private Sub LoadDesignation()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim arr As New ArrayList
        arr.Add("All")
        EmployeeManagement.GetDesignationFromEmployee(arr, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Me.drp_Designation.DataSource = arr
        End If
    End Sub

    ''' <summary>
    ''' Same pattern again, for the locations taken from employee records.
    ''' </summary>
    Private Sub LoadLocation()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim arr As New ArrayList
        arr.Add("All")
        EmployeeManagement.GetLocationFromEmployee(arr, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Me.drp_Location.DataSource = arr
        End If
    End Sub

#End Region

#Region "Common functions"
    ''' <summary>
    ''' Appends clauses to the ByRef FilterExpression for the employee fields, departments and
    ''' companies, and always ends it with "EmployeeId&gt;0" so the chain of " and " clauses is
    ''' complete. Returns False, without finishing the expression, when department or company
    ''' filtering is on and nothing is selected.
    ''' </summary>
    Private Function GetFilterExpression(ByRef FilterExpression As String) As Boolean

        Dim i As Integer
        ' Recreated on every call so Ids from an earlier run never carry over.
        arrCompany = New ArrayList

        ' Exact mode matches with equality and the other mode wraps the text in % for Like; typing
        ' "ab" gives EmployeeCode Like '%ab%'. Single quotes are doubled so a name with an
        ' apostrophe stays inside the quoted literal.
        If chk_FilterEmployee.Checked = True Then
            If chk_Exact.Checked Then
                If Me.txt_EmployeeCode.Text <> "" Then
                    FilterExpression += " EmployeeCode='" + Me.txt_EmployeeCode.Text.Replace("'", "''") + "' and "
                End If
                If Me.txt_EmployeeName.Text <> "" Then
                    FilterExpression += " EmployeeName='" + Me.txt_EmployeeName.Text.Replace("'", "''") + "' and "
                End If
            Else
                If Me.txt_EmployeeCode.Text <> "" Then
                    FilterExpression += " EmployeeCode Like '%" + Me.txt_EmployeeCode.Text.Replace("'", "''") + "%' and "
                End If
                If Me.txt_EmployeeName.Text <> "" Then
                    FilterExpression += " EmployeeName Like '%" + Me.txt_EmployeeName.Text.Replace("'", "''") + "%' and "
                End If
            End If
            ' SelectedValue detects the "All" entry, while Text supplies the value written into
            ' the clause.
            If Me.drp_Designation.SelectedValue <> "All" Then
                FilterExpression += " Designation='" + Me.drp_Designation.Text.Replace("'", "''") + "' and "
            End If
            If Me.drp_Location.SelectedValue <> "All" Then
                FilterExpression += " Location='" + Me.drp_Location.Text.Replace("'", "''") + "' and "
            End If

            If Me.drp_EmployeeType.SelectedValue <> "All" Then
                FilterExpression += " EmployementType='" + Me.drp_EmployeeType.Text.Replace("'", "''") + "' and "
            End If

            ' The category Id is a number, so it is added without quotes.
            If Me.drp_Category.SelectedValue <> "0" Then
                FilterExpression = FilterExpression + " CategoryId=" & Me.drp_Category.SelectedValue & " and "
            End If
        End If
        ' When every department is selected, no clause is added, because selecting all means the
        ' same as not filtering. Otherwise the selected Ids are joined with commas and the
        ' trailing comma is cut. Selecting Ids 2 and 5 out of four gives " DepartmentId In(2,5)
        ' and ".
        If Me.Chk_Department.Checked = True Then
            If Me.lst_Department.SelectedItems.Count <> 0 Then
                Dim idlist As String = ""
                If Me.lst_Department.SelectedItems.Count <> Me.lst_Department.Items.Count Then
                    Do Until Me.lst_Department.SelectedItems.Count <= i
                        idlist += CType(Me.lst_Department.SelectedItems(i), eTimeTrackLiteLibrary.Data.Common.RecordList).Id & ","
                        i += 1
                    Loop
                    idlist = idlist.Substring(0, idlist.Length - 1)
                    FilterExpression += " DepartmentId In(" & idlist & ") and "
                End If
            Else
                MessageBox.Show("Please select Atleast One Department.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        End If
        Dim k As Integer
        ' Works like the department block but also records each selected Id in arrCompany. When
        ' every company is selected, no CompanyId clause is added and arrCompany stays empty.
        If Me.Chk_Company.Checked = True Then
            If Me.lst_Company.SelectedItems.Count <> 0 Then
                Dim idlist As String = ""

                If Me.lst_Company.SelectedItems.Count <> Me.lst_Company.Items.Count Then
                    Do Until Me.lst_Company.SelectedItems.Count <= k
                        idlist += CType(Me.lst_Company.SelectedItems(k), eTimeTrackLiteLibrary.Data.Common.RecordList).Id & ","
                        arrCompany.Add(CType(Me.lst_Company.SelectedItems(k), eTimeTrackLiteLibrary.Data.Common.RecordList).Id)
                        k += 1
                    Loop
                    idlist = idlist.Substring(0, idlist.Length - 1)
                    FilterExpression += " CompanyId In(" & idlist & ") and "
                End If
            Else
                MessageBox.Show("Please select Atleast One Company.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        Else
            ' With company filtering off, every listed company goes into arrCompany, and the
            ' filter is limited to the user's own company Id list.
            For i = 0 To lst_Company.Items.Count - 1
                arrCompany.Add(CType(Me.lst_Company.Items(i), eTimeTrackLiteLibrary.Data.Common.RecordList).Id)
            Next
            FilterExpression += " CompanyId In(" & Main.objLoginUser.CompanyIdList & ") and "
        End If
        ' "EmployeeId>0" is the last clause and absorbs the " and " left by the clause before it.
        If Me.ReportName = "Leave Entries Report" Or Me.ReportName = "OutDoor Entries Report" Then
            FilterExpression += "EmployeeId>0"
        Else
            FilterExpression += "EmployeeId>0"
        End If
        Return True
    End Function
    ''' <summary>
    ''' Both states run CheckCompanySelection, which selects every company and disables the list
    ''' again after the line above enabled it. After checking the box, the user must pick deselect
    ''' to choose single companies.
    ''' </summary>
    Private Sub Chk_Company_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Company.CheckedChanged
        If Me.Chk_Company.Checked = True Then
            Me.lst_Company.Enabled = True
            CheckCompanySelection()
            rdo_SelectAllCompanies.Enabled = True
            rdo_DeselectAllCompanies.Enabled = True
            Me.lnk_SelectAllCompanies.Enabled = True
            Me.lnk_DeselectAllCompanies.Enabled = True
        Else
            Me.lst_Company.Enabled = False
            CheckCompanySelection()
            rdo_SelectAllCompanies.Enabled = False
            rdo_DeselectAllCompanies.Enabled = False
            Me.lnk_SelectAllCompanies.Enabled = False
            Me.lnk_DeselectAllCompanies.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same behaviour as the company checkbox, applied to the department list and its select and
    ''' deselect controls.
    ''' </summary>
    Private Sub Chk_Department_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Department.CheckedChanged
        If Me.Chk_Department.Checked = True Then
            Me.lst_Department.Enabled = True
            CheckDepartmentSelection()
            rdo_SelectAllDepartments.Enabled = True
            rdo_DeselectAllDepartments.Enabled = True
            Me.lnk_SelectAllDepartments.Enabled = True
            Me.lnk_DeSelectAllDepartments.Enabled = True
        Else
            Me.lst_Department.Enabled = False
            CheckDepartmentSelection()
            rdo_SelectAllDepartments.Enabled = False
            rdo_DeselectAllDepartments.Enabled = False
            Me.lnk_SelectAllDepartments.Enabled = False
            Me.lnk_DeSelectAllDepartments.Enabled = False
        End If
    End Sub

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
            Me.lbl_location.Enabled = True
            Me.drp_Location.Enabled = True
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
            Me.lbl_location.Enabled = False
            Me.drp_Location.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Selecting every department makes GetFilterExpression add no department clause. The list is
    ''' disabled so that state cannot be changed by accident.
    ''' </summary>
    Private Sub CheckDepartmentSelection()
        Dim i As Integer
        Do Until Me.lst_Department.Items.Count <= i
            Me.lst_Department.SetSelected(i, True)
            i += 1
        Loop
        Me.lst_Department.Enabled = False
        rdo_SelectAllDepartments.Checked = True
    End Sub

    ''' <summary>
    ''' Clears the selection and enables the list for picking. If the department box is checked and
    ''' nothing is picked, generating stops with a message.
    ''' </summary>
    Private Sub UnCheckDepartmentSelection()
        Dim i As Integer
        Do Until Me.lst_Department.Items.Count <= i
            Me.lst_Department.SetSelected(i, False)
            i += 1
        Loop
        Me.lst_Department.Enabled = True
        rdo_DeselectAllDepartments.Checked = True
    End Sub
    ''' <summary>
    ''' Selecting every company means no CompanyId clause and an empty arrCompany when the company
    ''' box is checked.
    ''' </summary>
    Private Sub CheckCompanySelection()
        Dim j As Integer
        Do Until Me.lst_Company.Items.Count <= j
            Me.lst_Company.SetSelected(j, True)
            j += 1
        Loop
        Me.lst_Company.Enabled = False
        rdo_SelectAllCompanies.Checked = True
    End Sub

    ''' <summary>
    ''' Clears the company selection and enables the list so the user can choose specific companies.
    ''' </summary>
    Private Sub UnCheckCompanySelection()
        Dim j As Integer
        Do Until Me.lst_Company.Items.Count <= j
            Me.lst_Company.SetSelected(j, False)
            j += 1
        Loop
        Me.lst_Company.Enabled = True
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
    ''' Starts with all companies and departments selected and the radio buttons disabled; the
    ''' checkbox handlers enable them later. Report-specific visibility and default values follow.
    ''' </summary>
    Private Sub LoadDefaults()
        CheckCompanySelection()
        CheckDepartmentSelection()
        rdo_SelectAllCompanies.Enabled = False
        rdo_DeselectAllCompanies.Enabled = False
        rdo_SelectAllDepartments.Enabled = False
        rdo_DeselectAllDepartments.Enabled = False

        btn_GenerateReport.Enabled = True

        If Me.ReportName = "Random Check Report" Then
            Me.lbl_time.Visible = True
            Me.msktxt_BeginTime.Visible = True
            Me.lbl_format.Visible = True
            Me.drp_ReportType.Visible = True
            ' For Random Check this text is passed to the viewer as the ReportType.
            drp_ReportType.Text = "in"
            Me.chk_RecaluculateAttendance.Visible = False
        End If

        If Me.ReportName = "Employee Details Report" Then
            Me.Dtp_FromDate.Visible = False
            Me.Dtp_Todate.Visible = False
            Me.lbl_fromdate.Visible = False
            Me.lbl_todate.Visible = False
            Me.drp_status.Visible = True
            Me.lbl_status.Visible = True
            Me.chk_RecaluculateAttendance.Visible = False
        End If

        If Me.ReportName = "Continous Abnormally Report" Then
            Me.drp_ReportType1.Visible = True
            ' These defaults are the day count used to move FromDate back and the condition
            ' appended for this report.
            Me.drp_ReportType1.SelectedItem = "Absent"
            cmb_days.SelectedItem = "3"
            Me.Label1.Visible = True
            Me.cmb_days.Visible = True
            Me.chk_RecaluculateAttendance.Visible = True
        End If


        If Me.ReportName = "Leave Entries Report" Or Me.ReportName = "OutDoor Entries Report" Then
            Me.chk_RecaluculateAttendance.Visible = False
            Me.drp_approvedFilter.Visible = True
            drp_approvedFilter.SelectedItem = "All"
        End If
        ' Setting Checked raises CheckedChanged when the state actually changes, which runs
        ' CheckCompanySelection. In single-selection mode each SetSelected replaces the previous
        ' selection, leaving the last company selected, so one CompanyId is filtered.
        If Me.ReportName = "Department Employement Type Matrix" Then
            Me.lst_Company.SelectionMode = SelectionMode.One
            Me.lnk_DeselectAllCompanies.Visible = False
            Me.lnk_SelectAllCompanies.Visible = False
            Me.rdo_SelectAllCompanies.Visible = False
            Me.rdo_DeselectAllCompanies.Visible = False
            Me.Chk_Company.Checked = True
            Me.Chk_Company.Enabled = False
        End If
        If Me.ReportName = "Daily Log Report" Or Me.ReportName = "Attendance Summary Report" Or Me.ReportName = "Last Day Status Report" Then
            Me.chk_RecaluculateAttendance.Visible = True
        End If
        If Me.ReportName = "Manual Entries Report" Then
            Me.Chk_Department.Visible = False
            Me.drp_ReportType.Visible = False
            Me.Label1.Visible = False
            Me.cmb_days.Visible = False
            Me.lbl_format.Visible = False
            Me.drp_approvedFilter.Visible = False
            ' The dropdown is hidden, but its value still becomes the ReportType at the generate
            ' step, so this report always uses "Approved".
            Me.drp_approvedFilter.SelectedItem = "Approved"
            Me.drp_ReportType1.Visible = False
            Me.lbl_time.Visible = False
            Me.msktxt_BeginTime.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Keeps the day-count label in step with the chosen kind of abnormality, for example "No of
    ''' Continous Absent days".
    ''' </summary>
    Private Sub drp_ReportType1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles drp_ReportType1.SelectedIndexChanged
        Me.Label1.Text = "No of Continous " & drp_ReportType1.SelectedItem & " days"
    End Sub
    ''' <summary>
    ''' Builds ISO-style strings that cover whole days: the start at T00:00:00.000 and the end at
    ''' T23:59:59.000. Month and day are zero-padded, so month 3 and day 7 become "03" and "07".
    ''' </summary>
    Private Sub GetFromToDate(ByRef FromDate As String, ByRef ToDate As String)
        Dim tmpMonth As String
        Dim tmpday As String
        tmpMonth = Me.Dtp_FromDate.Value.Month
        tmpday = Me.Dtp_FromDate.Value.Day.ToString
        If CInt(tmpMonth) < 10 Then
            tmpMonth = "0" + tmpMonth
        End If
        If Me.Dtp_FromDate.Value.Day < 10 Then
            tmpday = "0" + tmpday
        End If

        FromDate = Me.Dtp_FromDate.Value.Year.ToString & "-" & tmpMonth & "-" & tmpday & "T00:00:00.000"

        tmpMonth = Me.Dtp_Todate.Value.Month
        tmpday = Me.Dtp_Todate.Value.Day
        If CInt(tmpMonth) < 10 Then
            tmpMonth = "0" + tmpMonth
        End If
        If Me.Dtp_Todate.Value.Day < 10 Then
            tmpday = "0" + tmpday
        End If
        ToDate = Me.Dtp_Todate.Value.Year.ToString & "-" & tmpMonth & "-" & tmpday & "T23:59:59.000"

    End Sub

#End Region

    ''' <summary>
    ''' The company radio buttons call the same helpers as the select and deselect links.
    ''' </summary>
    Private Sub rdo_SelectAllCompanies_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo_SelectAllCompanies.Click
        CheckCompanySelection()
    End Sub

    Private Sub rdo_DeselectAllCompanies_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_DeselectAllCompanies.Click
        UnCheckCompanySelection()
    End Sub

#Region "GuiUtilityFunctions"

    ''' <summary>
    ''' The department radio buttons mirror the department links in the same way.
    ''' </summary>
    Private Sub rdo_SelectAllDepartments_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdo_SelectAllDepartments.Click
        CheckDepartmentSelection()
    End Sub

    Private Sub rdo_DeselectAllDepartments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdo_DeselectAllDepartments.Click
        UnCheckDepartmentSelection()
    End Sub

#End Region

End Class
