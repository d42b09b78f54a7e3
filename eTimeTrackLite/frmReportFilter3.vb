' Collects report filters and opens frmReportViewer for the report named in ReportName. On load it
' fills the company, department, category, employee type, designation and location pickers, then
' shows or hides controls to suit the report name. Generating a report checks the dates and builds
' a filter string through GetFilterExpression. It then fetches the matching employees and, for the
' attendance-based reports, recalculates attendance through calculateAttendance before passing
' everything to the viewer as a modal dialog. The form-level objError is shared by these steps, so
' it is reset before the calls that decide whether a report opens.
Imports eTimeTrackLiteLibrary.Data.Common
Public Class frmReportFilter3
    ''' <summary>
    ''' Read in Load and compared against fixed report titles throughout, so it must be set before
    ''' the form is shown. A title that matches none of them keeps the designed layout and gets no
    ''' attendance recalculation.
    ''' </summary>
    Public ReportName As String
    ''' <summary>
    ''' Error holder passed to the library calls; a call signals failure by leaving a non-empty
    ''' Message.
    ''' </summary>
    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    ''' <summary>
    ''' Share of the 100-point progress bar that calculateAttendance adds after each employee.
    ''' </summary>
    Dim ProgressBarIncrementValue As Double
    Dim ProgressBarValue As Double = 0
    ''' <summary>
    ''' Company ids handed to the viewer. GetFilterExpression refills it with the selected
    ''' companies, or with every listed company when the company filter is off.
    ''' </summary>
    Dim arrCompany As New ArrayList

    Private Sub frmMonthyReportFilter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbl_ReportName.Text = ReportName
        ' Reports in this chain get no company logo option; every other report keeps the checkbox
        ' as designed.
        If ReportName = "Attendance Summary Report" Then
            chk_ShowCompanyLogo.Visible = False
        ElseIf ReportName = "Department Employement Type Matrix" Then
            chk_ShowCompanyLogo.Visible = False
        ElseIf ReportName = "Company Employement Type Matrix" Then
            chk_ShowCompanyLogo.Visible = False
        ElseIf ReportName = "Employee Graph" Then
            chk_ShowCompanyLogo.Visible = False
        ElseIf ReportName = "Department Graph" Then
            chk_ShowCompanyLogo.Visible = False
        ElseIf ReportName = "Company Graph" Then
            chk_ShowCompanyLogo.Visible = False
        ElseIf ReportName = "Manual Entries Report" Then
            chk_ShowCompanyLogo.Visible = False
        ElseIf ReportName = "Daily Exception Report" Then
            chk_ShowCompanyLogo.Visible = False
        ElseIf ReportName = "Daily Sheet Designation" Then
            chk_ShowCompanyLogo.Visible = False
        End If
        ' The minimum punch difference box is offered only for canteen reports;
        ' btn_GenerateReport_Click reads its value back.
        If ReportName.Contains("Canteen") Then
            CanteenLabel1.Visible = True
            CanteenLabel2.Visible = True
            CanteenTextBox1.Visible = True
        Else
            CanteenLabel1.Visible = False
            CanteenLabel2.Visible = False
            CanteenTextBox1.Visible = False
        End If
        ' The lists are filled before LoadDefaults, which selects every company and department
        ' item and so needs the items to be present.
        LoadCompany()
        LoadDepartment()
        LoadCategory()
        LoadEmployeeType()
        LoadDesignation()
        LoadLocation()
        LoadCheckBoxValues()
        LoadDefaults()
    End Sub

    Private Sub btn_GenerateReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_GenerateReport.Click
        Dim Checktime As String
        Dim FromDate As String
        Dim ToDate As String
        Dim ReportType As String
        ' The viewer takes the logo choice as "Y" or "N" text.
        Dim ShowCompanylogo As String = "N"
        If chk_ShowCompanyLogo.Checked Then
            ShowCompanylogo = "Y"
        End If
        ' The button stays disabled while the report is prepared and while the modal viewer is
        ' open. Each exit path below turns it back on.
        btn_GenerateReport.Enabled = False
        ProgressBar_Calculate.Value = 0
        lbl_message.Visible = True
        ProgressBar_Calculate.Visible = True
        ProgressBarIncrementValue = 0
        ProgressBarValue = 0
        ' Both pickers are reduced to yyyy-MM-dd text and parsed back, so only the calendar days
        ' are compared and any time of day is ignored; equal days pass.
        If CDate(Dtp_FromDate.Value.ToString("yyyy-MM-dd")) > CDate(Dtp_Todate.Value.ToString("yyyy-MM-dd")) Then
            MessageBox.Show("From Date Must be less than To Date", "Error", _
                      MessageBoxButtons.OK, MessageBoxIcon.Error)
            btn_GenerateReport.Enabled = True
            Exit Sub
        End If
        If ReportName = "Random Check Report" Then
            ' With the "00:00" mask, removing the colon literal and trimming leaves an empty
            ' string only when no digit was typed. A time that is no time of day (25:00) is
            ' refused too, as the viewer could not read it.
            If Trim(msktxt_BeginTime.Text.Replace(":", "")) = "" OrElse Not IsDate(msktxt_BeginTime.Text) Then
                MessageBox.Show("Please Enter Time.", "Info", _
                          MessageBoxButtons.OK, MessageBoxIcon.Information)
                lbl_message.Visible = False
                ProgressBar_Calculate.Visible = False
                btn_GenerateReport.Enabled = True
                Exit Sub
            End If
        End If
        If ReportName = "Employee Details Report" Then
            lbl_message.Text = "Retrieving Employee Details"
        End If
        If ReportName = "Daily Log Report" Or ReportName = "Last Day Status Report" Then
            lbl_message.Text = "Retrieving Employee Log Details"
        End If
        FromDate = Dtp_FromDate.Value.ToString("yyyy-MM-dd")
        ToDate = Dtp_Todate.Value.ToString("yyyy-MM-dd")
        ' ReportType defaults to the type dropdown. It is replaced below by the status for
        ' employee details, by the approval filter for the leave, outdoor and manual entry
        ' reports, by drp_ReportType1 for continuous abnormality, and by a fixed name for the
        ' designation sheet.
        ReportType = drp_ReportType.Text
        Dim FilterExpression As String = ""
        If ReportName = "Employee Details Report" Then
            ReportType = drp_status.Text
            ' The status clause goes first because GetFilterExpression appends to the string it is
            ' given by reference.
            FilterExpression = "EmployeesStatus='" & drp_status.Text & "' and "
        End If
        If ReportName = "Leave Entries Report" Or ReportName = "OutDoor Entries Report" Or ReportName = "Manual Entries Report" Then
            ReportType = drp_approvedFilter.Text
        End If
        If ReportName = "Continous Abnormally Report" Then
            ' The range is widened backwards so a run of the chosen length can end on the From
            ' date. With 3 days and a From date on the 10th, FromDate becomes the 8th, that is 10
            ' - (3 - 1).
            FromDate = CStr(DateAdd(DateInterval.Day, -(CInt(cmb_days.SelectedItem) - 1), CDate(FromDate)))
        End If
        Checktime = msktxt_BeginTime.Text
        Dim oReportViewer As New frmReportViewer
        Dim objEmployeeList As New ArrayList
        ' A fresh error object keeps messages left by the load-time lookups from stopping this
        ' report.
        objError = New ErrorObj()

        ' False means a department or company filter is on with nothing selected. The user has
        ' already been told, so only the button is re-enabled.
        If GetFilterExpression(FilterExpression) Then

            Dim dtEmplist As New DataTable

            ' Fills objEmployeeList, which goes to the viewer, and dtEmplist, which only the
            ' designation sheet uses, from the same filter.
            eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeeDetailsInArraylist(Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, FilterExpression, objEmployeeList, objError, dtEmplist)
            If objError.Message = "" Then
                If objEmployeeList.Count <= 0 Then
                    MessageBox.Show("No Record Found", "Error", _
                              MessageBoxButtons.OK, MessageBoxIcon.Error)
                    btn_GenerateReport.Enabled = True
                    Exit Sub
                End If
            Else
                MessageBox.Show(objError.Message, "Error", _
                           MessageBoxButtons.OK, MessageBoxIcon.Error)
                lbl_message.Visible = False
                ProgressBar_Calculate.Visible = False
                btn_GenerateReport.Enabled = True
                Exit Sub
            End If
            ' These reports read calculated attendance, so it is brought up to date for the
            ' filtered employees before the viewer opens.
            If ReportName = "Random Check Report" Or ReportName = "Continous Abnormally Report" Or ReportName = "Daily Log Report" Or ReportName = "Attendance Summary Report" Or ReportName = "Last Day Status Report" Or ReportName = "Daily Exception Report" Or ReportName = "Daily Sheet Designation" Then
                ' Days after today are not calculated. A To date in the future is cut back to
                ' today, and the viewer receives the shortened range.
                If CDate(ToDate) > CDate(Now.ToString("yyyy-MM-dd")) Then
                    ToDate = Now.ToString("yyyy-MM-dd")
                End If

                calculateAttendance(CDate(FromDate), CDate(ToDate), FilterExpression)
                ' A failed delete of the old logs opens no report.
                If objError.Message <> "" Then
                    lbl_message.Visible = False
                    ProgressBar_Calculate.Visible = False
                    btn_GenerateReport.Enabled = True
                    Exit Sub
                End If
            End If
            lbl_message.Visible = False
            ProgressBar_Calculate.Visible = False

            'search for contionus absent
            If ReportName = "Continous Abnormally Report" Then
                ' The extra conditions drop weekly offs, holidays, leave and special-off days,
                ' then keep only days with the chosen abnormality. For example, "Late Coming" ends
                ' the string with "... and IsonSpecialOff=0 and LateBy > 0 ".
                ReportType = drp_ReportType1.Text
                ' GetFilterExpression always closes the string with "EmployeeId>0", so here it is
                ' never empty and the " and " joiner is taken.
                If FilterExpression <> "" Then
                    FilterExpression = FilterExpression & " and WeeklyOff=0 and Holiday=0 and IsOnLeave=0 and IsonSpecialOff=0 and "
                Else
                    FilterExpression = FilterExpression & "  WeeklyOff=0 and Holiday=0 and IsOnLeave=0 and IsonSpecialOff=0 and "
                End If
                If ReportType = "Absent" Then
                    FilterExpression = FilterExpression + "Absent > 0"
                ElseIf ReportType = "Late Coming" Then
                    FilterExpression = FilterExpression + "LateBy > 0 "
                ElseIf ReportType = "Early Going" Then
                    FilterExpression = FilterExpression + "EarlyBy >0 "
                End If

            End If
            Dim dtEmpCountWithDesignation As New DataTable
            ' The designation sheet also needs employee counts per designation, fetched with the
            ' same filter string, plus the employee table from the first lookup.
            If ReportName = "Daily Sheet Designation" Then
                ReportType = "Daily Sheet Designation"
                objError = New ErrorObj()
                eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeesDesignationGroupwise(Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, FilterExpression, dtEmpCountWithDesignation, objError)
                If objError.Message <> "" Then
                    MessageBox.Show(objError.Message, "Error", _
                               MessageBoxButtons.OK, MessageBoxIcon.Error)
                    btn_GenerateReport.Enabled = True
                    Exit Sub
                End If
                oReportViewer.dtEmpCountWithDesignation = dtEmpCountWithDesignation
                oReportViewer.dtEmployeesList = dtEmplist
            End If
            If ReportName.Contains("Canteen") Then
                Try
                    ' Text that is empty or not a whole number falls back to 0 through the catch.
                    oReportViewer.MinPunchDifference = CInt(CanteenTextBox1.Text)
                Catch ex As Exception
                    oReportViewer.MinPunchDifference = 0
                End Try

            End If
            oReportViewer.ReportName = ReportName
            oReportViewer.CheckTime = Checktime
            oReportViewer.ReportType = ReportType
            oReportViewer.objEmployeeList = objEmployeeList
            oReportViewer.FromDate = FromDate
            oReportViewer.ToDate = ToDate
            ' For reports where no day count is chosen, SelectedItem is Nothing and CInt gives 0.
            oReportViewer.ContiousAbnormallydays = CInt(cmb_days.SelectedItem)
            oReportViewer.FilterExpression = FilterExpression
            oReportViewer.ShowCompanyLogo = ShowCompanylogo

            oReportViewer.arrCompanyId = arrCompany
            oReportViewer.Owner = Me
            oReportViewer.BringToFront()
            ' ShowDialog blocks here until the viewer closes; only then is the button re-enabled
            ' below.
            oReportViewer.ShowDialog()
        Else
            btn_GenerateReport.Enabled = True
            Exit Sub
        End If
        btn_GenerateReport.Enabled = True
    End Sub
    ''' <summary>
    ''' Recalculates attendance for each employee matching the filter over the From to To range,
    ''' advancing the progress bar as it goes. A failed log delete is left in the shared objError,
    ''' which the caller checks afterwards. Errors from single employees are only shown.
    ''' </summary>
    Private Sub calculateAttendance(ByVal FromDate As Date, ByVal Todate As Date, ByVal FilterExpression As String)
        Dim objEmployeeList As New ArrayList

        ' Ids come in ascending order from the same filter the report uses, so only the employees
        ' in the report are calculated.
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeeIdList(objEmployeeList, Main.objLoginUser.CompanyIdList, FilterExpression, " asc")
        Dim i As Integer = 0
        ProgressBarValue = 0
        ProgressBar_Calculate.Value = ProgressBarValue
        ' One extra share is held back so the loop does not fill the bar itself. With 4 employees
        ' each step is 100 / 5 = 20 and the loop ends at 80. With no employees the step is 100 and
        ' the loop is skipped. The last line sets 100 in both cases.
        ProgressBarIncrementValue = (100 / (objEmployeeList.Count + 1))
        ' dtrd starts as Nothing and is passed into every per-employee call.
        Dim dtrd As DataSet = Nothing
        ' Deletion happens once, before any employee is calculated. If it fails, nothing is
        ' calculated and the caller opens no report.
        If chk_RecaluculateAttendance.Checked Then
            ' delete only employee selected and wich are selected in filter 
            eTimeTrackLiteLibrary.Manage.CalculateAttendenceManagement.DeleteAttendanceLogByFilter(Main.objLoginUser.CompanyIdList, FilterExpression, FromDate, Todate, objError)

            If objError.Message <> "" Then
                MessageBox.Show("Error: " & objError.Message, "Error", _
                       MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If


        While i < objEmployeeList.Count

            Dim Message As String = ""
            ' Random Check hides its recalculate checkbox in LoadDefaults, so both flags are fixed
            ' to True for it. Other reports follow the checkbox and pass False as the last flag.
            If ReportName = "Random Check Report" Then
                Message = eTimeTrackLiteLibrary.Manage.CalculateAttendenceManagement.CalculateEmployeeAttendance(objEmployeeList(i), FromDate, Todate, dtrd, FilterExpression, True, True)
            Else
                Message = eTimeTrackLiteLibrary.Manage.CalculateAttendenceManagement.CalculateEmployeeAttendance(objEmployeeList(i), FromDate, Todate, dtrd, FilterExpression, chk_RecaluculateAttendance.Checked, False)
            End If
            ' A failure is reported and the loop goes on, so later employees are still calculated.
            If Message <> "" Then
                MessageBox.Show("Error: " & Message)
            End If
            ' The sum is rounded before the test because assigning the Double to the integer Value
            ' property rounds it. The test keeps the bar at or below 100.
            If Math.Round(ProgressBarValue + ProgressBarIncrementValue) <= 100 Then
                ProgressBarValue = ProgressBarValue + ProgressBarIncrementValue
                ProgressBar_Calculate.Value = ProgressBarValue

            End If
            ' Lets the form repaint the bar and label between employees, since the loop runs on
            ' the UI thread.
            Application.DoEvents()
            i = i + 1
        End While
        ' Fills the bar once every employee is done, covering the share held back.
        ProgressBar_Calculate.Value = 100
    End Sub
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Turns the employee attribute filters on or off together; GetFilterExpression reads them only
    ''' while this box is checked.
    ''' </summary>
    Private Sub chk_FilterEmployee_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_FilterEmployee.CheckedChanged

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
    ''' Binds department RecordList items by Id and Name; GetFilterExpression later reads the Id of
    ''' each selected item. An empty list leaves the box unbound.
    ''' </summary>
    Private Sub LoadDepartment()

        Dim objDepartmentList As New ArrayList
        eTimeTrackLiteLibrary.Manage.DepartmentManagement.GetDepartmentNamesList(objDepartmentList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", _
                     MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If objDepartmentList.Count > 0 Then
                lst_Department.DataSource = objDepartmentList
                lst_Department.ValueMember = "Id"
                lst_Department.DisplayMember = "Name"
            End If
        End If

    End Sub
    ''' <summary>
    ''' Offers the companies allowed by the login user's company id list and invisible-access
    ''' setting. Their ids are read back into arrCompany and the company clause.
    ''' </summary>
    Private Sub LoadCompany()

        Dim objCompanyList As New ArrayList
        Dim objRecord As New RecordList
        eTimeTrackLiteLibrary.Manage.CompanyManagement.GetCompanyNamesList(objCompanyList, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", _
                     MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If objCompanyList.Count > 0 Then
                lst_Company.DataSource = objCompanyList
                lst_Company.ValueMember = "Id"
                lst_Company.DisplayMember = "Name"
            End If
        End If
    End Sub

    ''' <summary>
    ''' The "All" entry with Id 0 is put in the list before the lookup. GetFilterExpression treats a
    ''' selected value of "0" as no category filter.
    ''' </summary>
    Private Sub LoadCategory()

        objError = New ErrorObj()
        Dim objCategoryList As New ArrayList
        Dim oRecord As New RecordList
        oRecord.Id = 0
        oRecord.Name = "All"
        objCategoryList.Add(oRecord)
        eTimeTrackLiteLibrary.Manage.CategoryManagement.GetCategoryNamesList(objCategoryList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", _
                     MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If objCategoryList.Count > 0 Then
                drp_Category.DataSource = objCategoryList
                drp_Category.ValueMember = "Id"
                drp_Category.DisplayMember = "Name"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Items are plain strings with no ValueMember, so SelectedValue is the text itself and "All"
    ''' means no employment type filter.
    ''' </summary>
    Private Sub LoadEmployeeType()

        objError = New ErrorObj()
        Dim objDesignationList As New ArrayList
        objDesignationList.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeementTypeFromEmployee(objDesignationList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", _
                     MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_EmployeeType.DataSource = objDesignationList
        End If

    End Sub
    ''' <summary>
    ''' Follows the LoadEmployeeType pattern: "All" first, then designations taken from employee
    ''' records.
    ''' </summary>
    Private Sub LoadDesignation()

        objError = New ErrorObj()
        Dim objDesignationList As New ArrayList
        objDesignationList.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetDesignationFromEmployee(objDesignationList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", _
                     MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_Designation.DataSource = objDesignationList
        End If

    End Sub

    ''' <summary>
    ''' Follows the same pattern for locations.
    ''' </summary>
    Private Sub LoadLocation()

        objError = New ErrorObj()
        Dim objLocationList As New ArrayList
        objLocationList.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetLocationFromEmployee(objLocationList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", _
                     MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_Location.DataSource = objLocationList
        End If

    End Sub
    ''' <summary>
    ''' Appends one clause per active filter, each ending in " and ", and closes the chain with
    ''' "EmployeeId&gt;0" so the last joiner is always followed by a condition. For exact code E1
    ''' and departments 2 and 5 picked from a longer list, the string holds " EmployeeCode='E1' and
    ''' DepartmentId In(2,5) and ", then the company clause and "EmployeeId&gt;0". Returns False,
    ''' leaving the string unclosed, when a department or company filter is on but nothing is
    ''' selected.
    ''' </summary>
    Private Function GetFilterExpression(ByRef FilterExpression As String) As Boolean
        ' Reset on each run so companies from an earlier run do not carry over.
        arrCompany = New ArrayList
        If chk_FilterEmployee.Checked = True Then
            ' Exact matching compares whole values; otherwise each text is wrapped in % for a
            ' contains match.
            If chk_Exact.Checked Then
                If txt_EmployeeCode.Text <> "" Then
                    ' Single quotes are doubled so the typed text stays inside its quoted literal.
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


            ' Each dropdown holds "All" as its first entry, and only a real selection adds a
            ' clause. The clause uses the displayed text.
            If drp_Designation.SelectedValue <> "All" Then
                FilterExpression = FilterExpression & " Designation='" & drp_Designation.Text.Replace("'", "''") & "' and "
            End If
            If drp_Location.SelectedValue <> "All" Then
                FilterExpression = FilterExpression & " Location='" & drp_Location.Text.Replace("'", "''") & "' and "
            End If
            If drp_EmployeeType.SelectedValue <> "All" Then
                FilterExpression = FilterExpression & " EmployementType='" & drp_EmployeeType.Text.Replace("'", "''") & "' and "
            End If
            ' Category items are RecordLists, so SelectedValue is the Id and the "All" entry is Id
            ' 0.
            If drp_Category.SelectedValue <> "0" Then
                FilterExpression = FilterExpression & " CategoryId=" & drp_Category.SelectedValue & " and "
            End If

        End If


        If Chk_Department.Checked Then
            If lst_Department.SelectedItems.Count() <> 0 Then
                Dim i As Integer
                Dim strDepartmentList As String = ""
                ' When every department is selected, no department clause is added.
                If lst_Department.SelectedItems.Count <> lst_Department.Items.Count Then
                    While lst_Department.SelectedItems.Count > i
                        strDepartmentList = strDepartmentList + CType(lst_Department.SelectedItems(i), eTimeTrackLiteLibrary.Data.Common.RecordList).Id & ","
                        i = i + 1
                    End While
                    ' Drops the comma left after the last id, so "2,5," becomes "2,5".
                    strDepartmentList = strDepartmentList.Substring(0, strDepartmentList.Length - 1)
                    FilterExpression = FilterExpression & " DepartmentId In(" & strDepartmentList & ") and "
                End If
            Else
                MessageBox.Show("Please select Atleast One Department.", "Info", _
                        MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        End If
        If Chk_Company.Checked Then
            If lst_Company.SelectedItems.Count() <> 0 Then
                Dim i As Integer
                Dim strCompanyList As String = ""
                ' As with departments, selecting every company adds no clause. A partial selection
                ' goes into both the clause and arrCompany.
                If lst_Company.SelectedItems.Count <> lst_Company.Items.Count Then
                    While lst_Company.SelectedItems.Count > i
                        strCompanyList = strCompanyList + CType(lst_Company.SelectedItems(i), eTimeTrackLiteLibrary.Data.Common.RecordList).Id & ","
                        arrCompany.Add(CType(lst_Company.SelectedItems(i), eTimeTrackLiteLibrary.Data.Common.RecordList).Id)
                        i = i + 1
                    End While
                    strCompanyList = strCompanyList.Substring(0, strCompanyList.Length - 1)
                    FilterExpression = FilterExpression & " CompanyId In(" & strCompanyList & ") and "
                End If
            Else
                MessageBox.Show("Please select Atleast One Company.", "Info", _
                        MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        Else

            ' With the company filter off, arrCompany takes every company in the list, and the
            ' clause falls back to the login user's company ids.
            Dim i As Integer
            While lst_Company.Items.Count > i
                arrCompany.Add(CType(lst_Company.Items(i), eTimeTrackLiteLibrary.Data.Common.RecordList).Id)
                i = i + 1
            End While

            FilterExpression = FilterExpression & " CompanyId In(" & Main.objLoginUser.CompanyIdList & ") and "
        End If
        If ReportName = "Leave Entries Report" Or ReportName = "OutDoor Entries Report" Then
            FilterExpression = FilterExpression & "EmployeeId>0"
        Else
            FilterExpression = FilterExpression & "EmployeeId>0"
        End If

        Return True
    End Function

    ''' <summary>
    ''' Either way the box is flipped, every company ends up selected and the list disabled, since
    ''' CheckCompanySelection disables it. The user must deselect all, by radio or link, to enable
    ''' the list and pick companies by hand.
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
    ''' Behaves like the company handler: every department ends up selected and the list disabled
    ''' until deselect-all is used.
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
    ''' Applies the same enabling as chk_FilterEmployee_CheckedChanged once at load, so the controls
    ''' match the box's starting state.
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
    ''' Selecting all makes GetFilterExpression skip the department clause. The list is disabled so
    ''' the full selection cannot be changed by clicking until deselect-all is used.
    ''' </summary>
    Private Sub CheckDepartmentSelection()

        Dim i As Integer
        While lst_Department.Items.Count > i
            lst_Department.SetSelected(i, True)
            i = i + 1
        End While
        lst_Department.Enabled = False
        rdo_SelectAllDepartments.Checked = True
    End Sub
    ''' <summary>
    ''' Clearing every item and enabling the list lets the user pick by hand. Generating with
    ''' nothing picked is refused by GetFilterExpression.
    ''' </summary>
    Private Sub UnCheckDepartmentSelection()

        Dim i As Integer
        While lst_Department.Items.Count > i
            lst_Department.SetSelected(i, False)
            i = i + 1
        End While
        lst_Department.Enabled = True
        rdo_DeselectAllDepartments.Checked = True
    End Sub
    ''' <summary>
    ''' In single-selection mode, which the department employment type matrix sets, each SetSelected
    ''' replaces the previous one, so the loop leaves only the final company selected.
    ''' </summary>
    Private Sub CheckCompanySelection()

        Dim i As Integer
        While lst_Company.Items.Count > i
            lst_Company.SetSelected(i, True)
            i = i + 1
        End While
        lst_Company.Enabled = False

        rdo_SelectAllCompanies.Checked = True
    End Sub
    ''' <summary>
    ''' Clearing and enabling the company list works like the department version; an empty pick is
    ''' refused when the report is generated.
    ''' </summary>
    Private Sub UnCheckCompanySelection()

        Dim i As Integer
        While lst_Company.Items.Count > i
            lst_Company.SetSelected(i, False)
            i = i + 1
        End While
        lst_Company.Enabled = True
        rdo_DeselectAllCompanies.Checked = True

    End Sub

    ''' <summary>
    ''' The links and the radio buttons below route to the same select and deselect helpers.
    ''' </summary>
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
    ''' The radio buttons start disabled; the Chk_Company and Chk_Department handlers enable them
    ''' when those boxes are checked.
    ''' </summary>
    Private Sub LoadDefaults()
        CheckCompanySelection()
        CheckDepartmentSelection()
        rdo_SelectAllCompanies.Enabled = False
        rdo_DeselectAllCompanies.Enabled = False
        rdo_SelectAllDepartments.Enabled = False
        rdo_DeselectAllDepartments.Enabled = False
        btn_GenerateReport.Enabled = True
        ' Random Check needs a check time and a direction, preset to "in". Attendance is always
        ' recalculated for it, so the checkbox is hidden.
        If ReportName = "Random Check Report" Then


            lbl_time.Visible = True

            msktxt_BeginTime.Visible = True

            lbl_format.Visible = True
            drp_ReportType.Visible = True
            drp_ReportType.Text = "in"
            chk_RecaluculateAttendance.Visible = False
        End If
        ' Employee details takes no date range, only an employee status, which
        ' btn_GenerateReport_Click puts into both ReportType and the filter.
        If ReportName = "Employee Details Report" Then
            Dtp_FromDate.Visible = False
            Dtp_Todate.Visible = False
            lbl_fromdate.Visible = False
            lbl_todate.Visible = False
            drp_status.Visible = True
            lbl_status.Visible = True
            chk_RecaluculateAttendance.Visible = False
        End If
        ' Defaults to 3 consecutive absent days. The day count also moves FromDate back in
        ' btn_GenerateReport_Click.
        If ReportName = "Continous Abnormally Report" Then
            drp_ReportType1.Visible = True
            drp_ReportType1.SelectedItem = "Absent"
            cmb_days.SelectedItem = "3"
            Label1.Visible = True
            cmb_days.Visible = True

            chk_RecaluculateAttendance.Visible = True
        End If
        If ReportName = "Leave Entries Report" Or ReportName = "OutDoor Entries Report" Then
            chk_RecaluculateAttendance.Visible = False
            drp_approvedFilter.Visible = True
            drp_approvedFilter.SelectedItem = "All"
        End If
        ' The selection mode is set before Chk_Company is checked, because checking it runs
        ' Chk_Company_CheckedChanged and its select-all. In single mode that leaves one company
        ' selected. Disabling the box keeps the company filter on.
        If ReportName = "Department Employement Type Matrix" Then
            lst_Company.SelectionMode = SelectionMode.One
            lnk_DeselectAllCompanies.Visible = False
            lnk_SelectAllCompanies.Visible = False
            rdo_SelectAllCompanies.Visible = False
            rdo_DeselectAllCompanies.Visible = False
            Chk_Company.Checked = True
            Chk_Company.Enabled = False
        End If
        If ReportName = "Daily Log Report" Or ReportName = "Attendance Summary Report" Or ReportName = "Last Day Status Report" Then
            chk_RecaluculateAttendance.Visible = True
        End If
        ' The hidden approval filter is preset to "Approved", and btn_GenerateReport_Click passes
        ' its text as ReportType for this report.
        If ReportName = "Manual Entries Report" Then
            Chk_Department.Visible = False
            drp_ReportType.Visible = False
            Label1.Visible = False
            cmb_days.Visible = False
            lbl_format.Visible = False
            drp_approvedFilter.Visible = False
            drp_approvedFilter.SelectedItem = "Approved"


            drp_ReportType1.Visible = False


            lbl_time.Visible = False

            msktxt_BeginTime.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' For example, choosing "Late Coming" shows "No of Continous Late Coming days".
    ''' </summary>
    Private Sub drp_ReportType1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_ReportType1.SelectedIndexChanged
        Label1.Text = "No of Continous " & drp_ReportType1.SelectedItem & " days"
    End Sub

    ''' <summary>
    ''' Builds ISO-style timestamps that cover whole days: From at 00:00:00.000 and To at
    ''' 23:59:59.000. A month or day below 10 gets a leading zero, so month 3 and day 5 give
    ''' "-03-05".
    ''' </summary>
    Private Sub GetFromToDate(ByRef FromDate As String, ByRef ToDate As String)


        Dim FromMonth As String = Me.Dtp_FromDate.Value.Month
        Dim FromDay As String = Me.Dtp_FromDate.Value.Day.ToString
        If CInt(FromMonth) < 10 Then
            FromMonth = "0" + FromMonth
        End If
        If Dtp_FromDate.Value.Day < 10 Then
            FromDay = "0" + FromDay

        End If
        FromDate = Dtp_FromDate.Value.Year.ToString & "-" & FromMonth & "-" & FromDay & "T00:00:00.000"

        Dim ToMonth As String = Dtp_Todate.Value.Month
        Dim ToDay As String = Dtp_Todate.Value.Day
        If CInt(ToMonth) < 10 Then
            ToMonth = "0" + ToMonth
        End If
        If Dtp_Todate.Value.Day < 10 Then
            ToDay = "0" + ToDay
        End If

        ToDate = Dtp_Todate.Value.Year.ToString & "-" & ToMonth & "-" & ToDay & "T23:59:59.000"

    End Sub

    ''' <summary>
    ''' Radio clicks use the same helpers as the links.
    ''' </summary>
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
End Class
