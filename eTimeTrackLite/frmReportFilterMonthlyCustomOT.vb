Option Strict off
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Data.Common
Imports ExportToExcel = Microsoft.Office.Interop.Excel
Public Class frmReportFilterMonthlyCustomOT

    ''' <summary>
    ''' Report title supplied by the opening form before the form is shown; Load copies it into the
    ''' heading and compares it against fixed titles to decide which controls to hide, so the text
    ''' must match those titles exactly.
    ''' </summary>
    Public ReportName As String
    ''' <summary>
    ''' Error holder shared by the loaders, the settings save, the employee lookup and
    ''' calculateAttendance; several methods replace it with a new instance before a call so an
    ''' earlier message is not read as a new failure.
    ''' </summary>
    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    ''' <summary>
    ''' Percentage step per employee, set by calculateAttendance as 100 / (employees + 1).
    ''' </summary>
    Dim ProgressBarIncrementValue As Double
    ''' <summary>
    ''' Running progress total kept as a Double so fractional steps add up before being rounded into
    ''' the progress bar.
    ''' </summary>
    Dim ProgressBarValue As Double = 0

    ''' <summary>
    ''' Order matters here: the lists are filled before LoadDefaults, because LoadDefaults selects
    ''' every loaded company and department. The visibility changes after it then override what
    ''' LoadDefaults and the report-type handler set up.
    ''' </summary>
    Private Sub frmReportFilterMonthlyCustomOT_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        lbl_ReportName.Text = ReportName
        ' Zero digits by default; the digit control only becomes visible for the CSV report types.
        drp_NoofDigit.Text = 0

        LoadCutomOTSettings()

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

        If Me.ReportName = "MUSTER ROLL CUM WAGES REGISTER" Then
            chk_ShowCompanyLogo.Visible = False
        ElseIf Me.ReportName = "FORM J" Then
            chk_ShowCompanyLogo.Visible = False
        ElseIf Me.ReportName = "Detailed FORM J" Then
            chk_ShowCompanyLogo.Visible = False
        End If


        If ReportName = "Monthly Duration Summary Report" Then
            drp_ReportType.Visible = False
            drp_Grouptype.Visible = False
            Label2.Visible = False
            lbl_ReportType.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Saves the OT multipliers and transaction codes, checks the date range, resolves the employee
    ''' list from the filters, optionally recalculates attendance for those employees, then passes
    ''' everything to a modal report viewer. Each early exit re-enables the Generate button so the
    ''' user can try again.
    ''' </summary>
    Private Sub btn_GenerateReport_Click(sender As System.Object, e As System.EventArgs) Handles btn_GenerateReport.Click
        Dim FromDate As String
        Dim dtEmpCountWithDesignation As DataTable
        Dim ToDate As String
        Dim ReportType As String
        Dim NormalOTValue As Double = 1
        Dim ReportFilter As frmReportViewer
        Dim WeeklyOffOTMultiplyBy As Double = 1
        Dim objEmployeeList As ArrayList
        Dim ShowCompanyLogo As String = "N"
        Dim NoofDaysInMonthValue As Double = 1
        Try
            ' The three multiplier boxes are parsed before anything is saved. The first one that
            ' CDbl cannot convert, such as an empty box or "1.2.3", stops the click with a
            ' message.
            NormalOTValue = CDbl(txt_NormalOTMultiplyValue.Text)
        Catch ex As Exception
            MessageBox.Show("Please enter a valid number.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try

        Try
            NoofDaysInMonthValue = CDbl(txt_HolidayOTMultiplyValue.Text)
        Catch ex As Exception
            MessageBox.Show("Please enter a valid number.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try

        Try
            WeeklyOffOTMultiplyBy = CDbl(txt_WeeklyOffOTMultiplyValue.Text)
        Catch ex As Exception
            MessageBox.Show("Please enter a valid number.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try
        ' Settings are stored before the date range and filters are checked, so they persist even
        ' when the report is then refused.
        eTimeTrackLiteLibrary.Manage.ReportManagement.UpdateCustomOTSettings(txt_WorkDurationCode.Text.Trim, txt_NormalOTCode.Text.Trim, txt_HolidayOTCode.Text.Trim, txt_WeeklyOffOTCode.Text.Trim, NormalOTValue, NoofDaysInMonthValue, WeeklyOffOTMultiplyBy, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Fresh error object so the settings call's result cannot be mistaken for an
        ' employee-lookup failure below.
        objError = New ErrorObj
        If chk_ShowCompanyLogo.Checked Then ShowCompanyLogo = "Y"
        btn_GenerateReport.Enabled = False
        ProgressBar_Calculate.Value = 0
        lbl_message.Visible = True
        ProgressBar_Calculate.Visible = True
        ProgressBarIncrementValue = 0

        ProgressBarValue = 0

        FromDate = ""
        ToDate = ""
        ReportType = ""
        
        ' Only this title fills in the dates; for any other title FromDate and ToDate stay empty
        ' strings.
        If ReportName = "Custom OT Report" Then
            FromDate = dtp_FromDate.Value.ToString("yyyy-MM-dd")
            ToDate = dtp_Todate.Value.ToString("yyyy-MM-dd")
            ' The pickers are first formatted to yyyy-MM-dd and then parsed back, so the time of
            ' day on the pickers plays no part in the comparison.
            If CDate(FromDate) > CDate(ToDate) Then

                MessageBox.Show("From Date should be less than To Date.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                btn_GenerateReport.Enabled = True
                Exit Sub
            End If

            ' A span of 30 days is accepted and 31 or more is refused. For example, the 1st to the
            ' 31st of one month differs by 30 and passes, while the 1st to the 1st of the next
            ' month after a 31-day month differs by 31 and is rejected.
            If Math.Abs(DateDiff(DateInterval.Day, CDate(FromDate), CDate(ToDate))) >= 31 Then
                MessageBox.Show("This report Can't be generated more than 31 Days..", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                btn_GenerateReport.Enabled = True
                Exit Sub
            End If
            ReportType = ReportName

        End If


        Dim FilterExpression As String = ""
        ReportFilter = New frmReportViewer
        objEmployeeList = New ArrayList
        dtEmpCountWithDesignation = New DataTable

        objError = New ErrorObj

        ' A False return means the filter function has already shown its own message, so this
        ' branch only re-enables the button.
        If GetFilterExpressionForEmployeeArrayList(FilterExpression) Then
            eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeeDetailsInArraylist(Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, FilterExpression, objEmployeeList, objError, Nothing)
            If objError.Message = "" Then
                If objEmployeeList.Count <= 0 Then
                    MessageBox.Show("No Record Found", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    btn_GenerateReport.Enabled = True
                    Exit Sub
                Else

                End If
            Else
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                btn_GenerateReport.Enabled = True

                Exit Sub
            End If
            If objError.Message <> "" Then
                btn_GenerateReport.Enabled = True
                Exit Sub
            End If

            ' The filter always ends in " and  EmployeeId>0" when any clause was added. Cutting at
            ' the last "and" removes that tail, so " EmployeeCode='5' and   EmployeeId>0" becomes
            ' " EmployeeCode='5' ". A filter with no clauses is replaced by " CompanyId>0 " so the
            ' viewer still gets a condition.
            If FilterExpression.Length > 0 And FilterExpression.Contains("and") Then
                FilterExpression = FilterExpression.Substring(0, FilterExpression.LastIndexOf("and"))
            Else
                FilterExpression = " CompanyId>0 "
            End If
            ' These two titles skip attendance calculation. Every other title, including this
            ' form's custom OT report, recalculates before viewing.
            If ReportName = "Leave Summary Report" Or ReportName = "Employee Shift Scheduler" Then

            Else
                calculateAttendance(CDate(FromDate), CDate(ToDate), FilterExpression)
                ' A failed delete of the old logs opens no report.
                If objError.Message <> "" Then
                    lbl_message.Visible = False
                    ProgressBar_Calculate.Visible = False
                    btn_GenerateReport.Enabled = True
                    Exit Sub
                End If
            End If
        Else

            btn_GenerateReport.Enabled = True
            Exit Sub
        End If
        lbl_message.Visible = False
        ProgressBar_Calculate.Visible = False
        ReportFilter.ReportName = ReportName
        ReportFilter.ReportType = ReportType
        ReportFilter.objEmployeeList = objEmployeeList
        ReportFilter.IsPrefixZero = chk_prefixZero.Checked
        ' The text of the digit control is passed on and converted implicitly under Option Strict
        ' Off.
        ReportFilter.NoofDigitInEmpCode = drp_NoofDigit.Text
        ReportFilter.FromDate = FromDate
        ReportFilter.ToDate = ToDate
        ReportFilter.FilterExpression = FilterExpression
        ReportFilter.ShowCompanyLogo = ShowCompanyLogo
        ReportFilter.Owner = Me
        ReportFilter.BringToFront()
        ReportFilter.GroupType = drp_Grouptype.Text
        ' This table is created empty above and handed over unfilled.
        ReportFilter.dtEmpCountWithDesignation = dtEmpCountWithDesignation
        Try
            ' The multipliers are parsed again for the viewer and fall back to 1 on failure.
            ' Because the same boxes already parsed successfully at the top, the fallback only
            ' matters if the text changed in between.
            ReportFilter.NormalOTMultiplyBy = CDbl(txt_NormalOTMultiplyValue.Text)
        Catch ex As Exception
            ReportFilter.NormalOTMultiplyBy = 1
        End Try

        Try
            ReportFilter.HolidayOTMultiply = CDbl(txt_HolidayOTMultiplyValue.Text)
        Catch ex As Exception
            ReportFilter.HolidayOTMultiply = 1
        End Try

        Try
            ReportFilter.WeeklyOffOTMultiply = CDbl(txt_WeeklyOffOTMultiplyValue.Text)
        Catch ex As Exception
            ReportFilter.WeeklyOffOTMultiply = 1
        End Try

        ReportFilter.WorkDurationTransactionCode = txt_WorkDurationCode.Text.Trim
        ReportFilter.NormalOTTransactionCode = txt_NormalOTCode.Text.Trim

        ReportFilter.HolidayOTTransactionCode = txt_HolidayOTCode.Text.Trim
        ReportFilter.WeeklyOffOTTransactionCode = txt_WeeklyOffOTCode.Text.Trim

        ' ShowDialog blocks until the viewer closes, so Dispose and re-enabling the button happen
        ' only after the user finishes with the report.
        ReportFilter.ShowDialog()
        ReportFilter.Dispose()

        btn_GenerateReport.Enabled = True

    End Sub
    ''' <summary>
    ''' Builds sortable date-time strings from the two pickers, padding month and day to two digits.
    ''' Month 3, day 7 gives "-03-07"; the start gets "T00:00:00.000" and the end gets
    ''' "T23:59:59.000", so the range covers whole days.
    ''' </summary>
    Private Sub GetFromToDate(ByRef FromDate As String, ByRef ToDate As String)
        Dim Month As String
        Dim Day As String
        Month = dtp_FromDate.Value.Month
        Day = dtp_FromDate.Value.Day.ToString
        If CInt(Month) < 10 Then
            Month = "0" & Month
        End If
        If dtp_FromDate.Value.Day < 10 Then
            Day = "0" & Day
        End If
        FromDate = dtp_FromDate.Value.Year.ToString & "-" & Month & "-" & Day & "T" & "00:00:00.000"


        Month = dtp_Todate.Value.Month
        Day = dtp_Todate.Value.Day
        If CInt(Month) < 10 Then
            Month = "0" & Month
        End If
        If dtp_Todate.Value.Day < 10 Then
            Day = "0" & Day
        End If
        ToDate = dtp_Todate.Value.Year.ToString & "-" & Month & "-" & Day & "T" & "23:59:59.000"
    End Sub
    ''' <summary>
    ''' Fills a combo box with 40 years, from 20 before the current year to 19 after it, using the
    ''' same number as both Id and Name, and preselects the current year.
    ''' </summary>
    Public Shared Sub LoadYearsDropDown(ByRef objDrp As System.Windows.Forms.ComboBox)
        Dim Count As Integer = 0
        Dim arrList As New ArrayList
        Dim objRecordList As RecordList
        While Count < 40
            objRecordList = New RecordList
            objRecordList.Id = Now.Year - 20 + Count
            objRecordList.Name = Now.Year - 20 + Count
            arrList.Add(objRecordList)

            Count = Count + 1
        End While
        With objDrp
            .DisplayMember = "Name"
            .ValueMember = "Id"
            .DataSource = arrList
            .SelectedValue = Now.Year
        End With

    End Sub
    ''' <summary>
    ''' Binds the twelve month abbreviations with Ids 1 to 12, taken from the parallel day array, so
    ''' SelectedValue equals Now.Month for the month that should be preselected.
    ''' </summary>
    Sub LoadMonthsDropDown(ByRef objDrp As System.Windows.Forms.ComboBox)
        Dim month As String()
        Dim objRecordList As RecordList = New RecordList
        Dim arrList As ArrayList = New ArrayList
        Dim day As String()
        Dim Count As Integer

        ' Both arrays must stay the same length and in the same order, since the loop pairs them
        ' by index.
        month = New String() {"Jan", "Feb", "Mar", "Apr", "May", "Jun", _
                "Jul", "Aug", "Sep", "Oct", "Nov", "Dec"}
        day = New String() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"}
        With objDrp
            .ValueMember = "Id"
            .DisplayMember = "Name"
        End With

        For Count = 0 To month.Length - 1
            objRecordList = New RecordList
            objRecordList.Id = CInt(day.GetValue(Count))
            objRecordList.Name = month.GetValue(Count).ToString
            arrList.Add(objRecordList)
            objRecordList = Nothing
        Next
        objDrp.DataSource = arrList
        objDrp.SelectedValue = Now.Month
    End Sub
    ''' <summary>
    ''' Recalculates attendance for every employee matching FilterExpression over the date range,
    ''' moving the progress bar as it goes. With Recalculate ticked, the existing logs in range are
    ''' deleted first; a delete failure leaves its message in objError, which the caller checks.
    ''' </summary>
    Private Sub calculateAttendance(ByVal FromDate As Date, ByVal Todate As Date, ByVal FilterExpression As String)
        Dim arylst As New ArrayList

        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeeIdList(arylst, Main.objLoginUser.CompanyIdList, FilterExpression, " asc")
        Dim Count As Integer = 0

        ProgressBarValue = 0
        ProgressBar_Calculate.Value = CInt(ProgressBarValue)

        ' The +1 leaves room for a final step. With 3 employees each step is 25, the loop reaches
        ' 75, and the bar is set to 100 after the loop; with no employees the step is 100 and only
        ' the final assignment runs.
        ProgressBarIncrementValue = CDbl(100 / (arylst.Count + 1))

        Dim ds As DataSet
        ds = Nothing
        If chk_RecalculateAttendance.Checked Then
            eTimeTrackLiteLibrary.Manage.CalculateAttendenceManagement.DeleteAttendanceLogByFilter(Main.objLoginUser.CompanyIdList, FilterExpression, FromDate, Todate, objError)
            If objError.Message <> "" Then
                MessageBox.Show("Error: " & objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If
        While Count < arylst.Count
            Dim ErrorMessage As String = ""
            ' ds is passed as Nothing. The last False is a fixed argument, while the Recalculate
            ' checkbox is passed through.
            ErrorMessage = eTimeTrackLiteLibrary.Manage.CalculateAttendenceManagement.CalculateEmployeeAttendance(arylst.Item(Count), FromDate, Todate, ds, FilterExpression, chk_RecalculateAttendance.Checked, False)
            ' A per-employee error is reported and the loop moves on to the next employee without
            ' advancing the bar, so one failure does not stop the batch.
            If ErrorMessage <> "" Then

                MessageBox.Show("Error: " & ErrorMessage)
                Count = Count + 1
            Else
                ' The rounded check keeps accumulated fractional steps from pushing the bar past
                ' its maximum of 100.
                If Math.Round(ProgressBarValue + ProgressBarIncrementValue) <= 100 Then
                    ProgressBarValue += ProgressBarIncrementValue
                    ProgressBar_Calculate.Value = CInt(ProgressBarValue)

                End If
                ' Lets the form repaint and update the progress bar during a long loop on the UI
                ' thread.
                System.Windows.Forms.Application.DoEvents()
                Count = Count + 1

            End If
        End While
        ProgressBar_Calculate.Value = 100
    End Sub
    Private Sub btn_Close_Click(sender As System.Object, e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enables or disables every employee-detail filter control together.
    ''' GetFilterExpressionForEmployeeArrayList reads those controls only while this box is ticked.
    ''' </summary>
    Private Sub chk_FilterEmployee_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk_FilterEmployee.CheckedChanged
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
    ''' Adds the report-type names one by one and then binds the same array as the DataSource, so
    ''' the binding decides the final list.
    ''' </summary>
    Private Sub LoadReportType()
        Dim count As Integer = 0
        Dim ReportType() As String

        ReportType = New String() {"Basic Report", "Detailed Report", "In Out Duration Report", "Summary Report", "CSV Export", "CSV Export(Short Report)"}

        While count < ReportType.Length
            drp_ReportType.Items.Add(ReportType(count))
            drp_ReportType.Text = ReportType(count)
            drp_ReportType.SelectedValue = ReportType(count)
            count = count + 1
        End While
        drp_ReportType.DataSource = ReportType


    End Sub
    ''' <summary>
    ''' Each multiplier defaults to "1" and is overwritten from the first row of the first table
    ''' returned by the settings lookup. If a column is missing, the assignments stop at that column
    ''' and the fields after it keep their earlier values.
    ''' </summary>
    Private Sub LoadCutomOTSettings()
        Dim objDs As New DataSet
        objError = New ErrorObj
        eTimeTrackLiteLibrary.Manage.ReportManagement.GetCustomOTSettings(objError, objDs)
        txt_NormalOTMultiplyValue.Text = "1"
        txt_HolidayOTMultiplyValue.Text = "1"
        txt_WeeklyOffOTMultiplyValue.Text = "1"

        ' objError is not checked here, so this line relies on the lookup always returning at
        ' least one table.
        If objDs.Tables(0).Rows.Count > 0 Then
            Try
                txt_NormalOTMultiplyValue.Text = objDs.Tables(0).Rows(0).Item("NormalOTMultiplyBy").ToString
                txt_HolidayOTMultiplyValue.Text = objDs.Tables(0).Rows(0).Item("HolidayOTMultiplyBy").ToString
                txt_WeeklyOffOTMultiplyValue.Text = objDs.Tables(0).Rows(0).Item("WeekOffOTMultiplyBy").ToString

                txt_WorkDurationCode.Text = objDs.Tables(0).Rows(0).Item("WorkDurationTransactionCode").ToString
                txt_NormalOTCode.Text = objDs.Tables(0).Rows(0).Item("NormalOTTransactionCode").ToString
                txt_HolidayOTCode.Text = objDs.Tables(0).Rows(0).Item("HolidayOTTransactionCode").ToString
                txt_WeeklyOffOTCode.Text = objDs.Tables(0).Rows(0).Item("WeeklyOffOTTransactionCode").ToString
            Catch ex As Exception

            End Try
        End If
        

    End Sub
    ''' <summary>
    ''' Binds departments as Id/Name records for GetFilterExpressionForEmployeeArrayList, which
    ''' casts each selected item to RecordList to read its Id. An empty result leaves the list
    ''' unbound.
    ''' </summary>
    Private Sub LoadDepartment()
        Dim objDepartmentList As New ArrayList
        eTimeTrackLiteLibrary.Manage.DepartmentManagement.GetDepartmentNamesList(objDepartmentList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If objDepartmentList.Count <= 0 Then
            Else
                lst_Department.DataSource = objDepartmentList
                lst_Department.ValueMember = "Id"
                lst_Department.DisplayMember = "Name"
            End If
        End If

    End Sub
    ''' <summary>
    ''' Company names are limited by the logged-in user's company list and invisible-access flag.
    ''' The records are bound like departments, with Id values read later for the CompanyId filter.
    ''' </summary>
    Private Sub LoadCompany()
        Dim objCompanyList As New ArrayList
        Dim objRec As New RecordList
        eTimeTrackLiteLibrary.Manage.CompanyManagement.GetCompanyNamesList(objCompanyList, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If objCompanyList.Count <= 0 Then
            Else
                lst_Company.DataSource = objCompanyList
                lst_Company.ValueMember = "Id"
                lst_Company.DisplayMember = "Name"
            End If
        End If
    End Sub
    Private Sub LoadLocation()
        objError = New ErrorObj
        Dim objLocation As New ArrayList

        ' Plain strings are bound here, so SelectedValue is the text itself. The leading "All" is
        ' the sentinel the filter builder compares against to skip a location clause.
        objLocation.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetLocationFromEmployee(objLocation, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            drp_Location.DataSource = objLocation
        End If
    End Sub
    ''' <summary>
    ''' Category uses a RecordList with Id 0 for "All". The filter builder skips the category clause
    ''' when SelectedValue is 0, compared loosely with "0" under Option Strict Off.
    ''' </summary>
    Private Sub LoadCategory()
        objError = New ErrorObj
        Dim objCategoryList As New ArrayList
        Dim objrec As New RecordList
        objrec.Id = 0
        objrec.Name = "All"
        objCategoryList.Add(objrec)
        eTimeTrackLiteLibrary.Manage.CategoryManagement.GetCategoryNamesList(objCategoryList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If objCategoryList.Count <= 0 Then

            Else
                drp_Category.DataSource = objCategoryList
                drp_Category.ValueMember = "Id"
                drp_Category.DisplayMember = "Name"
            End If
        End If
    End Sub
    Private Sub LoadEmployeeType()
        objError = New ErrorObj
        Dim objEmployeeTypeList As New ArrayList
        ' Same "All" string sentinel as locations, tested in the filter builder to omit the
        ' employment-type clause.
        objEmployeeTypeList.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeementTypeFromEmployee(objEmployeeTypeList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            drp_EmployeeType.DataSource = objEmployeeTypeList
        End If
    End Sub
    Private Sub LoadDesignation()
        objError = New ErrorObj
        Dim objDesignationList As New ArrayList
        ' Same "All" string sentinel, tested in the filter builder to omit the designation clause.
        objDesignationList.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetDesignationFromEmployee(objDesignationList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            drp_Designation.DataSource = objDesignationList
        End If
    End Sub
    ''' <summary>
    ''' Builds a condition string of clauses each ending in " and ", with single quotes doubled
    ''' inside values, and always finishes with "  EmployeeId&gt;0". It returns False after showing
    ''' a message when department or company filtering is on but nothing is selected.
    ''' </summary>
    Private Function GetFilterExpressionForEmployeeArrayList(ByRef FilterExpression As String) As Boolean
        FilterExpression = ""
        If chk_FilterEmployee.Checked Then

            ' Exact matches use "=", otherwise the text is wrapped in % for a contains-style Like.
            ' Empty boxes add no clause.
            If chk_Exact.Checked Then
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

            If drp_Designation.SelectedValue <> "All" Then
                FilterExpression = FilterExpression & " Designation='" & drp_Designation.Text.Replace("'", "''") & "' and "
            End If
            If drp_Location.SelectedValue <> "All" Then
                FilterExpression = FilterExpression & " Location='" & drp_Location.Text.Replace("'", "''") & "' and "
            End If

            If drp_EmployeeType.SelectedValue <> "All" Then
                FilterExpression = FilterExpression & " EmployementType='" & drp_EmployeeType.Text.Replace("'", "''") & "' and "
            End If
            If drp_Category.SelectedValue <> "0" Then
                FilterExpression = FilterExpression & " CategoryId=" & drp_Category.SelectedValue & " and "
            End If

        End If

        If Chk_Department.Checked Then
            If lst_Department.SelectedItems.Count <> 0 Then
                Dim departmentIdstring As String = ""
                ' When every department is selected, no clause is added, which is the same as not
                ' filtering. Only a partial selection adds an In list.
                If lst_Department.SelectedItems.Count <> lst_Department.Items.Count Then

                    Dim i As Integer
                    While lst_Department.SelectedItems.Count > i
                        departmentIdstring = departmentIdstring & CType(lst_Department.SelectedItems.Item(i), RecordList).Id & ","

                        i = i + 1
                    End While
                    ' Removes the trailing comma, so selected Ids 2 and 5 give " DepartmentId
                    ' In(2,5) and ".
                    departmentIdstring = departmentIdstring.Substring(0, departmentIdstring.Length - 1)
                    FilterExpression = FilterExpression & " DepartmentId In(" & departmentIdstring & ")" & " and "
                End If
            Else

                MessageBox.Show("Please select Atleast One Department.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        End If

        If Chk_Company.Checked Then
            If lst_Company.SelectedItems.Count <> 0 Then
                Dim CompanyIdstring As String = ""
                ' As with departments, selecting all companies adds no clause; a partial selection
                ' becomes " CompanyId In(...) and ".
                If lst_Company.SelectedItems.Count <> lst_Company.Items.Count Then

                    Dim i As Integer
                    While lst_Company.SelectedItems.Count > i
                        CompanyIdstring = CompanyIdstring & CType(lst_Company.SelectedItems.Item(i), RecordList).Id & ","

                        i = i + 1
                    End While
                    CompanyIdstring = CompanyIdstring.Substring(0, CompanyIdstring.Length - 1)
                    FilterExpression = FilterExpression & " CompanyId In(" & CompanyIdstring & ")" & " and "
                End If
            Else

                MessageBox.Show("Please select Atleast One Company.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        End If
        FilterExpression = FilterExpression & "  EmployeeId>0"
        Return True
    End Function
    ''' <summary>
    ''' Both branches call CheckCompanySelection, which selects every company and disables the list
    ''' again. After ticking the box the list stays locked on all companies until the deselect
    ''' option unlocks it; only the select and deselect controls follow the checkbox state.
    ''' </summary>
    Private Sub Chk_Company_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Chk_Company.CheckedChanged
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
    ''' Same pattern as the company checkbox: the department list returns to all-selected and
    ''' disabled, and only the select and deselect controls follow the checkbox.
    ''' </summary>
    Private Sub Chk_Department_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Chk_Department.CheckedChanged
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
    ''' Applies the current state of the employee-filter checkbox at load time, because
    ''' CheckedChanged does not fire for the designer's initial value.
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
    ''' Selecting every item and disabling the list makes "all departments" the locked default; the
    ''' filter builder then adds no department clause.
    ''' </summary>
    Private Sub CheckDepartmentSelection()
        Dim count As Integer = 0
        While lst_Department.Items.Count > count
            lst_Department.SetSelected(count, True)
            count = count + 1
        End While
        lst_Department.Enabled = False
        rdo_SelectAllDepartments.Checked = True
    End Sub
    ''' <summary>
    ''' Clears every selection and unlocks the list for picking. Generating with nothing picked
    ''' triggers the "Atleast One Department" message.
    ''' </summary>
    Private Sub UnCheckDepartmentSelection()
        Dim count As Integer = 0
        While lst_Department.Items.Count > count
            lst_Department.SetSelected(count, False)
            count = count + 1
        End While
        lst_Department.Enabled = True
        rdo_DeselectAllDepartments.Checked = True
    End Sub
    ''' <summary>
    ''' Company counterpart of CheckDepartmentSelection: selects all and locks the list.
    ''' </summary>
    Private Sub CheckCompanySelection()
        Dim count As Integer = 0
        While lst_Company.Items.Count > count
            lst_Company.SetSelected(count, True)
            count = count + 1
        End While
        lst_Company.Enabled = False
        rdo_SelectAllCompanies.Checked = True
    End Sub
    ''' <summary>
    ''' Company counterpart of UnCheckDepartmentSelection: clears all and unlocks the list.
    ''' </summary>
    Private Sub UnCheckCompanySelection()
        Dim count As Integer = 0
        While lst_Company.Items.Count > count
            lst_Company.SetSelected(count, False)
            count = count + 1
        End While
        lst_Company.Enabled = True
        rdo_DeselectAllCompanies.Checked = True
    End Sub
    Private Sub lnk_SelectAllCompanies_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_SelectAllCompanies.LinkClicked
        CheckCompanySelection()
    End Sub
    Private Sub lnk_DeSelectAllDepartments_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_DeSelectAllDepartments.LinkClicked
        UnCheckDepartmentSelection()
    End Sub
    Private Sub lnk_SelectAllDepartments_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_SelectAllDepartments.LinkClicked
        CheckDepartmentSelection()
    End Sub

    Private Sub lnk_DeselectAllCompanies_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_DeselectAllCompanies.LinkClicked
        UnCheckCompanySelection()
    End Sub
    ''' <summary>
    ''' Starts with all companies and departments selected, and the select/deselect radio buttons
    ''' disabled until their filter checkbox is ticked. For the custom OT report it hides the
    ''' report-type picker and shows the date pickers and group type.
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

        If ReportName = "Custom OT Report" Then
            drp_ReportType.Visible = False
            lbl_ReportType.Visible = False
        End If

        If ReportName = "Custom OT Report" Then
            lbl_fromdate.Visible = True
            lbl_todate.Visible = True

            dtp_FromDate.Visible = True
            dtp_Todate.Visible = True
            drp_Grouptype.Visible = True
            Label2.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' The range starts in the current year and month, on the day stored in
    ''' AttendanceYearStartDate, and ends one day before the same day of the next month. A start day
    ''' of 26 in month 3 gives the 26th of month 3 to the 25th of month 4. If the date cannot be
    ''' built, the pickers are left unchanged.
    ''' </summary>
    Private Sub LoadMothlyStatusFromAndToDate()
        Try
            dtp_FromDate.Value = CDate(Now.Year & "-" & Now.Month & "-" & Main.ObjMasterSettings.AttendanceYearStartDate)
            dtp_Todate.Value = DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Month, 1, dtp_FromDate.Value))
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Recomputes the date range from the current month whenever this handler runs; the month
    ''' selection itself is not read.
    ''' </summary>
    Private Sub drp_Month_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        LoadMothlyStatusFromAndToDate()
    End Sub

    ''' <summary>
    ''' Recomputes the date range just like the month handler.
    ''' </summary>
    Private Sub drp_Year_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        LoadMothlyStatusFromAndToDate()
    End Sub

    
    ''' <summary>
    ''' Each change first re-ticks the logo option. CSV types show the employee-code digit and
    ''' zero-prefix controls and hide the logo option; only "Basic Report" shows the group-type
    ''' picker.
    ''' </summary>
    Private Sub drp_ReportType_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles drp_ReportType.SelectedIndexChanged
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

    Private Sub rdo_SelectAllCompanies_Click(sender As System.Object, e As System.EventArgs) Handles rdo_SelectAllCompanies.Click
        CheckCompanySelection()
    End Sub

    Private Sub rdo_DeselectAllCompanies_Click(sender As System.Object, e As System.EventArgs) Handles rdo_DeselectAllCompanies.Click
        UnCheckCompanySelection()
    End Sub

    Private Sub rdo_SelectAllDepartments_Click(sender As System.Object, e As System.EventArgs) Handles rdo_SelectAllDepartments.Click
        CheckDepartmentSelection()
    End Sub

    Private Sub rdo_DeselectAllDepartments_Click(sender As System.Object, e As System.EventArgs) Handles rdo_DeselectAllDepartments.Click
        UnCheckDepartmentSelection()
    End Sub

    ''' <summary>
    ''' Accepts only backspace (code 8) and the digits 0–9 by ASCII code; every other key is
    ''' swallowed.
    ''' </summary>
    Private Sub txt_LateEarlyGraceValue_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) <> 8 Then
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                e.Handled = True
            End If
        End If

    End Sub




    ''' <summary>
    ''' Allows digits, '.', and control keys such as backspace. A second '.' can still be typed,
    ''' which is why the generate handler wraps CDbl in Try.
    ''' </summary>
    Private Sub txt_NormalOTMultiplyValue_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_NormalOTMultiplyValue.KeyPress
        If Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = ".") And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same filter as the normal OT multiplier box.
    ''' </summary>
    Private Sub txt_HolidayOTMultiplyValue_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_HolidayOTMultiplyValue.KeyPress
        If Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = ".") And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same filter as the normal OT multiplier box.
    ''' </summary>
    Private Sub txt_WeeklyOffOTMultiplyValue_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_WeeklyOffOTMultiplyValue.KeyPress
        If Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = ".") And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
End Class
