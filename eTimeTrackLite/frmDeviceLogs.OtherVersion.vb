' Shows device punch logs for one chosen month in a grid, narrowed by employee, department,
' device, company, category, status, designation, employment type, location and approval filters,
' and lets permitted users add, edit, delete and bulk-approve entries. Load fills the lookup lists
' and picks defaults, and only then raises InitialgridCallFlag, so PopulateDatagrid does nothing
' while combo boxes are being bound. PopulateDatagrid clears FilterExpression, rebuilds it through
' GenerateFilterExpression and DateWiseFilterExpression, fetches a DataView and adds a text
' approval column. Month and year edits only move the date pickers and the month bounds, and
' btn_filter checks the pickers against those bounds before refreshing. Edit, delete and status
' updates are offered only for rows whose DeviceId is 1 or 2 or whose DeviceName is "Mobile".
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Utilities

Public Class frmDeviceLogs
    Dim objError As New ErrorObj
    ''' <summary>
    ''' Rebuilt on every refresh: PopulateDatagrid empties it, then the generators append "clause
    ''' and " pieces to it, so its content is meaningful only during that sequence.
    ''' </summary>
    Dim FilterExpression As String = ""
    ''' <summary>
    ''' Stays False until Load has bound every list and chosen defaults; while False,
    ''' PopulateDatagrid returns at once, so SelectedIndexChanged events raised during binding do
    ''' not query with half-set filters.
    ''' </summary>
    Dim InitialgridCallFlag As Boolean = False
    ''' <summary>
    ''' Flipped between " ASC" and " DESC" by clicks on the EmployeeCode column header.
    ''' </summary>
    Dim AscDssc As String = " ASC"
    ''' <summary>
    ''' Each open instance of this form keeps its own month
    ''' bounds. btn_filter checks the pickers against them.
    ''' </summary>
    Dim dtFromDate As Date
    Dim dtToDate As Date
    ''' <summary>
    ''' Ids of the selected manual or mobile entries, filled by GetSelectedEmployeeEntries and
    ''' handed to the status update dialog.
    ''' </summary>
    Dim EmployeeEnrtiesList As New ArrayList
    ''' <summary>
    ''' Grid row indexes of the same entries, used by SetSelectedEmployee to restore the selection
    ''' after a refresh.
    ''' </summary>
    Dim RowSelect As New ArrayList
    ''' <summary>
    ''' Comma-prefixed IsApproved values of those entries, such as ",0,-1"; callers test it with
    ''' Contains to detect mixed statuses.
    ''' </summary>
    Dim ApprovedStatusList As String
    ''' <summary>
    ''' Table names kept in the same order as EmployeeEnrtiesList, because each entry is addressed
    ''' by its id together with its table name.
    ''' </summary>
    Dim EmployeeEnrtiesTableNameList As New ArrayList

    ''' <summary>
    ''' Shared by every instance of the form; each Load replaces both dictionaries, and
    ''' CellFormatting uses the grid's code values as keys to show their display text.
    ''' </summary>
    Private Shared dictVerifyMode As New Generic.Dictionary(Of String, String)
    Private Shared dictAttendanceState As New Generic.Dictionary(Of String, String)

    ''' <summary>
    ''' Order matters here: the month pickers and bounds are set first, then the lookup lists, then
    ''' loadDefaults, which needs the departments already loaded so it can select them all, then the
    ''' flag is raised and the grid filled.
    ''' </summary>
    Private Sub frmCategory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dg_DeviceLog.AutoGenerateColumns = False
        drp_Month.Text = Now.Month
        txt_Year.Text = Now.Year
        ' The first day of the month is built from "year-month-1" text; for example, month "3"
        ' gives day 1 of month 3, and LastDayOfMonth gives the end of that month.
        dtpFrom.Value = CDate(txt_Year.Text & "-" & drp_Month.Text & "-1")
        dtpTo.Value = CommonFunctions.LastDayOfMonth(dtpFrom.Value)
        dtFromDate = dtpFrom.Value
        dtToDate = dtpTo.Value
        Me.dtp_FromDate.Value = DateAdd(DateInterval.Month, -1, Today)
        LoadCompany()
        LoadCategory()
        LoadDepartment()
        LoadStatus()
        loadDefaults()
        LoadDesignation()
        LoadAttendanceStates()
        LoadVerificationMode()
        LoadLocation()
        LoadEmployementType()
        LoadDevice()
        drp_LogStatus.SelectedIndex = 0
        ' Raised only after every control has its default, so this first PopulateDatagrid is the
        ' first real query.
        InitialgridCallFlag = True
        PopulateDatagrid()

        ' These checks run after the first fill. Add is gated only here, while Edit and Delete,
        ' which PopulateDatagrid may have turned on for a manual row, stay gated by the same
        ' permission names.
        If Not objLoginUser.PermissionNameList.Contains("AddLogRecords") Then
            btn_Add.Enabled = False
        End If
        If Not objLoginUser.PermissionNameList.Contains("EditLogRecords") Then
            btn_Edit.Enabled = False
        End If
        If Not objLoginUser.PermissionNameList.Contains("DeleteLogRecords") Then
            btn_Delete.Enabled = False
        End If
    End Sub

    Private Sub LoadVerificationMode()
        ' A new dictionary is created before DeviceManagement fills it, so entries from an earlier
        ' load do not carry over into the C5 lookup.
        dictVerifyMode = New Generic.Dictionary(Of String, String)
        Manage.DeviceManagement.GetVerificationMode(dictVerifyMode, Nothing)
    End Sub

    Private Sub LoadAttendanceStates()
        ' Same pattern for the C4 attendance-state lookup.
        dictAttendanceState = New Generic.Dictionary(Of String, String)
        Manage.DeviceManagement.GetAttendanceStates(dictAttendanceState)
    End Sub


    ''' <summary>
    ''' Opens the add dialog modally; if it reports IsDirty, the grid is reloaded, the row matching
    ''' LastAddedId is selected and scrolled into view.
    ''' </summary>
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btn_Add.Click

        Dim objAddManualEntry As New frmAddManualEntry
        Dim objManualEntry As New eTimeTrackLiteLibrary.Data.Master.ManualEntry
        objError = New ErrorObj
        objManualEntry.ManualEntryId = 0

        objAddManualEntry.ShowDialog()
        If objAddManualEntry.IsDirty Then
            PopulateDatagrid()
            Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_DeviceLog, LastAddedId)
            If Dg_DeviceLog.SelectedRows.Count > 0 Then
                Dg_DeviceLog.FirstDisplayedScrollingRowIndex = Dg_DeviceLog.SelectedRows(0).Index
            End If
        End If
    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btn_Edit.Click
        ' Exactly one selected row is required; the values are read from the row of the first
        ' selected cell, with UserId copied into EmpDeviceId.
        If Dg_DeviceLog.SelectedRows.Count = 1 Then
            Dim objEditManualEntry As New frmUpdateManualEntry
            Dim objManualEntry As New eTimeTrackLiteLibrary.Data.Master.ManualEntry

            objManualEntry.ManualEntryId = Dg_DeviceLog.Rows(Dg_DeviceLog.SelectedCells(0).RowIndex).Cells("Id").Value
            objManualEntry.EmployeeName = Dg_DeviceLog.Rows(Dg_DeviceLog.SelectedCells(0).RowIndex).Cells("EmployeeName").Value
            objManualEntry.EntryTableName = Dg_DeviceLog.Rows(Dg_DeviceLog.SelectedCells(0).RowIndex).Cells("TableName").Value
            objManualEntry.EmpDeviceId = Dg_DeviceLog.Rows(Dg_DeviceLog.SelectedCells(0).RowIndex).Cells("UserId").Value
            objManualEntry.IsApproved = Dg_DeviceLog.Rows(Dg_DeviceLog.SelectedCells(0).RowIndex).Cells("IsApproved").Value

            objEditManualEntry.objManualEntry = objManualEntry

            objEditManualEntry.ShowDialog()
            ' After a save, the grid is reloaded and the same id is reselected, so the user keeps
            ' their place.
            If objEditManualEntry.IsDirty Then
                PopulateDatagrid()
                Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_DeviceLog, objManualEntry.ManualEntryId)
                If Dg_DeviceLog.SelectedRows.Count > 0 Then
                    Dg_DeviceLog.FirstDisplayedScrollingRowIndex = Dg_DeviceLog.SelectedRows(0).Index
                End If
            End If
        Else
            MessageBox.Show("Select only one row at a time to edit.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
    End Sub


    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btn_Delete.Click
        ' Deletion is addressed by id and table name after a Yes confirmation; an empty
        ' objError.Message means success, and the grid is refreshed only then.
        If Dg_DeviceLog.SelectedRows.Count = 1 Then
            Dim Id As Integer
            Dim logTableName As String
            objError = New ErrorObj
            If MessageBox.Show("Are You Sure You want to perform delete?", "Delete Log Record", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Id = Dg_DeviceLog.Rows(Dg_DeviceLog.SelectedCells(0).RowIndex).Cells("Id").Value
                logTableName = Dg_DeviceLog.Rows(Dg_DeviceLog.SelectedCells(0).RowIndex).Cells("TableName").Value
                Manage.ManualEntryManagement.DeleteManualEntryById(Id, objError, logTableName)
                If objError.Message <> "" Then
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Device Log Deleted Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    PopulateDatagrid()
                End If
            End If
        Else
            MessageBox.Show("Select only one row at a time to delete.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
    End Sub

    Private Sub PopulateDatagrid()
        objError = New ErrorObj
        Dim Dv As DataView
        ' With the flag down, nothing is fetched and the grid keeps its current source.
        If InitialgridCallFlag = True Then
            ' Cleared first because GenerateFilterExpression and DateWiseFilterExpression append
            ' to this field instead of starting a new string.
            FilterExpression = ""
            FilterExpression = GenerateFilterExpression()
            Dv = New DataView
            Manage.ManualEntryManagement.GetEmployeeLogDetailsWithFilterExperession(Dv, objLoginUser.CompanyIdList, FilterExpression, objError, drp_Month.Text.ToString, txt_Year.Text)
            If objError.Message <> "" Then
                ' Errors that mention a DeviceLogs_ table or "table or view does not exist" bind
                ' the returned view without a dialog; any other error is shown and the grid keeps
                ' its old data. In both cases the total label and buttons are left as they were.
                If objError.Message.Contains("DeviceLogs_") Then
                    Dg_DeviceLog.DataSource = Dv
                ElseIf objError.Message.Contains("table or view does not exist") Then
                    Dg_DeviceLog.DataSource = Dv
                Else
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Dim RowCount As Integer
                ' The view is copied into a table so an ApprovedStatus text column can be added. A
                ' row whose IsApproved equals 0 gets "Not Approved", and any other value, for
                ' example -1, gets "Approved".
                Dim dtView As New DataTable
                dtView = Dv.ToTable
                dtView.Columns.Add("ApprovedStatus", GetType(String))
                Dim dt As Integer
                Dim S As String = "Approved"
                For RowCount = 0 To dtView.Rows.Count - 1
                    S = "Approved"
                    dt = dtView.Rows(RowCount).Item("IsApproved").ToString
                    If Not dtView.Rows(RowCount).Item("IsApproved") Is Nothing Then
                        If dtView.Rows(RowCount).Item("IsApproved") = 0 Then S = "Not Approved"
                    End If
                    dtView.Rows(RowCount).Item("ApprovedStatus") = S
                Next
                Dg_DeviceLog.DataSource = dtView
                ' The count comes from the fetched view, which holds the same rows as the bound
                ' table.
                lbl_TotalRecords.Text = "Total Records :  " & Dv.Count
                ' No rows turns Edit and Delete off. Otherwise the first selected row decides:
                ' DeviceId "1" or "2", or DeviceName "Mobile", turns on each button the user has
                ' permission for, and any other row turns both off.
                If Dv.Count = 0 Then
                    btn_Edit.Enabled = False
                    btn_Delete.Enabled = False
                ElseIf Dg_DeviceLog.SelectedRows(0).Cells("DeviceId").Value = "1" Or Dg_DeviceLog.SelectedRows(0).Cells("DeviceId").Value = "2" Then
                    If objLoginUser.PermissionNameList.Contains("EditLogRecords") Then
                        btn_Edit.Enabled = True
                    End If
                    If objLoginUser.PermissionNameList.Contains("DeleteLogRecords") Then
                        btn_Delete.Enabled = True
                    End If
                ElseIf Dg_DeviceLog.SelectedRows(0).Cells("DeviceName").Value = "Mobile" Then
                    If objLoginUser.PermissionNameList.Contains("EditLogRecords") Then
                        btn_Edit.Enabled = True
                    End If
                    If objLoginUser.PermissionNameList.Contains("DeleteLogRecords") Then
                        btn_Delete.Enabled = True
                    End If
                Else
                    btn_Edit.Enabled = False
                    btn_Delete.Enabled = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Appends clauses in a fixed order to an already cleared FilterExpression. Every clause ends
    ''' in "and", and the closing " DeviceLogId &gt;0 " completes the chain, so the expression stays
    ''' well formed whichever filters are empty.
    ''' </summary>
    Function GenerateFilterExpression() As String
        DateWiseFilterExpression()
        ' Partial mode wraps the untrimmed code in % for Like, and exact mode trims it and
        ' compares with =. For example, partial code E1 adds " EmployeeCode Like '%E1%' and ".
        ' Doubling single quotes keeps an apostrophe inside the string literal.
        If chk_IsEmpExact.Checked = False Then
            If Not Trim(txt_EmployeeCode.Text) = "" Then
                FilterExpression = FilterExpression & " EmployeeCode Like '%" & txt_EmployeeCode.Text.Replace("'", "''") & "%' and "
            End If
        Else
            If Not Trim(txt_EmployeeCode.Text) = "" Then
                FilterExpression = FilterExpression & " EmployeeCode = '" & Trim(txt_EmployeeCode.Text).Replace("'", "''") & "' and "
            End If
        End If

        If Not Trim(txt_EmployeeName.Text) = "" Then
            FilterExpression = FilterExpression & " EmployeeName Like '%" & txt_EmployeeName.Text.Replace("'", "''") & "%' and "
        End If

        ' Selected department ids are joined with commas and the trailing comma is cut off. For
        ' example, ids 3 and 7 give "3,7," then "3,7", producing " DepartmentId In(3,7) and ".
        ' With nothing selected, no clause is added.
        Dim I As Integer
        If lst_Department.SelectedItems.Count <> 0 Then
            Dim selectedDepartment As String
            selectedDepartment = ""
            While (lst_Department.SelectedItems.Count > I)

                selectedDepartment += "" & CType(lst_Department.SelectedItems(I), RecordList).Id & ","
                I = I + 1
            End While
            selectedDepartment = selectedDepartment.Substring(0, selectedDepartment.Length - 1)
            FilterExpression = FilterExpression & " DepartmentId In(" & selectedDepartment & ") and "
        End If

        ' Value 0 is the "All" record that LoadDevice, LoadCompany and LoadCategory place first,
        ' so 0 means no filter for these three.
        If Not drp_Devicename.SelectedValue = 0 Then
            FilterExpression = FilterExpression + " DeviceId=" & drp_Devicename.SelectedValue & " and "
        End If

        If Not drp_Company.SelectedValue = 0 Then
            FilterExpression = FilterExpression + " CompanyId=" & drp_Company.SelectedValue & " and "
        End If

        ' The category filter matches the displayed name against CategorySName, not the id.
        If Not drp_category.SelectedValue = 0 Then
            FilterExpression = FilterExpression & "  CategorySName= '" & drp_category.Text.ToString.Replace("'", "''") & "' and "
        End If

        ' Status, designation, employment type and location are compared as text against "All";
        ' designation, employment type and location values are quote-escaped.
        If Not drp_status.SelectedItem = "All" Then
            FilterExpression = FilterExpression + " EmployeesStatus = '" + drp_status.SelectedItem + "' And "
        End If

        If Not drp_designation.SelectedItem = "All" Then
            FilterExpression = FilterExpression + " Designation = '" + Replace(CStr(drp_designation.SelectedItem), "'", "''") + "' And "
        End If

        If Not drp_EmploymentType.SelectedItem = "All" Then
            FilterExpression = FilterExpression + " EmployementType = '" + Replace(CStr(drp_EmploymentType.SelectedItem), "'", "''") + "' And "
        End If

        If drp_Location.Text <> "All" Then
            FilterExpression = FilterExpression & " Location = '" + drp_Location.Text.Replace("'", "''") + "' And "
        End If

        ' Any log status other than "All" or "Approved" selects IsApproved = 0; approved rows are
        ' matched by -1.
        If drp_LogStatus.Text <> "All" Then
            If drp_LogStatus.Text = "Approved" Then
                FilterExpression += " IsApproved = -1 And "
            Else
                FilterExpression += " IsApproved = 0 And "
            End If
        End If

        FilterExpression += " DeviceLogId >0 "
        Return FilterExpression
    End Function

    ''' <summary>
    ''' Both pickers must stay in the same year and month as the stored bounds, though the days may
    ''' change. For example, narrowing to the 10th through the 20th of that month refreshes, while
    ''' moving dtpTo into the next month shows the range message and skips the refresh.
    ''' </summary>
    Private Sub btn_filter_Click(sender As Object, e As EventArgs) Handles btn_filter.Click
        Dim dtFrom As Date = dtpFrom.Value()
        Dim dtTo As Date = dtpTo.Value()

        If dtFrom.Year = dtFromDate.Year And dtFrom.Month = dtFromDate.Month Then
            If dtTo.Year = dtToDate.Year And dtTo.Month = dtToDate.Month Then
                PopulateDatagrid()
            Else
                MsgBox("Date range should be between " & dtFromDate & " to " & dtToDate & ".")
            End If
        Else
            MsgBox("Date range should be between " & dtFromDate & " to " & dtToDate & ".")
        End If
    End Sub
    ''' <summary>
    ''' Selects every department, so the default department clause lists all ids. It also clears the
    ''' text filters and recomputes the current month's pickers and bounds. Called from Load after
    ''' LoadDepartment and from the reset buttons.
    ''' </summary>
    Sub loadDefaults()
        Dim I As Integer = 0
        ' SetSelected needs a multi-select list; each index is selected in turn.
        While lst_Department.Items.Count > I
            lst_Department.SetSelected(I, True)
            I += 1
        End While
        txt_EmployeeCode.Text = ""
        txt_EmployeeName.Text = ""
        dtp_FromDate.Value = DateAdd(DateInterval.Day, -1, Now)
        dtp_ToDate.Value = Now
        drp_Month.Text = Now.Month
        txt_Year.Text = Now.Year
        dtpFrom.Value = CDate(txt_Year.Text & "-" & drp_Month.Text & "-1")
        dtpTo.Value = CommonFunctions.LastDayOfMonth(dtpFrom.Value)
        dtFromDate = dtpFrom.Value
        dtToDate = dtpTo.Value

    End Sub

    Private Sub btn_reset_Click(sender As Object, e As EventArgs) Handles btn_reset.Click
        loadDefaults()
        PopulateDatagrid()
    End Sub

    ''' <summary>
    ''' An "All" record with Id 0 goes first, so the default selection applies no company filter.
    ''' The remaining names come from the user's company list and AccessInvisible setting.
    ''' </summary>
    Private Sub LoadCompany()
        objError = New ErrorObj
        Dim CompanyNamesList As New ArrayList
        Dim ObjComp As New RecordList
        ObjComp.Id = 0
        ObjComp.Name = "All"
        CompanyNamesList.Add(ObjComp)
        Manage.CompanyManagement.GetCompanyNamesList(CompanyNamesList, objLoginUser.AccessInvisible, objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If CompanyNamesList.Count > 0 Then
                ' Binding may raise SelectedIndexChanged; before the flag is raised, that refresh
                ' does nothing.
                drp_Company.DataSource = CompanyNamesList
                drp_Company.ValueMember = "Id"
                drp_Company.DisplayMember = "Name"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as LoadCompany: "All" with Id 0 comes first, followed by the fetched category
    ''' names.
    ''' </summary>
    Private Sub LoadCategory()
        objError = New ErrorObj
        Dim CategoryNamesList As New ArrayList
        Dim ObjCat As New RecordList
        ObjCat.Id = 0
        ObjCat.Name = "All"
        CategoryNamesList.Add(ObjCat)
        Manage.CategoryManagement.GetCategoryNamesList(CategoryNamesList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If CategoryNamesList.Count > 0 Then
                drp_category.DataSource = CategoryNamesList
                drp_category.ValueMember = "Id"
                drp_category.DisplayMember = "Name"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Plain strings with "All" first; GenerateFilterExpression compares drp_Location.Text against
    ''' "All".
    ''' </summary>
    Private Sub LoadLocation()
        objError = New ErrorObj
        Dim LocationList As New ArrayList
        LocationList.Add("All")
        Manage.EmployeeManagement.GetLocationFromEmployee(LocationList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_Location.DataSource = LocationList
        End If
    End Sub

    ''' <summary>
    ''' No "All" entry here; loadDefaults selects every department instead.
    ''' </summary>
    Private Sub LoadDepartment()
        objError = New ErrorObj
        Dim DepartmentNamesList As New ArrayList
        Manage.DepartmentManagement.GetDepartmentNamesList(DepartmentNamesList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If DepartmentNamesList.Count > 0 Then
                lst_Department.DataSource = DepartmentNamesList
                lst_Department.ValueMember = "Id"
                lst_Department.DisplayMember = "Name"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Binds Working and Resigned; whichever is selected becomes an EmployeesStatus clause, because
    ''' neither equals "All".
    ''' </summary>
    Private Sub LoadStatus()
        Dim st As String()
        st = {"Working", "Resigned"}
        drp_status.DataSource = st
    End Sub
    ''' <summary>
    ''' Plain strings with "All" first, matched through SelectedItem in the designation clause.
    ''' </summary>
    Private Sub LoadDesignation()
        objError = New ErrorObj
        Dim DesignationList As New ArrayList
        DesignationList.Add("All")
        Manage.EmployeeManagement.GetDesignationFromEmployee(DesignationList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_designation.DataSource = DesignationList
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as LoadDesignation, for the employment type clause.
    ''' </summary>
    Private Sub LoadEmployementType()
        objError = New ErrorObj
        Dim EmpTypeList As New ArrayList
        EmpTypeList.Add("All")
        Manage.EmployeeManagement.GetEmployeementTypeFromEmployee(EmpTypeList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_EmploymentType.DataSource = EmpTypeList
        End If
    End Sub

    Private Sub LoadDevice()
        Dim DevicenameList As New ArrayList
        ' A local ErrorObj is used here, leaving the form's objError untouched.
        Dim objError As New ErrorObj
        Dim ObjDevice As New RecordList
        ObjDevice.Id = 0
        ObjDevice.Name = "All"
        DevicenameList.Add(ObjDevice)
        Manage.ManualEntryManagement.GetDeviceList(DevicenameList, objError, "")
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If DevicenameList.Count > 0 Then
                drp_Devicename.DataSource = DevicenameList
                drp_Devicename.ValueMember = "Id"
                drp_Devicename.DisplayMember = "Name"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Uses #-delimited date literals as DataView expressions require, running from 00:00 of the
    ''' dtpFrom day to 23:59:59 of the dtpTo day, so the whole last day is included. With empty year
    ''' text it shows a message and adds no date clause.
    ''' </summary>
    Private Sub DateWiseFilterExpression()
        Dim dtFrom As Date
        Dim dtTo As Date

        If txt_Year.Text <> "" Then
            dtFrom = dtpFrom.Value()
            dtTo = dtpTo.Value()
            FilterExpression = FilterExpression & " LogDate >= #" & dtFrom.ToString("yyyy-MM-dd") & " 00:00 # And "
            FilterExpression = FilterExpression & " LogDate <= #" & dtTo.ToString("yyyy-MM-dd") & " 23:59:59 # and "
        Else
            MessageBox.Show("Please enter year", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


    End Sub
    ''' <summary>
    ''' Restores defaults and refreshes, the same as btn_reset_Click.
    ''' </summary>
    Private Sub btn_Reset1_Click(sender As Object, e As EventArgs)
        loadDefaults()
        PopulateDatagrid()
    End Sub

    ''' <summary>
    ''' CloseUp fires once when the calendar drop-down closes, so a pick triggers a single refresh.
    ''' </summary>
    Private Sub dtp_FromDate_CloseUp(sender As Object, e As EventArgs) Handles dtp_FromDate.CloseUp
        PopulateDatagrid()
    End Sub

    Private Sub dtp_ToDate_CloseUp(sender As Object, e As EventArgs) Handles dtp_ToDate.CloseUp
        PopulateDatagrid()
    End Sub

    Private Sub drp_category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drp_category.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    Private Sub drp_Company_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drp_Company.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    Private Sub drp_designation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drp_designation.SelectedIndexChanged
        PopulateDatagrid()
    End Sub


    Private Sub drp_status_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drp_status.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    Private Sub drp_EmploymentType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drp_EmploymentType.SelectedIndexChanged
        PopulateDatagrid()
    End Sub


    ''' <summary>
    ''' Only the EmployeeCode header flips AscDssc and reloads; other headers keep the grid's
    ''' default handling.
    ''' </summary>
    Private Sub Dg_Employee_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Dg_DeviceLog.ColumnHeaderMouseClick
        If Dg_DeviceLog.Columns(e.ColumnIndex).Name = "EmployeeCode" Then
            If AscDssc = " ASC" Then
                AscDssc = " DESC"
            Else
                AscDssc = " ASC"
            End If
            PopulateDatagrid()
        End If
    End Sub

    ''' <summary>
    ''' Re-evaluates Edit and Delete for the first selected row by the same rule PopulateDatagrid
    ''' uses; with nothing selected, both keep their current state.
    ''' </summary>
    Private Sub Dg_DeviceLog_SelectionChanged(sender As Object, e As EventArgs) Handles Dg_DeviceLog.SelectionChanged
        If Dg_DeviceLog.SelectedRows.Count > 0 Then
            If Dg_DeviceLog.SelectedRows(0).Cells("DeviceId").Value = "1" Or Dg_DeviceLog.SelectedRows(0).Cells("DeviceId").Value = "2" Then
                If objLoginUser.PermissionNameList.Contains("EditLogRecords") Then
                    btn_Edit.Enabled = True
                End If
                If objLoginUser.PermissionNameList.Contains("DeleteLogRecords") Then
                    btn_Delete.Enabled = True
                End If
            ElseIf Dg_DeviceLog.SelectedRows(0).Cells("DeviceName").Value = "Mobile" Then
                If objLoginUser.PermissionNameList.Contains("EditLogRecords") Then
                    btn_Edit.Enabled = True
                End If
                If objLoginUser.PermissionNameList.Contains("DeleteLogRecords") Then
                    btn_Delete.Enabled = True
                End If
            Else
                btn_Edit.Enabled = False
                btn_Delete.Enabled = False
            End If

        End If
    End Sub

    Private Sub drp_Devicename_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drp_Devicename.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    Private Sub drp_Location_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drp_Location.SelectedIndexChanged
        PopulateDatagrid()
    End Sub


    ''' <summary>
    ''' C5 codes are looked up in dictVerifyMode and C4 codes in dictAttendanceState; a failed
    ''' lookup, such as a missing key, shows a blank. A FileName that is not blank shows "View" as
    ''' its text, and empty or null values are left unchanged.
    ''' </summary>
    Private Sub Dg_DeviceLog_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles Dg_DeviceLog.CellFormatting
        If Dg_DeviceLog.Columns(e.ColumnIndex).Name.Equals("C5") Then
            If Not IsDBNull(e.Value) Then
                Try
                    e.Value = dictVerifyMode(e.Value)
                Catch ex As Exception
                    e.Value = ""
                End Try

            End If
        End If

        If Dg_DeviceLog.Columns(e.ColumnIndex).Name.Equals("C4") Then
            If Not IsDBNull(e.Value) Then
                Try
                    e.Value = dictAttendanceState(e.Value)
                Catch ex As Exception
                    e.Value = ""
                End Try
            End If
        End If
        If Dg_DeviceLog.Columns(e.ColumnIndex).Name.Equals("FileName") Then
            If Not IsDBNull(e.Value) AndAlso Not String.IsNullOrEmpty(e.Value.ToString().Trim()) Then
                e.Value = "View"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the pickers and bounds from the year and month, defaulting an empty year to the
    ''' current one. The grid is not refreshed here; btn_filter does that after checking the range.
    ''' </summary>
    Private Sub drp_Month_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drp_Month.SelectedIndexChanged
        If txt_Year.Text = "" Then
            txt_Year.Text = Now.Year.ToString()
        End If
        dtpFrom.Value = CDate(txt_Year.Text & "-" & drp_Month.Text & "-1")
        dtpTo.Value = CommonFunctions.LastDayOfMonth(dtpFrom.Value)
        dtFromDate = dtpFrom.Value
        dtToDate = dtpTo.Value

    End Sub

    ''' <summary>
    ''' Fires on every keystroke. Text that CDate cannot turn into a date is caught and reported,
    ''' and the pickers and bounds keep their last values. Clearing the field reports the same
    ''' message.
    ''' </summary>
    Private Sub txt_Year_TextChanged(sender As Object, e As EventArgs) Handles txt_Year.TextChanged
        If txt_Year.Text <> "" Then
            Try
                dtpFrom.Value = CDate(txt_Year.Text & "-" & drp_Month.Text & "-1")
                dtpTo.Value = CommonFunctions.LastDayOfMonth(dtpFrom.Value)
                dtFromDate = dtpFrom.Value
                dtToDate = dtpTo.Value
            Catch ex As Exception
                MsgBox("Please enter valid year")
            End Try
        Else
            MsgBox("Please enter valid year")
        End If
    End Sub


    Private Sub drp_LogStatus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drp_LogStatus.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    ''' <summary>
    ''' Only manual or mobile rows are collected. isApprovedValue becomes 0 if any collected status
    ''' is 0, otherwise -1 when present; for example ",0,0" gives 0 and ",-1" gives -1. After a
    ''' save, the grid reloads and the saved row indexes are reselected.
    ''' </summary>
    Private Sub UpdateLogStatusToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateLogStatusToolStripMenuItem.Click
        Call GetSelectedEmployeeEntries()
        If EmployeeEnrtiesList.Count > 0 Then
            Dim objUpdateEmployeStstus As New frmUpdateEmployeeEntryStatus

            objUpdateEmployeStstus.Owner = Me
            objUpdateEmployeStstus.UpdateName = "ManualLog"
            objUpdateEmployeStstus.EmployeeEntryList = EmployeeEnrtiesList
            objUpdateEmployeStstus.ManualEntryTableList = EmployeeEnrtiesTableNameList
            If ApprovedStatusList.Contains("0") Then
                objUpdateEmployeStstus.isApprovedValue = 0
            ElseIf ApprovedStatusList.Contains("-1") Then
                objUpdateEmployeStstus.isApprovedValue = -1
            End If
            objUpdateEmployeStstus.ShowDialog()
            If objUpdateEmployeStstus.IsDirty Then
                PopulateDatagrid()
                SetSelectedEmployee()
            End If
        Else
            MessageBox.Show("Select manual entries to update the status.")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' The item is re-enabled on every opening, then disabled when the selection mixes statuses;
    ''' for example ",0,-1" contains both "0" and "-1".
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        Call GetSelectedEmployeeEntries()
        UpdateLogStatusToolStripMenuItem.Enabled = True
        If ApprovedStatusList.Contains("0") AndAlso ApprovedStatusList.Contains("-1") Then
            UpdateLogStatusToolStripMenuItem.Enabled = False
            MessageBox.Show("Select similar log status entries to update bulk data at one time.")
        End If
    End Sub

    ''' <summary>
    ''' Each list is replaced rather than cleared, so references already handed to a dialog keep
    ''' their contents. Rows from other devices are skipped, so the lists can be shorter than the
    ''' selection.
    ''' </summary>
    Private Sub GetSelectedEmployeeEntries()
        ApprovedStatusList = ""
        EmployeeEnrtiesList = New ArrayList
        EmployeeEnrtiesTableNameList = New ArrayList
        RowSelect = New ArrayList
        Dim I As Integer = 0
        While I <> Dg_DeviceLog.SelectedRows.Count

            Dim IsManual As Boolean = False
            Dim selDeviceId As String = Dg_DeviceLog.SelectedRows(I).Cells("DeviceId").Value
            Dim selDeviceName As String = Dg_DeviceLog.SelectedRows(I).Cells("DeviceName").Value
            ' The DeviceId text is converted for these numeric comparisons, so "1" and "2" both
            ' count as manual.
            If selDeviceId = 1 Or selDeviceId = 2 Then
                IsManual = True
            ElseIf selDeviceName = "Mobile" Then
                IsManual = True
            End If

            If IsManual Then
                EmployeeEnrtiesList.Add(Dg_DeviceLog.SelectedRows(I).Cells("Id").Value)
                RowSelect.Add(Dg_DeviceLog.SelectedRows(I).Index)
                EmployeeEnrtiesTableNameList.Add(Dg_DeviceLog.SelectedRows(I).Cells("TableName").Value)
                ApprovedStatusList = ApprovedStatusList + "," + Dg_DeviceLog.SelectedRows(I).Cells("IsApproved").Value.ToString()
            End If
            I += 1
        End While
    End Sub


    ''' <summary>
    ''' Clears the selection by repeatedly deselecting the first selected row until none remain.
    ''' Saved indexes are reapplied only when the grid has at least as many rows as there are saved
    ''' indexes. Any exception leaves the selection as far as it got.
    ''' </summary>
    Private Sub SetSelectedEmployee()
        Try
            While Dg_DeviceLog.SelectedRows.Count <> 0
                Dg_DeviceLog.Rows(Dg_DeviceLog.SelectedRows(0).Index).Selected = False
            End While
            Dim I As Integer = 0
            While RowSelect.Count <> I And Dg_DeviceLog.RowCount >= RowSelect.Count
                Dg_DeviceLog.Rows(RowSelect(I)).Selected = True
                I = I + 1
            End While
            If Dg_DeviceLog.SelectedRows.Count > 0 Then
                Dg_DeviceLog.FirstDisplayedScrollingRowIndex = Dg_DeviceLog.SelectedRows(0).Index
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reacts only to link columns on data rows (RowIndex &gt;= 0 excludes the header), opening the
    ''' photo viewer with the row's id and table name as strings.
    ''' </summary>
    Private Sub Dg_DeviceLog_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Dg_DeviceLog.CellContentClick
        Dim dgv As DataGridView = CType(sender, DataGridView)
        If TypeOf dgv.Columns(e.ColumnIndex) Is DataGridViewLinkColumn AndAlso e.RowIndex >= 0 Then
            Dim logTableName As String = Dg_DeviceLog.Rows(e.RowIndex).Cells("TableName").Value.ToString()
            Dim logId As String = Dg_DeviceLog.Rows(e.RowIndex).Cells("Id").Value.ToString()
            Dim objfrmViewAttendancePhoto As New frmViewAttendancePhoto
            frmViewAttendancePhoto.DeviceLogId = logId
            frmViewAttendancePhoto.DeviceLogTableName = logTableName
            frmViewAttendancePhoto.ShowDialog()
        End If
    End Sub

End Class
