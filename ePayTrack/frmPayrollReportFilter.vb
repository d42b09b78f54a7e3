' Collects payroll report options from the user and opens the report viewer with the matching
' employees. On load, the year, month, company, department, category, employee type, designation
' and location lists are filled, the filter controls are enabled or disabled to match their
' checkboxes, and LoadDefaults clears the list selections and, for the two date-range reports,
' swaps the month picker for from/to date pickers. On Generate, GetFilterExpression turns the
' checked filters into a row-filter string, the employee list is fetched with it, and the viewer
' gets the list, the filter, the date range and the logo flag. The shared objError field carries
' failures back from every library call.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Report

''' <summary>
''' ReportName must be set by the caller before the form is shown, because Load copies it to the
''' label and LoadDefaults and btn_GenerateReport compare it against the two date-range report
''' names.
''' </summary>
Public Class frmPayrollReportFilter
    ''' <summary>
    ''' Shared error holder that each library call fills in; a non-empty Message is treated as
    ''' failure. LoadCategory, LoadEmployeeType, LoadDesignation, LoadLocation and
    ''' btn_GenerateReport replace it with a fresh object before their call, so an earlier message
    ''' is not read as a new failure.
    ''' </summary>
    Dim objError As New Data.Common.ErrorObj
    ''' <summary>
    ''' ReportName To be display  
    ''' </summary>
    Public ReportName As String
#Region "Form Events"

    ''' <summary>
    ''' Order matters: every list must be bound before LoadDefaults runs, since its deselect loops
    ''' walk the bound items, and ReportName must already be set for the label and for LoadDefaults.
    ''' </summary>
    Private Sub frmPayrollReportFilter_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadYearsDropDown(drp_Year)
        LoadMonthsDropDown(drp_Month)

        lbl_ReportName.Text = ReportName

        LoadCompany()
        LoadDepartment()
        LoadCategory()
        LoadEmployeeType()
        LoadDesignation()
        LoadLocation()
        ''When form is loaded  disble all filters and then automatinally check the filter .
        LoadCheckBoxValues()
        LoadDefaults()
    End Sub

    ''' <summary>
    ''' Loading Year drp downs
    ''' </summary>
    ''' <param name="objDrp"> ByRef ComBobox</param>
    ''' <remarks></remarks>
    Public Shared Sub LoadYearsDropDown(ByRef objDrp As ComboBox)
        ' Builds 40 years centred on today: for current year Y the entries run from Y-20 up to
        ' Y+19, each with Id and Name both equal to that year, and Y itself is selected.
        Dim i As Integer = 0
        Dim ISList As New ArrayList
        For i = 0 To 40 - 1
            Dim objRecord As New Data.Common.RecordList
            objRecord.Id = Now.Year - 20 + i
            objRecord.Name = CStr(Now.Year - 20 + i)
            ISList.Add(objRecord)
        Next
        ' DisplayMember and ValueMember are set before DataSource, so SelectedValue is the integer
        ' Id as soon as binding happens and the current year can be selected by value.
        objDrp.DisplayMember = "Name"
        objDrp.ValueMember = "Id"
        objDrp.DataSource = ISList
        objDrp.SelectedValue = Now.Year
    End Sub

    ''' <summary>
    '''  Loading months 
    ''' </summary>
    ''' <param name="objDrp"> ByRef ComBoBox</param>
    ''' <remarks></remarks>
    Public Sub LoadMonthsDropDown(ByRef objDrp As ComboBox)
        ' Pairs each month abbreviation with its number, so selecting "Mar" gives SelectedValue 3;
        ' the two arrays must stay the same length and order, since they are read by the same
        ' index.
        Dim objRecord As New Data.Common.RecordList
        Dim objMonthArray As New ArrayList
        Dim arrMonths() As String = {"Jan", "Feb", "Mar", "Apr", "May", "Jun", "Jul", "Aug", "Sep", "Oct", "Nov", "Dec"}
        Dim arrMonthValues() As String = {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"}
        objDrp.ValueMember = "Id"
        objDrp.DisplayMember = "Name"
        Dim index As Integer
        For index = 0 To arrMonths.Length - 1
            objRecord = New Data.Common.RecordList()
            objRecord.Id = CInt(arrMonthValues.GetValue(index))
            objRecord.Name = arrMonths.GetValue(index).ToString
            objMonthArray.Add(objRecord)
            objRecord = Nothing
        Next
        objDrp.DataSource = objMonthArray
        ' Preselects the current month by its number, which matches an Id because Ids run 1 to 12.
        objDrp.SelectedValue = Now.Month
    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' Enables or disables every employee-level filter control (code, name, exact match, category,
    ''' designation, type, location) together, keeping the UI in step with GetFilterExpression,
    ''' which only reads those controls while this checkbox is checked.
    ''' </summary>
    Private Sub chk_FilterEmployee_CheckedChanged(sender As Object, e As EventArgs) Handles chk_FilterEmployee.CheckedChanged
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

#Region "Load"

    ''' <summary>
    ''' Fills the department list from the library; on failure the message is shown and the list
    ''' stays unbound, and an empty result also leaves it unbound, so the select-all loops then find
    ''' no items.
    ''' </summary>
    Private Sub LoadDepartment()
        Dim objList As New ArrayList
        Manage.DepartmentManagement.GetDepartmentNamesList(objList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If objList.Count > 0 Then
            Me.lst_Department.DataSource = objList
            Me.lst_Department.ValueMember = "Id"
            Me.lst_Department.DisplayMember = "Name"
        End If
    End Sub

    ''' <summary>
    ''' Company names come filtered by the login user's company list and invisible-access setting,
    ''' so the list only offers companies that call returns for this user.
    ''' </summary>
    Private Sub LoadCompany()
        Dim objList As New ArrayList
        Dim objRecord As New Data.Common.RecordList

        Manage.CompanyManagement.GetCompanyNamesList(objList, objLoginUser.AccessInvisible, objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If objList.Count > 0 Then
            Me.lst_Company.DataSource = objList
            Me.lst_Company.ValueMember = "Id"
            Me.lst_Company.DisplayMember = "Name"
        End If
    End Sub

    ''' <summary>
    ''' Location, employee type and designation lists are plain strings with "All" added first; with
    ''' no ValueMember, SelectedValue is the string itself, which is why GetFilterExpression
    ''' compares these three against "All".
    ''' </summary>
    Private Sub LoadLocation()
        objError = New Data.Common.ErrorObj
        Dim ISList As New ArrayList
        ISList.Add("All")
        Manage.EmployeeManagement.GetLocationFromEmployee(ISList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        drp_Location.DataSource = ISList
    End Sub

    ''' <summary>
    ''' The category list holds records with a leading "All" entry whose Id is 0, so an unfiltered
    ''' category shows up as SelectedValue 0, the value GetFilterExpression skips.
    ''' </summary>
    Private Sub LoadCategory()
        objError = New Data.Common.ErrorObj()
        Dim objList As New ArrayList
        Dim objRecord As New Data.Common.RecordList()
        objRecord.Id = 0
        objRecord.Name = "All"
        objList.Add(objRecord)

        Manage.CategoryManagement.GetCategoryNamesList(objList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If objList.Count > 0 Then
            drp_Category.DataSource = objList
            drp_Category.ValueMember = "Id"
            drp_Category.DisplayMember = "Name"
        End If

    End Sub

    Private Sub LoadEmployeeType()
        objError = New Data.Common.ErrorObj
        Dim ISList As New ArrayList
        ISList.Add("All")
        Manage.EmployeeManagement.GetEmployeementTypeFromEmployee(ISList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        drp_EmployeeType.DataSource = ISList
    End Sub

    Private Sub LoadDesignation()
        objError = New Data.Common.ErrorObj
        Dim ISList As New ArrayList
        ISList.Add("All")
        Manage.EmployeeManagement.GetDesignationFromEmployee(ISList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        drp_Designation.DataSource = ISList
    End Sub

    ''' <summary>
    ''' Builds the same filter as GetFilterExpression, except that it clears FilterExpression first
    ''' and adds no company clause when Chk_Company is unchecked; it returns False, after telling
    ''' the user, when a checked department or company list has nothing selected.
    ''' </summary>
    Private Function GetFilterExpressionForEmployeeArrayList(ByRef FilterExpression As String) As Boolean
        FilterExpression = ""
        ''Filter on the basis Employee is done in employeeform.

        If chk_FilterEmployee.Checked = True Then
            If chk_Exact.Checked = True Then
                If txt_EmployeeCode.Text <> "" Then
                    ' Single quotes in user text are doubled so the value stays inside its quoted
                    ' literal: O'Neil becomes 'O''Neil'.
                    FilterExpression = FilterExpression & " EmployeeCode='" & txt_EmployeeCode.Text.Replace("'", "''") & "' and "
                End If
                If txt_EmployeeName.Text <> "" Then
                    FilterExpression = FilterExpression & " EmployeeName='" & txt_EmployeeName.Text.Replace("'", "''") & "' and "
                End If
            Else
                If txt_EmployeeCode.Text <> "" Then
                    ' Without exact match, code and name become substring matches; typing E01 adds
                    ' " EmployeeCode Like '%E01%' and ".
                    FilterExpression = FilterExpression & " EmployeeCode Like '%" & txt_EmployeeCode.Text.Replace("'", "''") & "%' and "
                End If
                If txt_EmployeeName.Text <> "" Then
                    FilterExpression = FilterExpression & " EmployeeName Like '%" & txt_EmployeeName.Text.Replace("'", "''") & "%' and "
                End If
            End If
            ' Designation, location and type filters use the dropdown Text for the value, which
            ' for these string lists is the same as the selected item.
            If drp_Designation.SelectedValue <> "All" Then
                FilterExpression = FilterExpression & " Designation='" & drp_Designation.Text.Replace("'", "''") & "' and "
            End If
            If drp_Location.SelectedValue <> "All" Then
                FilterExpression = FilterExpression & " Location='" & drp_Location.Text.Replace("'", "''") & "' and "
            End If
            If drp_EmployeeType.SelectedValue <> "All" Then
                FilterExpression = FilterExpression & " EmployementType='" & drp_EmployeeType.Text.Replace("'", "''") & "' and "
            End If
            ' CategoryId is a numeric column, so the Id is appended without quotes.
            If drp_Category.SelectedValue <> "0" Then
                FilterExpression = FilterExpression & " CategoryId=" & drp_Category.SelectedValue & " and "
            End If
        Else

        End If

        If Chk_Department.Checked Then

            Dim ISDeptList As String
            Dim j As Integer
            If lst_Department.SelectedItems.Count() <> 0 Then
                ISDeptList = ""
                While lst_Department.SelectedItems.Count > j
                    ' Joins the Ids of the selected department records with commas; the cast
                    ' assumes every item is a RecordList, as LoadDepartment binds.
                    ISDeptList = ISDeptList & CType(lst_Department.SelectedItems.Item(j), Data.Common.RecordList).Id & ","
                    j = j + 1
                End While
                ' Drops the trailing comma; safe here because at least one Id was appended, so
                ' departments 3 and 5 give "3,5".
                ISDeptList = ISDeptList.Substring(0, ISDeptList.Length - 1)
                FilterExpression = FilterExpression & " DepartmentId In(" & ISDeptList & ") and "
            Else
                MessageBox.Show("Please select Atleast One Department.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        Else
        End If

        If Chk_Company.Checked Then
            Dim ISCompList As String
            Dim Cmpindex As Integer
            If lst_Company.SelectedItems.Count() <> 0 Then
                ISCompList = ""
                While lst_Company.SelectedItems.Count > Cmpindex
                    ISCompList = ISCompList & CType(lst_Company.SelectedItems.Item(Cmpindex), Data.Common.RecordList).Id & ","
                    Cmpindex = Cmpindex + 1
                End While
                ISCompList = ISCompList.Substring(0, ISCompList.Length - 1)

                FilterExpression = FilterExpression & " CompanyId In(" & ISCompList & ") and "
            Else
                MessageBox.Show("Please select Atleast One Company.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        Else
        End If
        ' Every clause above ends in " and ", so this final always-true condition closes the chain
        ' and also makes the expression valid when no filters were added.
        FilterExpression = FilterExpression & "EmployeeId>0"
        Return True
    End Function

#End Region

#Region "Function"

    ''' <summary>
    ''' Checking the company box selects every company and unlocks the list and its links;
    ''' unchecking clears the selection and locks them, so GetFilterExpression never reads a stale
    ''' company choice.
    ''' </summary>
    Private Sub Chk_Company_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Company.CheckedChanged
        If Chk_Company.Checked = True Then
            lst_Company.Enabled = True
            CheckCompanySelection()
            lnk_SelectAllCompanies.Enabled = True
            lnk_DeselectAllCompanies.Enabled = True
        Else
            lst_Company.Enabled = False
            UnCheckCompanySelection()
            lnk_SelectAllCompanies.Enabled = False
            lnk_DeselectAllCompanies.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the company checkbox, applied to the department list and its select/deselect
    ''' links.
    ''' </summary>
    Private Sub Chk_Department_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Department.CheckedChanged
        If Chk_Department.Checked = True Then
            lst_Department.Enabled = True
            CheckDepartmentSelection()
            lnk_SelectAllDepartments.Enabled = True
            lnk_DeSelectAllDepartments.Enabled = True
        Else
            lst_Department.Enabled = False
            UnCheckDepartmentSelection()
            lnk_SelectAllDepartments.Enabled = False
            lnk_DeSelectAllDepartments.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Repeats the chk_FilterEmployee toggle so the controls match whatever state that checkbox
    ''' starts in when the form loads, without waiting for a CheckedChanged event.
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
    ''' Selects each item in turn by index; the list must allow multiple selection for all items to
    ''' stay selected.
    ''' </summary>
    Private Sub CheckDepartmentSelection()
        Dim index As Integer
        index = 0
        While lst_Department.Items.Count > index
            lst_Department.SetSelected(index, True)
            index = index + 1
        End While
    End Sub

    Private Sub UnCheckDepartmentSelection()
        Dim index As Integer
        index = 0
        While lst_Department.Items.Count > index
            lst_Department.SetSelected(index, False)
            index = index + 1
        End While
    End Sub

    Private Sub CheckCompanySelection()
        Dim index As Integer
        index = 0
        While lst_Company.Items.Count > index
            lst_Company.SetSelected(index, True)
            index = index + 1
        End While
    End Sub

    Private Sub UnCheckCompanySelection()
        Dim index As Integer
        index = 0
        While lst_Company.Items.Count > index
            lst_Company.SetSelected(index, False)
            index = index + 1
        End While
    End Sub

    Private Sub lnk_SelectAllCompanies_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_SelectAllCompanies.LinkClicked
        CheckCompanySelection()
    End Sub

    Private Sub lnk_DeSelectAllDepartments_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_DeSelectAllDepartments.LinkClicked
        UnCheckDepartmentSelection()
    End Sub

    Private Sub lnk_SelectAllDepartments_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_SelectAllDepartments.LinkClicked
        CheckDepartmentSelection()
    End Sub

    Private Sub lnk_DeselectAllCompanies_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_DeselectAllCompanies.LinkClicked
        UnCheckCompanySelection()
    End Sub

    ''' <summary>
    ''' Clears whatever selection the company and department lists hold after binding, so the form
    ''' starts with nothing picked.
    ''' </summary>
    Private Sub LoadDefaults()
        '' default settings form 

        'UnCheck Company 
        UnCheckCompanySelection()
        'UnCheck Department
        UnCheckDepartmentSelection()

        ' Only the Loan Details and Reimbursement Details reports use a free date range: their
        ' pickers are shown with From defaulting to one month before now, and the year and month
        ' pickers are hidden.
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
    ''' Generates the report: validates the date pickers, builds the filter, fetches the matching
    ''' employees and shows the viewer modally. The button is disabled for the whole run and
    ''' re-enabled on every exit path, so a second click cannot open a second viewer.
    ''' </summary>
    Private Sub btn_GenerateReport_Click(sender As Object, e As EventArgs) Handles btn_GenerateReport.Click
        Dim strShowLogo As String = "N"
        If chk_ShowCompanyLogo.Checked = True Then
            strShowLogo = "Y"
        End If

        btn_GenerateReport.Enabled = False
        Dim FromDate As String = ""
        ' Composes the first day of the chosen month from the year and month Ids, for example year
        ' Y and month 3 give the string "Y 3 1", which CDate parses and formats back as
        ' yyyy-MM-dd.
        FromDate = CDate(drp_Year.SelectedValue & " " & drp_Month.SelectedValue & " 1").ToString("yyyy-MM-dd")
        ' The pickers are compared by date only, since time of day is dropped by formatting before
        ' conversion; this check runs for every report, whether or not the pickers are visible.
        If CDate(Dtp_FromDate.Value.ToString("yyyy-MM-dd")) > CDate(Dtp_Todate.Value.ToString("yyyy-MM-dd")) Then
            MessageBox.Show("From Date should be less than To Date.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            btn_GenerateReport.Enabled = True
            Exit Sub
        End If
        Dim FilterExpression As String = ""
        Dim objReport As New frmPayrollReportViewer
        Dim objEmployeeList As ArrayList = New ArrayList
        objError = New Data.Common.ErrorObj
        ' FilterExpression starts as "" because GetFilterExpression appends to the value it is
        ' given rather than clearing it.
        If GetFilterExpression(FilterExpression) Then
            ' The employee query is limited by the login user's company list and invisible-access
            ' setting on top of the built filter.
            Manage.EmployeeManagement.GetEmployeeDetailsInArraylist(objLoginUser.CompanyIdList, objLoginUser.AccessInvisible, _
                                                               FilterExpression, objEmployeeList, objError, Nothing)
            If objError.Message = "" Then
                ' An empty result stops here with a message, so the viewer never opens without
                ' employees.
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
            objReport.ReportName = ReportName
            objReport.objEmployeeList = objEmployeeList
            objReport.FromDate = FromDate
            ' ToDate is the last day of the chosen month: add one month to the first, then step
            ' back a day, so the first of February in a 28-day year gives the 28th.
            objReport.ToDate = DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Month, 1, CDate(FromDate))).ToString("yyyy-MM-dd")

            ' For the two date-range reports the month range is replaced by the picker dates,
            ' widened to cover whole days from 00:00:00 to 23:59:59.
            If (ReportName = "Loan Details Report") Or (ReportName = "Reimbursement Details Report") Then
                objReport.FromDate = Dtp_FromDate.Value.ToString("yyyy-MM-dd") & " " & "00:00:00"
                objReport.ToDate = Dtp_Todate.Value.ToString("yyyy-MM-dd") & " " & "23:59:59"
            End If
            objReport.Owner = Me
            objReport.FilterExpression = FilterExpression
            objReport.ShowCompanyLogo = strShowLogo
            objReport.BringToFront()
            ' ShowDialog blocks until the viewer closes, so Dispose only runs after the user is
            ' done with it, and the button is re-enabled afterwards.
            objReport.ShowDialog()
            objReport.Dispose()
        Else
            btn_GenerateReport.Enabled = True
            Exit Sub
        End If
        btn_GenerateReport.Enabled = True
    End Sub

    ''' <summary>
    ''' Appends the filter clauses to the incoming FilterExpression. Employee filters apply only
    ''' while chk_FilterEmployee is checked, and department and company filters only while their
    ''' boxes are checked. It returns False after a message if a checked list has no selection, and
    ''' True otherwise. For example, code E01 (not exact), departments 3 and 5, and company
    ''' unchecked with a user company list of 1,2 give " EmployeeCode Like '%E01%' and  DepartmentId
    ''' In(3,5) and  CompanyId In(1,2) and EmployeeId&gt;0".
    ''' </summary>
    Private Function GetFilterExpression(ByRef FilterExpression As String) As Boolean
        ''Filter on the basis Employee is done in employeeform.

        If chk_FilterEmployee.Checked = True Then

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
            If drp_Designation.SelectedValue <> "All" Then
                FilterExpression = FilterExpression & " Designation='" & drp_Designation.Text.Replace("'", "''") & "' and "
            End If
            If drp_Location.SelectedValue <> "All" Then
                FilterExpression = FilterExpression & " Location='" & drp_Location.Text.Replace("'", "''") & "' and "
            End If
            If drp_EmployeeType.SelectedValue <> "All" Then
                FilterExpression = FilterExpression & " EmployementType='" & drp_EmployeeType.Text.Replace("'", "''") & "' and "
            End If
            ' The "All" category has Id 0; any other selected Id becomes an exact CategoryId
            ' match.
            If drp_Category.SelectedValue <> "0" Then
                FilterExpression = FilterExpression & " CategoryId=" & drp_Category.SelectedValue & " and "
            End If
        Else

        End If

        If Chk_Department.Checked Then

            Dim ISDeptList As String
            Dim j As Integer
            If lst_Department.SelectedItems.Count() <> 0 Then
                ISDeptList = ""
                While lst_Department.SelectedItems.Count > j
                    ISDeptList = ISDeptList & CType(lst_Department.SelectedItems.Item(j), Data.Common.RecordList).Id & ","
                    j = j + 1
                End While
                ' Trims the trailing comma left by the loop; the loop ran at least once because
                ' the selection count was non-zero.
                ISDeptList = ISDeptList.Substring(0, ISDeptList.Length - 1)

                FilterExpression = FilterExpression & " DepartmentId In(" & ISDeptList & ") and "
            Else
                MessageBox.Show("Please select Atleast One Department.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        Else
        End If

        If Chk_Company.Checked Then
            Dim ISCompList As String
            Dim Cmpindex As Integer
            If lst_Company.SelectedItems.Count() <> 0 Then
                ISCompList = ""
                While lst_Company.SelectedItems.Count > Cmpindex
                    ISCompList = ISCompList & CType(lst_Company.SelectedItems.Item(Cmpindex), Data.Common.RecordList).Id & ","
                    Cmpindex = Cmpindex + 1
                End While
                ISCompList = ISCompList.Substring(0, ISCompList.Length - 1)

                FilterExpression = FilterExpression & " CompanyId In(" & ISCompList & ") and "
            Else
                MessageBox.Show("Please select Atleast One .", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        Else
            ' With the company filter off, results are still restricted to the login user's own
            ' company list, inserted as-is into the In clause.
            FilterExpression = FilterExpression & " CompanyId In(" & objLoginUser.CompanyIdList & ") and "
        End If

        ' The closing clause absorbs the last trailing " and ", so the expression is always
        ' syntactically complete.
        FilterExpression = FilterExpression & "EmployeeId>0"
        Return True
    End Function

    ''' <summary>
    ''' Closes the filter form without generating anything.
    ''' </summary>
    Private Sub btn_Close_Click(sender As Object, e As EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

#End Region

#End Region


End Class
