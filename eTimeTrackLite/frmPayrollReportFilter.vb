' Collects filter choices for a payroll report, turns them into a filter expression, fetches the
' matching employees through the library and opens a report viewer modally. On load it fills the
' year and month combos, the company and department list boxes and the designation, location, type
' and category dropdowns, then applies defaults that depend on ReportName. The employee,
' department and company check boxes turn their groups of controls on or off and set the list
' selections. The Generate button checks the dates, calls GetFilterExpression, asks
' EmployeeManagement for employees and hands the list, date range and filter to
' frmPayrollReportViewer. The objError field is shared by the loaders and the Generate handler;
' some of them create a new instance before use and others reuse the current one.
Imports eTimeTrackLiteLibrary.Data
Imports eTimeTrackLiteLibrary.Manage
Public Class frmPayrollReportFilter
    ''' <summary>
    ''' Set by the caller before the form loads; it fills the title label, decides in LoadDefaults
    ''' and the Generate handler whether a date range replaces year and month, and is passed on to
    ''' the viewer.
    ''' </summary>
    Public ReportName As String
    ''' <summary>
    ''' Error holder filled by library calls; callers treat a non-empty Message as failure.
    ''' </summary>
    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    ''' <summary>
    ''' LoadCompany and LoadDepartment run before LoadDefaults, so LoadDefaults can clear the
    ''' first-item selection that binding gives each list box. LoadCheckBoxValues matches enable
    ''' states to the designer value of chk_FilterEmployee, because CheckedChanged does not fire on
    ''' load.
    ''' </summary>
    Private Sub frmPayrollReportFilter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadYearsDropDown(drp_Year)
        LoadMonthsDropDown(drp_Month)
        lbl_ReportName.Text = ReportName
        LoadCompany()
        LoadDepartment()
        LoadCategory()
        LoadEmployeeType()
        LoadDesignation()
        LoadLocation()
        LoadCheckBoxValues()
        LoadDefaults()
    End Sub
    ''' <summary>
    ''' Builds 40 years (i runs from 0 to 39), from Now.Year-20 to Now.Year+19, and preselects the
    ''' current year. Shared, so it needs no form instance.
    ''' </summary>
    Public Shared Sub LoadYearsDropDown(ByRef objDrp As ComboBox)
        Dim i As Integer
        Dim arrList As ArrayList
        Dim objRecord As eTimeTrackLiteLibrary.Data.Common.RecordList
        arrList = New ArrayList
        For i = 0 To 10 * 4 - 1
            objRecord = New eTimeTrackLiteLibrary.Data.Common.RecordList
            ' Id holds the numeric year, which becomes the combo's SelectedValue; Name is the
            ' displayed text.
            objRecord.Id = Now.Year - 20 + i
            objRecord.Name = CStr(Now.Year - 20 + i)
            arrList.Add(objRecord)
        Next
        objDrp.DisplayMember = "Name"
        objDrp.ValueMember = "Id"
        objDrp.DataSource = arrList
        ' Setting SelectedValue after DataSource selects the item whose Id equals the current
        ' year.
        objDrp.SelectedValue = Now.Year
    End Sub

    ''' <summary>
    ''' Builds the twelve months with Id 1 to 12 and short names, then preselects the current month.
    ''' The loop follows strNamee, so strvalue must have at least as many entries.
    ''' </summary>
    Public Sub LoadMonthsDropDown(ByRef objDrp As ComboBox)
        Dim i As Integer
        Dim strNamee As String()
        Dim strvalue As String()
        Dim objRecord As New eTimeTrackLiteLibrary.Data.Common.RecordList
        Dim arrList As New ArrayList
        strNamee = New String() {"Jan", "Feb", "Mar", "Apr", "May", "Jun", "Jul", "Aug", "Sep", "Oct", "Nov", "Dec"}
        strvalue = New String() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"}
        ' Value and display members are set before DataSource, so the binding uses Id and Name
        ' from the start.
        objDrp.ValueMember = "Id"
        objDrp.DisplayMember = "Name"
        For i = 0 To strNamee.Length - 1
            objRecord = New eTimeTrackLiteLibrary.Data.Common.RecordList
            objRecord.Id = CInt(strvalue.GetValue(i))
            objRecord.Name = strNamee.GetValue(i).ToString
            arrList.Add(objRecord)
            objRecord = Nothing
        Next
        objDrp.DataSource = arrList
        ' Now.Month is 1 to 12, matching the Ids, so the current month is selected.
        objDrp.SelectedValue = Now.Month
    End Sub
    ''' <summary>
    ''' Turns every employee-specific filter control on or off together. The same block is in
    ''' LoadCheckBoxValues, and the two must list the same controls.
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
    ''' Binds departments as RecordList items. GetFilterExpression casts the selected items to
    ''' RecordList to read Id, so the library must supply that type. If the list is empty the list
    ''' box stays unbound.
    ''' </summary>
    Private Sub LoadDepartment()
        Dim DepartmentList As New ArrayList
        eTimeTrackLiteLibrary.Manage.DepartmentManagement.GetDepartmentNamesList(DepartmentList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If DepartmentList.Count > 0 Then
                lst_Department.DataSource = DepartmentList
                lst_Department.ValueMember = "Id"
                lst_Department.DisplayMember = "Name"
            End If
        End If
    End Sub
    ''' <summary>
    ''' The company list is limited by the logged-in user's AccessInvisible flag and CompanyIdList.
    ''' Items must be RecordList objects, because the filter builder reads their Id.
    ''' </summary>
    Private Sub LoadCompany()
        Dim CompanyList As New ArrayList
        Dim blankobjRecord As New eTimeTrackLiteLibrary.Data.Common.RecordList

        eTimeTrackLiteLibrary.Manage.CompanyManagement.GetCompanyNamesList(CompanyList, objLoginUser.AccessInvisible, objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If CompanyList.Count > 0 Then
                lst_Company.DataSource = CompanyList
                lst_Company.ValueMember = "Id"
                lst_Company.DisplayMember = "Name"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Locations are plain strings with no value member, so SelectedValue is the string itself. The
    ''' filter code relies on that when it compares against "All".
    ''' </summary>
    Private Sub LoadLocation()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim arrList As New ArrayList

        ' "All" goes in first, so index 0 means no location filter; the library adds the real
        ' values after it.
        arrList.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetLocationFromEmployee(arrList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_Location.DataSource = arrList
        End If
    End Sub
    ''' <summary>
    ''' Unlike the string lists, categories are RecordList items. The "All" entry has Id 0, and the
    ''' filter treats a SelectedValue of "0" as no category filter.
    ''' </summary>
    Private Sub LoadCategory()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim arrList As New ArrayList
        Dim objRecord As New eTimeTrackLiteLibrary.Data.Common.RecordList
        objRecord.Id = 0
        objRecord.Name = "All"
        arrList.Add(objRecord)
        eTimeTrackLiteLibrary.Manage.CategoryManagement.GetCategoryNamesList(arrList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' The "All" record was added first, so the count is at least 1 and this branch always
            ' binds when no error is reported.
            If arrList.Count > 0 Then
                drp_Category.DataSource = arrList
                drp_Category.ValueMember = "Id"
                drp_Category.DisplayMember = "Name"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as LoadLocation: string items with "All" first, so SelectedValue is the text.
    ''' </summary>
    Private Sub LoadEmployeeType()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim arrList As New ArrayList
        arrList.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeementTypeFromEmployee(arrList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_EmployeeType.DataSource = arrList
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as LoadLocation for designations; "All" at index 0 means no designation filter.
    ''' </summary>
    Private Sub LoadDesignation()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim arrList As New ArrayList
        arrList.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetDesignationFromEmployee(arrList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_Designation.DataSource = arrList
        End If
    End Sub
    ''' <summary>
    ''' Clears FilterExpression, then builds the same clauses as GetFilterExpression except that it
    ''' adds no company clause when the company check box is off. Each clause ends in " and ", and
    ''' the final "EmployeeId&gt;0" closes the chain. For example, code E1 with inexact match and
    ''' departments 3 and 5 gives " EmployeeCode Like '%E1%' and  DepartmentId In(3,5) and
    ''' EmployeeId&gt;0".
    ''' </summary>
    Private Function GetFilterExpressionForEmployeeArrayList(ByRef FilterExpression As String) As Boolean
        FilterExpression = ""
        '---------Employee Filter-----------
        If chk_FilterEmployee.Checked = True Then
            If chk_Exact.Checked = True Then
                ' Single quotes are doubled so a name like O'Neil keeps the quoted literal intact.
                If txt_EmployeeCode.Text <> "" Then FilterExpression = FilterExpression & " EmployeeCode='" & txt_EmployeeCode.Text.Replace("'", "''") & "' and "
                If txt_EmployeeName.Text <> "" Then FilterExpression = FilterExpression & " EmployeeName='" & txt_EmployeeName.Text.Replace("'", "''") & "' and "
            Else
                If txt_EmployeeCode.Text <> "" Then FilterExpression = FilterExpression & " EmployeeCode Like '%" & txt_EmployeeCode.Text.Replace("'", "''") & "%' and "
                If txt_EmployeeName.Text <> "" Then FilterExpression = FilterExpression & " EmployeeName Like '%" & txt_EmployeeName.Text.Replace("'", "''") & "%' and "
            End If
            ' The first item of these string lists is the literal "All", added before the library
            ' fills the rest. Any other pick is matched exactly.
            If drp_Designation.SelectedValue <> "All" Then FilterExpression = FilterExpression & " Designation='" & drp_Designation.Text.Replace("'", "''") & "' and "
            If drp_Location.SelectedValue <> "All" Then FilterExpression = FilterExpression & " Location='" & drp_Location.Text.Replace("'", "''") & "' and "
            If drp_EmployeeType.SelectedValue <> "All" Then FilterExpression = FilterExpression & " EmployementType='" & drp_EmployeeType.Text.Replace("'", "''") & "' and "
            ' CategoryId is numeric, so the value goes in without quotes.
            If drp_Category.SelectedValue <> "0" Then FilterExpression = FilterExpression & " CategoryId=" & drp_Category.SelectedValue & " and "
        End If
        '----------Filter Department----------------
        If Chk_Department.Checked = True Then
            Dim i As Integer
            Dim strDepartment As String
            ' An enabled department filter with nothing selected shows a message and returns
            ' False, and the caller then stops.
            If lst_Department.SelectedItems.Count <> 0 Then
                strDepartment = ""
                For i = 0 To lst_Department.SelectedItems.Count - 1
                    strDepartment += CType(lst_Department.SelectedItems.Item(i), eTimeTrackLiteLibrary.Data.Common.RecordList).Id & ","
                Next
                ' Removes the trailing comma, so "3,5," becomes "3,5" inside In(...).
                strDepartment = strDepartment.Substring(0, strDepartment.Length - 1)
                FilterExpression &= " DepartmentId In(" & strDepartment & ") and "
            Else
                MessageBox.Show("Please select Atleast One Department.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

        End If
        '------End Filter Department----------------
        '-----------Filter Company--------------
        If Chk_Company.Checked = True Then
            Dim i As Integer
            Dim strCompany As String
            If lst_Company.SelectedItems.Count <> 0 Then
                strCompany = ""
                For i = 0 To lst_Company.SelectedItems.Count - 1
                    strCompany += CType(lst_Company.SelectedItems.Item(i), eTimeTrackLiteLibrary.Data.Common.RecordList).Id & ","
                Next
                strCompany = strCompany.Substring(0, strCompany.Length - 1)
                FilterExpression &= " CompanyId In(" & strCompany & ") and "
            Else
                MessageBox.Show("Please select Atleast One Company.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        End If
        ' Closes the chain of trailing " and " clauses; with no filters at all the expression is
        ' just this clause.
        FilterExpression &= "EmployeeId>0"
        Return True
    End Function

    ''' <summary>
    ''' Checking selects every company and enables the select/deselect links; unchecking clears the
    ''' selection and disables the list and links.
    ''' </summary>
    Private Sub Chk_Company_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Company.CheckedChanged
        If Chk_Company.Checked = True Then
            lst_Company.Enabled = True
            '----Chk Company selection----------
            CheckCompanySelection()
            lnk_SelectAllCompanies.Enabled = True
            lnk_DeselectAllCompanies.Enabled = True
        Else
            lst_Company.Enabled = False
            '----UnChk Company selection----------
            UnCheckCompanySelection()
            lnk_SelectAllCompanies.Enabled = False
            lnk_DeselectAllCompanies.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the company handler for departments: checking selects all, unchecking clears and
    ''' disables.
    ''' </summary>
    Private Sub Chk_Department_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Department.CheckedChanged
        If Chk_Department.Checked = True Then
            lst_Department.Enabled = True
            '----Chk Department selection----------
            CheckDepartmentSelection()
            lnk_SelectAllDepartments.Enabled = True
            lnk_DeSelectAllDepartments.Enabled = True
        Else
            lst_Department.Enabled = False
            '----UnChk Department selection----------
            UnCheckDepartmentSelection()
            lnk_SelectAllDepartments.Enabled = False
            lnk_DeSelectAllDepartments.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Applies the check box's starting state to the employee controls at load, because the change
    ''' handler only runs when the value changes.
    ''' </summary>
    Private Sub LoadCheckBoxValues()
        '----------Employee Filter----------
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
        '----------End Employee Filter-----------------

    End Sub
    ''' <summary>
    ''' Calls SetSelected for every index; in a multi-select list box this leaves every item
    ''' selected.
    ''' </summary>
    Private Sub CheckDepartmentSelection()
        Dim i As Integer
        For i = 0 To lst_Department.Items.Count - 1
            lst_Department.SetSelected(i, True)
        Next
    End Sub
    ''' <summary>
    ''' Clears every selection; used when the box is unchecked, by the deselect link and by
    ''' LoadDefaults.
    ''' </summary>
    Private Sub UnCheckDepartmentSelection()
        Dim i As Integer
        For i = 0 To lst_Department.Items.Count - 1
            lst_Department.SetSelected(i, False)
        Next
    End Sub
    Private Sub CheckCompanySelection()
        Dim i As Integer
        For i = 0 To lst_Company.Items.Count - 1
            lst_Company.SetSelected(i, True)
        Next
    End Sub
    Private Sub UnCheckCompanySelection()
        Dim i As Integer
        For i = 0 To lst_Company.Items.Count - 1
            lst_Company.SetSelected(i, False)
        Next
    End Sub

    ''' <summary>
    ''' The select and deselect links only call the helpers; they do not change the check box state.
    ''' </summary>
    Private Sub lnk_SelectAllCompanies_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_SelectAllCompanies.LinkClicked
        '----Chk Company selection----------
        CheckCompanySelection()
    End Sub
    Private Sub lnk_DeSelectAllDepartments_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_DeSelectAllDepartments.LinkClicked
        '----UnChk Department selection----------
        UnCheckDepartmentSelection()
    End Sub

    Private Sub lnk_SelectAllDepartments_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_SelectAllDepartments.LinkClicked
        '----Chk Department selection----------
        CheckDepartmentSelection()
    End Sub

    Private Sub lnk_DeselectAllCompanies_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_DeselectAllCompanies.LinkClicked
        '----UnChk Company selection----------
        UnCheckCompanySelection()
    End Sub
    ''' <summary>
    ''' Clears the selection that binding put on the first company and department. For the loan and
    ''' reimbursement reports it hides the year and month pickers and shows a date range whose start
    ''' is one month before now.
    ''' </summary>
    Private Sub LoadDefaults()
        UnCheckCompanySelection()
        UnCheckDepartmentSelection()
        If (ReportName = "Loan Details Report") Or (ReportName = "Reimbursement Details Report") Then
            Label1.Visible = True
            Label10.Visible = True
            Dtp_FromDate.Visible = True
            Dtp_FromDate.Value = DateAdd(DateInterval.Month, -1, Now)
            Dtp_Todate.Visible = True
            lbl_Month.Visible = False
            lbl_selectYear.Visible = False
            drp_Year.Visible = False
            drp_Month.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' The button stays disabled while the report is prepared, and each exit path turns it back on
    ''' so a second click cannot start a parallel run.
    ''' </summary>
    Private Sub btn_GenerateReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_GenerateReport.Click
        btn_GenerateReport.Enabled = False
        Dim strDate As String
        ' Joins year, month and day 1 into a string such as "Y 3 1", parses it with CDate and
        ' formats it as yyyy-MM-dd, giving the first of the chosen month.
        strDate = CDate(drp_Year.SelectedValue & " " & drp_Month.SelectedValue & " 1").ToString("yyyy-MM-dd")
        ' Compares dates only, with time of day removed. The check runs for every report, even
        ' when the date pickers are hidden.
        If CDate(Dtp_FromDate.Value.ToString("yyyy-MM-dd")) > CDate(Dtp_Todate.Value.ToString("yyyy-MM-dd")) Then
            MessageBox.Show("From Date should be less than To Date.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            btn_GenerateReport.Enabled = True
            Exit Sub
        End If
        ' Starts empty because GetFilterExpression appends to the string it receives without
        ' clearing it.
        Dim strFilterExpression As String = ""
        Dim objPayrollReportViewer As New frmPayrollReportViewer
        Dim objEmployeeList As New ArrayList
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        ' A False result means a selection message was already shown, so the Else branch only
        ' turns the button back on.
        If GetFilterExpression(strFilterExpression) = True Then
            ' The company list and access flag go in with the filter expression; the employees
            ' found are added to objEmployeeList.
            eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeeDetailsInArraylist(objLoginUser.CompanyIdList, objLoginUser.AccessInvisible, strFilterExpression, objEmployeeList, objError, Nothing)
            If objError.Message = "" Then
                ' An empty result stops with a message rather than opening an empty viewer.
                If objEmployeeList.Count <= 0 Then
                    MessageBox.Show("No Record Found", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    btn_GenerateReport.Enabled = True
                    Exit Sub
                End If
            Else
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                btn_GenerateReport.Enabled = True
                Exit Sub
            End If
            objPayrollReportViewer.ReportName = Me.ReportName
            objPayrollReportViewer.objEmployeeList = objEmployeeList
            objPayrollReportViewer.FromDate = strDate
            ' Last day of the month: add one month to the first day, then subtract one day. The
            ' first of February goes to the first of March and back to the 28th or 29th.
            objPayrollReportViewer.ToDate = (DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Month, 1, CDate(strDate)))).ToString("yyyy-MM-dd")
            ' These two reports use the picker range instead, widened to whole days with 00:00:00
            ' and 23:59:59.
            If (Me.ReportName = "Loan Details Report") Or (Me.ReportName = "Reimbursement Details Report") Then
                objPayrollReportViewer.FromDate = Dtp_FromDate.Value.ToString("yyyy-MM-dd") & " " & "00:00:00"
                objPayrollReportViewer.ToDate = Dtp_Todate.Value.ToString("yyyy-MM-dd") & " " & "23:59:59"
            End If


            ' ShowDialog blocks until the viewer closes, so Dispose runs only after the user is
            ' done with it.
            objPayrollReportViewer.Owner = Me
            objPayrollReportViewer.FilterExpression = strFilterExpression
            objPayrollReportViewer.BringToFront()
            objPayrollReportViewer.ShowDialog()
            objPayrollReportViewer.Dispose()
        Else
            btn_GenerateReport.Enabled = True
            Exit Sub
        End If
        btn_GenerateReport.Enabled = True

    End Sub
    ''' <summary>
    ''' Appends to the caller's string without clearing it first. Its clauses match
    ''' GetFilterExpressionForEmployeeArrayList, with one difference: when the company filter is off
    ''' it still limits the results to the user's companies.
    ''' </summary>
    Private Function GetFilterExpression(ByRef FilterExpression As String) As Boolean
        '---------Employee Filter-----------
        If chk_FilterEmployee.Checked = True Then
            If chk_Exact.Checked = True Then
                If txt_EmployeeCode.Text <> "" Then FilterExpression = FilterExpression & " EmployeeCode='" & txt_EmployeeCode.Text.Replace("'", "''") & "' and "
                If txt_EmployeeName.Text <> "" Then FilterExpression = FilterExpression & " EmployeeName='" & txt_EmployeeName.Text.Replace("'", "''") & "' and "
            Else
                If txt_EmployeeCode.Text <> "" Then FilterExpression = FilterExpression & " EmployeeCode Like '%" & txt_EmployeeCode.Text.Replace("'", "''") & "%' and "
                If txt_EmployeeName.Text <> "" Then FilterExpression = FilterExpression & " EmployeeName Like '%" & txt_EmployeeName.Text.Replace("'", "''") & "%' and "
            End If
            If drp_Designation.SelectedValue <> "All" Then FilterExpression = FilterExpression & " Designation='" & drp_Designation.Text.Replace("'", "''") & "' and "
            If drp_Location.SelectedValue <> "All" Then FilterExpression = FilterExpression & " Location='" & drp_Location.Text.Replace("'", "''") & "' and "
            If drp_EmployeeType.SelectedValue <> "All" Then FilterExpression = FilterExpression & " EmployementType='" & drp_EmployeeType.Text.Replace("'", "''") & "' and "
            If drp_Category.SelectedValue <> "0" Then FilterExpression = FilterExpression & " CategoryId=" & drp_Category.SelectedValue & " and "
        End If
        '----------Filter Department----------------
        If Chk_Department.Checked = True Then
            Dim i As Integer
            Dim strDepartment As String
            If lst_Department.SelectedItems.Count <> 0 Then
                strDepartment = ""
                For i = 0 To lst_Department.SelectedItems.Count - 1
                    strDepartment += CType(lst_Department.SelectedItems.Item(i), eTimeTrackLiteLibrary.Data.Common.RecordList).Id & ","
                Next
                strDepartment = strDepartment.Substring(0, strDepartment.Length - 1)
                FilterExpression &= " DepartmentId In(" & strDepartment & ") and "
            Else
                MessageBox.Show("Please select Atleast One Department.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

        End If
        '------End Filter Department----------------
        '-----------Filter Company--------------
        If Chk_Company.Checked = True Then
            Dim i As Integer
            Dim strCompany As String
            If lst_Company.SelectedItems.Count <> 0 Then
                strCompany = ""
                For i = 0 To lst_Company.SelectedItems.Count - 1
                    strCompany += CType(lst_Company.SelectedItems.Item(i), eTimeTrackLiteLibrary.Data.Common.RecordList).Id & ","
                Next
                strCompany = strCompany.Substring(0, strCompany.Length - 1)
                FilterExpression &= " CompanyId In(" & strCompany & ") and "
            Else
                MessageBox.Show("Please select Atleast One Company.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        Else
            ' With no company filter chosen, objLoginUser.CompanyIdList is used as the In list, so
            ' results stay within the companies the user can reach.
            FilterExpression &= " CompanyId In(" & objLoginUser.CompanyIdList & ") and "
        End If
        ' Closes the chain of " and " clauses, so every path that returns True ends in a complete
        ' expression.
        FilterExpression &= "EmployeeId>0"
        Return True
    End Function

    ''' <summary>
    ''' Only closes the form; nothing chosen on it is kept.
    ''' </summary>
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
End Class
