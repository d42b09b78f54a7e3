' Collects filter choices for a yearly payroll summary report and passes the matching employees to
' the report viewer. On load it fills the company and department list boxes and the category,
' designation, employee type and location drop-downs from the Manage layer, then sets control
' states and a default April-to-March date range. When Generate Report is clicked,
' GetFilterExpression turns the chosen filters into one string of clauses joined by " and " and
' ending in EmployeeId>0. EmployeeManagement then fetches the matching employees, and
' frmPayrollReportViewer is shown modally with them. Each Manage call reports failure through the
' shared objError, whose non-empty Message is shown to the user.
Imports eTimeTrackLiteLibrary

Public Class frmPayrollYearlySummaryReport
    ''' <summary>
    ''' Error holder shared by the loaders and report generation. The Manage calls fill it, and a
    ''' non-empty Message means the call failed. Most callers replace it with a fresh instance
    ''' first, so an earlier message does not carry over.
    ''' </summary>
    Private objError As New Data.Common.ErrorObj
    ''' <summary>
    ''' Set by whoever opens this form, and copied unchanged to the viewer's ReportName when the
    ''' report is generated.
    ''' </summary>
    Public ReportName As String

    ''' <summary>
    ''' The load order matters. LoadCheckBoxValues and LoadDefaults act on controls that the earlier
    ''' loaders have already bound, and LoadCompany runs first using the ErrorObj created with the
    ''' field.
    ''' </summary>
    Private Sub frmPayrollYearlySummaryReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
    ''' Turns all employee-level filter controls on or off together. While they are disabled,
    ''' GetFilterExpression ignores them entirely, because it checks this same box before reading
    ''' them.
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
    ''' Binds departments as RecordList items (Id/Name). GetFilterExpression later casts each
    ''' selected item back to RecordList to read its Id, so the list must hold that type.
    ''' </summary>
    Private Sub LoadDepartment()
        objError = New Data.Common.ErrorObj
        Dim ArrayListDepartments As New ArrayList

        Manage.DepartmentManagement.GetDepartmentNamesList(ArrayListDepartments, objError)

        ' On failure the list stays unbound and the user only sees the message. An empty result
        ' also leaves the list unbound.
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If ArrayListDepartments.Count > 0 Then
                lst_Department.DataSource = ArrayListDepartments
                lst_Department.ValueMember = "Id"
                lst_Department.DisplayMember = "Name"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Binds companies the logged-in user may see, filtered by the user's AccessInvisible flag and
    ''' CompanyIdList. Unlike the other loaders, it does not reset objError before the call.
    ''' </summary>
    Private Sub LoadCompany()
        Dim ArrayListCompanies As New ArrayList
        Dim objCompany As New Data.Common.RecordList

        Manage.CompanyManagement.GetCompanyNamesList(ArrayListCompanies, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If ArrayListCompanies.Count > 0 Then
                lst_Company.DataSource = ArrayListCompanies
                lst_Company.ValueMember = "Id"
                lst_Company.DisplayMember = "Name"

            End If
        End If
    End Sub

    ''' <summary>
    ''' Location values come back as plain strings with no Display/ValueMember. So SelectedValue is
    ''' the string itself, and the "All" comparison in GetFilterExpression works directly on the
    ''' text.
    ''' </summary>
    Private Sub LoadLocation()
        objError = New Data.Common.ErrorObj
        Dim ArrayListLocation As New ArrayList
        ' "All" is inserted first so it becomes the default entry and means "no location filter".
        ArrayListLocation.Add("All")
        Manage.EmployeeManagement.GetLocationFromEmployee(ArrayListLocation, objError)

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_Location.DataSource = ArrayListLocation
        End If
    End Sub

    ''' <summary>
    ''' Categories are RecordList items, so filtering compares the selected Id rather than text.
    ''' </summary>
    Private Sub LoadCategory()
        objError = New Data.Common.ErrorObj
        Dim ArrayListCategory As New ArrayList
        Dim objCategory As New Data.Common.RecordList

        ' Id 0 is the "All" sentinel. GetFilterExpression skips the CategoryId clause when
        ' SelectedValue is "0".
        objCategory.Id = 0
        objCategory.Name = "All"
        ArrayListCategory.Add(objCategory)
        Manage.CategoryManagement.GetCategoryNamesList(ArrayListCategory, objError)

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If ArrayListCategory.Count > 0 Then
                drp_Category.DataSource = ArrayListCategory
                drp_Category.ValueMember = "Id"
                drp_Category.DisplayMember = "Name"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as LoadLocation: a string list led by "All", which means no employment-type
    ''' filter.
    ''' </summary>
    Private Sub LoadEmployeeType()
        objError = New Data.Common.ErrorObj
        Dim ArrayListEmployeeType As New ArrayList
        ArrayListEmployeeType.Add("All")
        Manage.EmployeeManagement.GetEmployeementTypeFromEmployee(ArrayListEmployeeType, objError)

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_EmployeeType.DataSource = ArrayListEmployeeType
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as LoadLocation: a string list led by "All", which means no designation filter.
    ''' </summary>
    Private Sub LoadDesignation()
        objError = New Data.Common.ErrorObj
        Dim ArrayListDesignation As New ArrayList
        ArrayListDesignation.Add("All")

        Manage.EmployeeManagement.GetDesignationFromEmployee(ArrayListDesignation, objError)

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_Designation.DataSource = ArrayListDesignation
        End If
    End Sub

    ''' <summary>
    ''' Builds the same clauses as GetFilterExpression, with two differences. It clears
    ''' FilterExpression before building, and when Chk_Company is unchecked it adds no company
    ''' clause at all.
    ''' </summary>
    Private Function GetFilterExpressionForEmployeeArrayList(ByRef FilterExpression As String) As Boolean
        FilterExpression = ""
        If chk_FilterEmployee.Checked = True Then
            If chk_Exact.Checked = True Then
                If txt_EmployeeCode.Text <> "" Then
                    ' Each value has single quotes doubled so it stays inside its quoted literal.
                    ' Every clause ends in " and ", which the closing EmployeeId>0 completes.
                    FilterExpression = FilterExpression + " EmployeeCode='" + txt_EmployeeCode.Text.Replace("'", "''") + "' and "
                End If
                If txt_EmployeeName.Text <> "" Then
                    FilterExpression = FilterExpression + " EmployeeName='" + txt_EmployeeName.Text.Replace("'", "''") + "' and "
                End If
            Else
                If txt_EmployeeCode.Text <> "" Then
                    FilterExpression = FilterExpression + " EmployeeCode Like '%" + txt_EmployeeCode.Text.Replace("'", "''") + "%' and "
                End If
                If txt_EmployeeName.Text <> "" Then
                    FilterExpression = FilterExpression + " EmployeeName Like '%" + txt_EmployeeName.Text.Replace("'", "''") + "%' and "
                End If
            End If
            ' The "All" entry skips the clause. Otherwise the displayed text is matched exactly
            ' against Designation.
            If drp_Designation.SelectedValue <> "All" Then
                FilterExpression = FilterExpression + " Designation='" + drp_Designation.Text.Replace("'", "''") + "' and "
            End If
            If drp_Location.SelectedValue <> "All" Then
                FilterExpression = FilterExpression + " Location='" + drp_Location.Text.Replace("'", "''") + "' and "
            End If
            If drp_EmployeeType.SelectedValue <> "All" Then
                FilterExpression = FilterExpression + " EmployementType='" + drp_EmployeeType.Text.Replace("'", "''") + "' and "
            End If
            ' CategoryId is numeric, so the Id is appended unquoted. For example, category 4 gives
            ' " CategoryId=4 and ".
            If drp_Category.SelectedValue <> "0" Then
                FilterExpression = FilterExpression + " CategoryId=" & drp_Category.SelectedValue & " and "
            End If
        End If

        If Chk_Department.Checked = True Then
            Dim DepartmentIdList As String
            If lst_Department.SelectedItems.Count <> 0 Then
                Dim i As Integer
                DepartmentIdList = ""
                While lst_Department.SelectedItems.Count > i
                    DepartmentIdList = DepartmentIdList + CStr(CType(lst_Department.SelectedItems(i), Data.Common.RecordList).Id) + ","
                    i = i + 1
                End While
                ' Drops the trailing comma from the joined Ids. For example, selected departments
                ' 3 and 7 build "3,7," and yield " DepartmentId In(3,7) and ".
                DepartmentIdList = DepartmentIdList.Substring(0, DepartmentIdList.Length - 1)
                FilterExpression = FilterExpression + " DepartmentId In(" + DepartmentIdList.ToString + ") and "
            Else
                MessageBox.Show("Please select Atleast One Department.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        End If

        If Chk_Company.Checked = True Then
            Dim CompanyIdList As String
            If lst_Company.SelectedItems.Count <> 0 Then
                Dim i As Integer
                CompanyIdList = ""
                While lst_Company.SelectedItems.Count > i
                    CompanyIdList = CompanyIdList + CStr(CType(lst_Company.SelectedItems(i), Data.Common.RecordList).Id) + ","
                    i = i + 1
                End While
                CompanyIdList = CompanyIdList.Substring(0, CompanyIdList.Length - 1)
                FilterExpression = FilterExpression + " CompanyId In(" + CompanyIdList.ToString + ") and "
            Else
                MessageBox.Show("Please select Atleast One Company.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        End If

        ' Closes the chain of " and " clauses, so the result is a valid expression even when no
        ' filter was added. With no filters the result is just "EmployeeId>0".
        FilterExpression = FilterExpression + "EmployeeId>0"
        Return True
    End Function

    ''' <summary>
    ''' Checking the box selects every company, and unchecking clears the selection and locks the
    ''' list. The select/deselect links work only while the box is checked.
    ''' </summary>
    Private Sub Chk_Company_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Company.CheckedChanged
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
    ''' Same behaviour as the company box, applied to the department list and its links.
    ''' </summary>
    Private Sub Chk_Department_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Department.CheckedChanged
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
    ''' Sets the initial enabled state to match chk_FilterEmployee, using the same control set as
    ''' its CheckedChanged handler. A control added to one must be added to the other.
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
    ''' Selects each item by index. The list must allow multiple selection for more than one item to
    ''' stay selected.
    ''' </summary>
    Private Sub CheckDepartmentSelection()
        Dim i As Integer = 0
        While lst_Department.Items.Count > i
            lst_Department.SetSelected(i, True)
            i = i + 1
        End While
    End Sub

    Private Sub UnCheckDepartmentSelection()
        Dim i As Integer = 0
        While lst_Department.Items.Count > i
            lst_Department.SetSelected(i, False)
            i = i + 1
        End While
    End Sub

    Private Sub CheckCompanySelection()
        Dim i As Integer = 0
        While lst_Company.Items.Count > i
            lst_Company.SetSelected(i, True)
            i = i + 1
        End While
    End Sub

    Private Sub UnCheckCompanySelection()
        Dim i As Integer = 0
        While lst_Company.Items.Count > i
            lst_Company.SetSelected(i, False)
            i = i + 1
        End While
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
    ''' Starts both lists with nothing selected, so the user must pick entries once a department or
    ''' company box is checked.
    ''' </summary>
    Private Sub LoadDefaults()
        UnCheckCompanySelection()
        UnCheckDepartmentSelection()
        ' Picks the last April-to-March year. With the current year Y, from April onward From
        ' becomes April 1 of Y-1. In January to March it becomes April 1 of Y-2.
        If Now.Month > 3 Then
            dtp_Fromdate.Value = CDate(CStr(DateAdd(DateInterval.Year, -1, Now).Year) & "-04-01")
            ' To is From plus one year minus one month. From April 1 of Y-1 this gives March 1 of
            ' Y, the first day of the year's last month.
            dtp_Todate.Value = DateAdd(DateInterval.Month, -1, DateAdd(DateInterval.Year, 1, dtp_Fromdate.Value))
        Else
            ' For January to March the same rule applies two years back, so To becomes March 1 of
            ' Y-1.
            dtp_Fromdate.Value = CDate(CStr(DateAdd(DateInterval.Year, -2, Now).Year) & "-04-01")
            dtp_Todate.Value = DateAdd(DateInterval.Month, -1, DateAdd(DateInterval.Year, 1, dtp_Fromdate.Value))
        End If
    End Sub

    ''' <summary>
    ''' Generates the report. The button is disabled while this runs, and every exit path re-enables
    ''' it and disposes the viewer, including the validation, error and empty-result paths.
    ''' </summary>
    Private Sub btn_GenerateReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_GenerateReport.Click
        Dim FilterExpression As String
        Dim arlEmployeeList As ArrayList
        Dim PayrollReportViewer As frmPayrollReportViewer
        Dim ShowCompanyLogo As String = "N"
        If chk_ShowCompanyLogo.Checked Then
            ShowCompanyLogo = "Y"
        End If

        ' Disabling the button prevents a second click from starting another fetch while this one
        ' is in progress.
        btn_GenerateReport.Enabled = False
        FilterExpression = ""
        PayrollReportViewer = New frmPayrollReportViewer
        arlEmployeeList = New ArrayList
        objError = New Data.Common.ErrorObj

        ' FilterExpression was set to "" just above, which this call requires because it appends
        ' to the value it receives. False means a validation message was already shown, so nothing
        ' is fetched.
        If GetFilterExpression(FilterExpression) = True Then
            ' The user's company list and AccessInvisible flag are passed alongside the filter.
            ' The last argument is passed as Nothing.
            Manage.EmployeeManagement.GetEmployeeDetailsInArraylist(Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, FilterExpression, arlEmployeeList, objError, Nothing)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                btn_GenerateReport.Enabled = True
                PayrollReportViewer.Dispose()
                Exit Sub
            Else
                ' An empty result is reported as an error and the viewer is never shown.
                If arlEmployeeList.Count <= 0 Then
                    MessageBox.Show("No Record Found", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    btn_GenerateReport.Enabled = True
                    PayrollReportViewer.Dispose()
                    Exit Sub
                End If
            End If

            PayrollReportViewer.ReportName = ReportName
            PayrollReportViewer.objEmployeeList = arlEmployeeList
            ' Dates are passed as yyyy-MM-dd strings, so only the date part of each picker reaches
            ' the viewer.
            PayrollReportViewer.FromDate = dtp_Fromdate.Value.ToString("yyyy-MM-dd")
            PayrollReportViewer.ToDate = dtp_Todate.Value.ToString("yyyy-MM-dd")
            PayrollReportViewer.Owner = Me
            PayrollReportViewer.FilterExpression = FilterExpression
            PayrollReportViewer.ShowCompanyLogo = ShowCompanyLogo

            PayrollReportViewer.BringToFront()
            ' ShowDialog blocks until the viewer closes, so disposing right after it is safe. The
            ' button stays disabled while the report is open.
            PayrollReportViewer.ShowDialog()
            PayrollReportViewer.Dispose()
        Else
            btn_GenerateReport.Enabled = True
            PayrollReportViewer.Dispose()
            Exit Sub
        End If
        btn_GenerateReport.Enabled = True
    End Sub

    ''' <summary>
    ''' Appends filter clauses to the incoming FilterExpression and returns False, after showing a
    ''' message, when a checked department or company box has nothing selected. Example: an exact
    ''' code of O'Neil with departments 3 and 7 and the company box unchecked gives "
    ''' EmployeeCode='O''Neil' and  DepartmentId In(3,7) and  CompanyId In(&lt;user list&gt;) and
    ''' EmployeeId&gt;0".
    ''' </summary>
    Private Function GetFilterExpression(ByRef FilterExpression As String) As Boolean
        If chk_FilterEmployee.Checked = True Then
            If chk_Exact.Checked = True Then
                If txt_EmployeeCode.Text <> "" Then
                    FilterExpression = FilterExpression + " EmployeeCode='" + txt_EmployeeCode.Text.Replace("'", "''") + "' and "
                End If
                If txt_EmployeeName.Text <> "" Then
                    FilterExpression = FilterExpression + " EmployeeName='" + txt_EmployeeName.Text.Replace("'", "''") + "' and "
                End If
            Else
                If txt_EmployeeCode.Text <> "" Then
                    FilterExpression = FilterExpression + " EmployeeCode Like '%" + txt_EmployeeCode.Text.Replace("'", "''") + "%' and "
                End If
                If txt_EmployeeName.Text <> "" Then
                    FilterExpression = FilterExpression + " EmployeeName Like '%" + txt_EmployeeName.Text.Replace("'", "''") + "%' and "
                End If
            End If
            If drp_Designation.SelectedValue <> "All" Then
                FilterExpression = FilterExpression + " Designation='" + drp_Designation.Text.Replace("'", "''") + "' and "
            End If
            If drp_Location.SelectedValue <> "All" Then
                FilterExpression = FilterExpression + " Location='" + drp_Location.Text.Replace("'", "''") + "' and "
            End If
            If drp_EmployeeType.SelectedValue <> "All" Then
                FilterExpression = FilterExpression + " EmployementType='" + drp_EmployeeType.Text.Replace("'", "''") + "' and "
            End If
            ' The category sentinel is Id 0, compared as the string "0" against the bound
            ' SelectedValue.
            If drp_Category.SelectedValue <> "0" Then
                FilterExpression = FilterExpression + " CategoryId=" & drp_Category.SelectedValue & " and "
            End If
        End If

        If Chk_Department.Checked = True Then
            Dim DepartmentIdList As String
            If lst_Department.SelectedItems.Count <> 0 Then
                Dim i As Integer
                DepartmentIdList = ""
                While lst_Department.SelectedItems.Count > i
                    DepartmentIdList = DepartmentIdList + CStr(CType(lst_Department.SelectedItems(i), Data.Common.RecordList).Id) + ","
                    i = i + 1
                End While
                ' The loop always adds at least one Id here, so removing the last character only
                ' strips the trailing comma.
                DepartmentIdList = DepartmentIdList.Substring(0, DepartmentIdList.Length - 1)
                FilterExpression = FilterExpression + " DepartmentId In(" + DepartmentIdList.ToString + ") and "
            Else
                MessageBox.Show("Please select Atleast One Department.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        End If

        If Chk_Company.Checked = True Then
            Dim CompanyIdList As String
            If lst_Company.SelectedItems.Count <> 0 Then
                Dim i As Integer
                CompanyIdList = ""
                While lst_Company.SelectedItems.Count > i
                    CompanyIdList = CompanyIdList + CStr(CType(lst_Company.SelectedItems(i), Data.Common.RecordList).Id) + ","
                    i = i + 1
                End While
                ' Same trailing-comma trim as for departments. The Ids come from the RecordList
                ' items bound by LoadCompany.
                CompanyIdList = CompanyIdList.Substring(0, CompanyIdList.Length - 1)
                FilterExpression = FilterExpression + " CompanyId In(" + CompanyIdList.ToString + ") and "
            Else
                MessageBox.Show("Please select Atleast One Company.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        Else
            ' With no explicit company choice, results are still restricted to the logged-in
            ' user's CompanyIdList. That list is inserted as-is inside In(...), so it must already
            ' be a comma-separated Id list.
            FilterExpression = FilterExpression + " CompanyId In(" + Main.objLoginUser.CompanyIdList + ") and "
        End If


        ' Terminates the " and " chain, so the expression is complete however many clauses were
        ' added.
        FilterExpression = FilterExpression + "EmployeeId>0"
        Return True
    End Function

    ''' <summary>
    ''' Closes only this filter form. Any viewer opened from it was already disposed when its dialog
    ''' returned.
    ''' </summary>
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub
End Class
