' Shows attendance log records for one chosen month in a grid, narrowed by employee, department,
' device, company, category, status, designation, employment type, location and approval state.
' Load fills the filter controls, sets the month window and then raises InitialgridCallFlag, so
' the SelectedIndexChanged events fired while the controls are bound do not query.
' PopulateDatagrid clears FilterExpression, rebuilds it through GenerateFilterExpression (which
' begins with DateWiseFilterExpression), passes it with month and year to the library, and adds a
' readable ApprovedStatus column. The add, edit, delete and bulk status dialogs refresh the grid
' when they report IsDirty. Edit, delete and bulk status work are tied to rows whose DeviceId is 1
' or 2 or whose DeviceName is "Mobile".
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Utilities

Public Class frmDeviceLogs

    ''' <summary>
    ''' Clauses are added to this field by concatenation in DateWiseFilterExpression and
    ''' GenerateFilterExpression, so it must be emptied before each rebuild or earlier clauses would
    ''' pile up.
    ''' </summary>
    Private FilterExpression As String = ""
    ''' <summary>
    ''' A shared error sink. Each library call is preceded by a fresh ErrorObj so that an older
    ''' message is not read as a new failure; callers treat any non-empty Message as an error.
    ''' </summary>
    Private objError As New Data.Common.ErrorObj()
    ''' <summary>
    ''' Stays False while Load binds the dropdowns, which makes PopulateDatagrid do nothing for the
    ''' change events those bindings raise.
    ''' </summary>
    Dim InitialgridCallFlag As Boolean = False
    ''' <summary>
    ''' Switched between " ASC" and " DESC" by clicks on the EmployeeCode header; the leading space
    ''' is part of each value.
    ''' </summary>
    Dim AscDssc As String = " ASC"
    Private dtFromDate As DateTime
    Private dtToDate As DateTime
    ''' <summary>
    ''' Holds the Id values of the selected rows that qualify for a status update, as gathered by
    ''' GetSelectedEmployeeEntries.
    ''' </summary>
    Dim EmployeeEnrtiesList As New ArrayList

    ''' <summary>
    ''' Holds grid row indexes saved with EmployeeEnrtiesList; SetSelectedEmployee uses them to
    ''' select the same positions again after a refresh.
    ''' </summary>
    Dim RowSelect As New ArrayList
    ''' <summary>
    ''' Each qualifying row adds a comma and its IsApproved value, so two selected unapproved rows
    ''' give ",0,0"; callers test it with Contains.
    ''' </summary>
    Dim ApprovedStatusList As String

    ''' <summary>
    ''' Runs parallel to EmployeeEnrtiesList: entry n is the TableName of the row whose Id is entry
    ''' n there.
    ''' </summary>
    Private EmployeeEnrtiesTableNameList As New ArrayList

    Private Sub frmCategory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dg_DeviceLog.AutoGenerateColumns = False

        ' The date text is put together as year-month-1, so month text 3 gives "year-3-1", which
        ' CDate reads as the first of March; LastDayOfMonth then provides the matching end date.
        drp_Month.Text = CStr(Now.Month)
        txt_Year.Text = CStr(Now.Year)
        dtpFrom.Value = CDate(txt_Year.Text & "-" & drp_Month.Text & "-" & "1")
        dtpTo.Value = CommonFunctions.LastDayOfMonth(dtpFrom.Value)

        ' These fields hold the month window that btn_filter_Click checks the pickers
        ' against. They must be updated whenever the month or year changes.
        dtFromDate = dtpFrom.Value
        dtToDate = dtpTo.Value

        ' loadDefaults below overwrites this with one day before now.
        dtp_FromDate.Value = DateAdd(DateInterval.Month, -1, Today)

        ' These loaders must run before PopulateDatagrid because GenerateFilterExpression reads
        ' the SelectedValue, SelectedItem or Text of every control they bind. loadDefaults comes
        ' after LoadDepartment so that it has department items to select.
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
        ' GenerateFilterExpression compares this control's text with "All" and "Approved".
        drp_LogStatus.SelectedIndex = 0
        InitialgridCallFlag = True
        PopulateDatagrid()
        ' Later code re-enables Edit and Delete only after checking these same permissions, so a
        ' user without them keeps the buttons disabled.
        If Not (Main.objLoginUser.PermissionNameList.Contains("AddLogRecords")) Then
            btn_Add.Enabled = False
        End If
        If Not (Main.objLoginUser.PermissionNameList.Contains("EditLogRecords")) Then
            btn_Edit.Enabled = False
        End If
        If Not (Main.objLoginUser.PermissionNameList.Contains("DeleteLogRecords")) Then
            btn_Delete.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Shared, so every instance of the form sees the lookup loaded most recently. CellFormatting
    ''' uses it to turn raw C5 cell values into display text.
    ''' </summary>
    Private Shared dictVerifyMode As New System.Collections.Generic.Dictionary(Of String, String)
    Private Sub LoadVerificationMode()
        dictVerifyMode = New System.Collections.Generic.Dictionary(Of String, String)
        Manage.DeviceManagement.GetVerificationMode(dictVerifyMode, Nothing)
    End Sub

    ''' <summary>
    ''' Shared lookup that CellFormatting uses to turn raw C4 cell values into display text.
    ''' </summary>
    Private Shared dictAttendanceState As New System.Collections.Generic.Dictionary(Of String, String)
    Private Sub LoadAttendanceStates()

        dictAttendanceState = New System.Collections.Generic.Dictionary(Of String, String)
        Manage.DeviceManagement.GetAttendanceStates(dictAttendanceState)

    End Sub

    ''' <summary>
    ''' Opens the add dialog modally. If it reports a change, the grid is refreshed and the row
    ''' whose Id equals Main.LastAddedId is selected and scrolled to the top.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add.Click

        Dim AddManualEntery As New frmAddManualEntry()
        Dim objManualEnt As New Data.Master.ManualEntry()
        objError = New Data.[Common].ErrorObj()
        objManualEnt.ManualEntryId = 0
        AddManualEntery.ShowDialog()
        If AddManualEntery.IsDirty Then
            PopulateDatagrid()
            CommonFunctions.SelectItemRowInDatagrid(Dg_DeviceLog, Main.LastAddedId)
            If (Dg_DeviceLog.SelectedRows.Count > 0) Then Dg_DeviceLog.FirstDisplayedScrollingRowIndex = Dg_DeviceLog.SelectedRows(0).Index
        End If

    End Sub
    ''' <summary>
    ''' Needs exactly one selected row. It copies that row's Id, EmployeeName, TableName, UserId and
    ''' IsApproved into a ManualEntry for the update dialog. TableName goes with the Id because the
    ''' library methods here take the log table name together with the record Id.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Edit.Click

        If Dg_DeviceLog.SelectedRows.Count = 1 Then
            Dim UpdateManualEntry As frmUpdateManualEntry
            UpdateManualEntry = New frmUpdateManualEntry()
            Dim objManualEnt As New Data.Master.ManualEntry()

            ' Every field is read from the row of the first selected cell, which with one selected
            ' row is that row.
            objManualEnt.ManualEntryId = CInt(Dg_DeviceLog.Rows(Dg_DeviceLog.SelectedCells(0).RowIndex).Cells("Id").Value)
            objManualEnt.EmployeeName = CStr(Dg_DeviceLog.Rows(Dg_DeviceLog.SelectedCells(0).RowIndex).Cells("EmployeeName").Value)
            objManualEnt.EntryTableName = CStr(Dg_DeviceLog.Rows(Dg_DeviceLog.SelectedCells(0).RowIndex).Cells("TableName").Value)
            objManualEnt.EmpDeviceId = CStr(Dg_DeviceLog.Rows(Dg_DeviceLog.SelectedCells(0).RowIndex).Cells("UserId").Value)

            objManualEnt.IsApproved = CInt(Dg_DeviceLog.Rows(Dg_DeviceLog.SelectedCells(0).RowIndex).Cells("IsApproved").Value)

            UpdateManualEntry.objManualEntry = objManualEnt

            UpdateManualEntry.ShowDialog()
            If UpdateManualEntry.IsDirty Then
                PopulateDatagrid()
                ' After the refresh the same Id is selected again, because its position in the
                ' grid may have changed.
                CommonFunctions.SelectItemRowInDatagrid(Dg_DeviceLog, objManualEnt.ManualEntryId)
                If (Dg_DeviceLog.SelectedRows.Count > 0) Then Dg_DeviceLog.FirstDisplayedScrollingRowIndex = Dg_DeviceLog.SelectedRows(0).Index
            End If
        Else
            MessageBox.Show("Select only one row at a time to edit.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then deletes by Id and TableName. The grid is refreshed only when the
    ''' library leaves ErrorObj.Message empty.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click

        If Dg_DeviceLog.SelectedRows.Count = 1 Then
            objError = New Data.[Common].ErrorObj()
            If MessageBox.Show("Are You Sure You want to perform delete?", "Delete Log Record", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim delmanEntryID As Integer = CInt(Dg_DeviceLog.Rows(Dg_DeviceLog.SelectedCells(0).RowIndex).Cells("Id").Value)
                Dim manualEntryTablename As String = CStr(Dg_DeviceLog.Rows(Dg_DeviceLog.SelectedCells(0).RowIndex).Cells("TableName").Value)

                Manage.ManualEntryManagement.DeleteManualEntryById(delmanEntryID, objError, manualEntryTablename)
                If objError.Message <> "" Then
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.[Error])
                Else
                    MessageBox.Show("Device Log Deleted Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    PopulateDatagrid()
                End If
            End If

        Else
            MessageBox.Show("Select only one row at a time to delete.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Does nothing until Load sets InitialgridCallFlag, so the many change handlers that call it
    ''' during start-up have no effect.
    ''' </summary>
    Private Sub PopulateDatagrid()
        objError = New Data.[Common].ErrorObj()

        If InitialgridCallFlag Then
            ' The field is cleared first because GenerateFilterExpression appends to whatever it
            ' already holds.
            FilterExpression = ""
            FilterExpression = GenerateFilterExpression()
            Dim _dv As DataView = New DataView()
            ' The library fills _dv from the company ids the user may see, the filter string and
            ' the month and year text.
            Manage.ManualEntryManagement.GetEmployeeLogDetailsWithFilterExperession(_dv, Main.objLoginUser.CompanyIdList, FilterExpression, objError, drp_Month.Text.ToString, txt_Year.Text)
            If objError.Message <> "" Then
                ' Errors that mention "DeviceLogs_" or "table or view does not exist" produce no
                ' message box: the grid is bound to _dv as it stands. In these branches the record
                ' count label and the button states are left as they were.
                If objError.Message.Contains("DeviceLogs_") Then
                    Dg_DeviceLog.DataSource = _dv
                ElseIf objError.Message.Contains("table or view does not exist") Then
                    Dg_DeviceLog.DataSource = _dv
                Else
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Dim i As Integer
                Dim _dt As New DataTable()
                ' The view is copied to a table so that an extra column can be added without
                ' touching the library's source.
                _dt = _dv.ToTable()
                _dt.Columns.Add("ApprovedStatus", GetType(String))
                Dim isApproved As Integer
                Dim MyApprovedStatus As String = "Approved"
                ' Example: a row with IsApproved 0 gets "Not Approved"; a row with -1, or any
                ' other non-zero value, keeps the default "Approved".
                For i = 0 To _dt.Rows.Count - 1 Step 1
                    MyApprovedStatus = "Approved"
                    isApproved = _dt.Rows(i)("IsApproved").ToString()
                    If Not (_dt.Rows(i)("IsApproved") Is Nothing) Then
                        If _dt.Rows(i)("IsApproved") = 0 Then
                            MyApprovedStatus = "Not Approved"
                        End If
                    End If
                    _dt.Rows(i)("ApprovedStatus") = MyApprovedStatus
                Next
                Dg_DeviceLog.DataSource = _dt
                ' _dv and _dt contain the same rows, so this count matches what the grid shows.
                lbl_TotalRecords.Text = "Total Records :  " & CStr(_dv.Count)

                ' Edit and Delete are re-enabled only when the user holds the permission and the
                ' first selected row is DeviceId 1 or 2 or the "Mobile" device, as in the selection
                ' handler below.
                If _dv.Count = 0 Then
                    btn_Edit.Enabled = False
                    btn_Delete.Enabled = False
                ElseIf (Dg_DeviceLog.SelectedRows(0).Cells("DeviceId").Value = "1" Or Dg_DeviceLog.SelectedRows(0).Cells("DeviceId").Value = "2") Then
                    If Main.objLoginUser.PermissionNameList.Contains("EditLogRecords") Then btn_Edit.Enabled = True
                    If Main.objLoginUser.PermissionNameList.Contains("DeleteLogRecords") Then btn_Delete.Enabled = True
                ElseIf (Dg_DeviceLog.SelectedRows(0).Cells("DeviceName").Value = "Mobile") Then
                    If Main.objLoginUser.PermissionNameList.Contains("EditLogRecords") Then btn_Edit.Enabled = True
                    If Main.objLoginUser.PermissionNameList.Contains("DeleteLogRecords") Then btn_Delete.Enabled = True
                Else
                    btn_Edit.Enabled = False
                    btn_Delete.Enabled = False
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value stays inside a quoted filter literal; for example
    ''' ab'c becomes ab''c. Convert.ToString turns Nothing into an empty string.
    ''' </summary>
    Private Function EscapeFilterValue(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Appends one clause per active filter, each ending in "and", and the fixed DeviceLogId clause
    ''' at the end completes the last "and". Example with code E1, inexact matching and departments
    ''' 3 and 5: the date clauses, then " EmployeeCode Like '%E1%' and  DepartmentId In(3,5) and ",
    ''' then the status clause and the others, ending with " DeviceLogId &gt;0 ". Callers must clear
    ''' FilterExpression first.
    ''' </summary>
    Public Function GenerateFilterExpression() As String

        DateWiseFilterExpression()

        ' With inexact matching the code is matched anywhere through % wildcards without trimming;
        ' with exact matching the trimmed code must equal EmployeeCode.
        If chk_IsEmpExact.Checked = False Then
            If Not (Trim(txt_EmployeeCode.Text) = "") Then
                FilterExpression = FilterExpression & " EmployeeCode Like '%" & EscapeFilterValue(txt_EmployeeCode.Text) & "%' and "
            End If
        Else
            If Not (Trim(txt_EmployeeCode.Text) = "") Then
                FilterExpression = FilterExpression & " EmployeeCode = '" & EscapeFilterValue(Trim(txt_EmployeeCode.Text)) & "' and "
            End If
        End If

        If Not (Trim(txt_EmployeeName.Text) = "") Then
            FilterExpression = FilterExpression & " EmployeeName Like '%" & EscapeFilterValue(txt_EmployeeName.Text) & "%' and "

        End If

        ' i starts at 0 and indexes the selected items. Every Id is followed by a comma, and
        ' Substring then removes the last one, so ids 3 and 5 give "3,5," and then "3,5". With no
        ' department selected the clause is left out.
        Dim i As Integer
        If Not lst_Department.SelectedItems.Count = 0 Then
            Dim SelectedString As String = ""
            While lst_Department.SelectedItems.Count > i
                SelectedString = SelectedString & "" & CType(lst_Department.SelectedItems(i), Data.[Common].RecordList).Id & ","
                i += 1
            End While
            SelectedString = SelectedString.Substring(0, SelectedString.Length - 1)
            FilterExpression = FilterExpression & " DepartmentId In(" & SelectedString & ") and "
        End If

        ' Id 0 is the "All" record that LoadDevice puts first, so 0 means no device filter.
        ' DeviceId is numeric and therefore not quoted.
        If Not drp_Devicename.SelectedValue = 0 Then
            FilterExpression = FilterExpression & " DeviceId=" & drp_Devicename.SelectedValue & " and "
        End If

        ' Id 0 is LoadCompany's "All" record.
        If Not drp_Company.SelectedValue = 0 Then
            FilterExpression = FilterExpression & " CompanyId=" & drp_Company.SelectedValue & " and "
        End If

        ' Id 0 is LoadCategory's "All" record. For any other choice the displayed name, not the
        ' Id, is matched against CategorySName.
        If Not drp_category.SelectedValue = 0 Then
            FilterExpression = FilterExpression & "  CategorySName= '" & EscapeFilterValue(drp_category.Text.ToString) & "' and "
        End If

        ' LoadStatus supplies only "Working" and "Resigned", so this clause is added on every call
        ' with the current item.
        If Not drp_status.SelectedItem = "All" Then
            FilterExpression = FilterExpression + " EmployeesStatus = '" + EscapeFilterValue(drp_status.SelectedItem) + "' And "
        End If

        If Not drp_designation.SelectedItem = "All" Then
            FilterExpression = FilterExpression + " Designation = '" + EscapeFilterValue(drp_designation.SelectedItem) + "' And "
        End If

        If Not drp_EmploymentType.SelectedItem = "All" Then
            FilterExpression = FilterExpression + " EmployementType = '" + EscapeFilterValue(drp_EmploymentType.SelectedItem) + "' And "
        End If

        If (Not drp_Location.Text = "All") Then

            FilterExpression = FilterExpression & " Location = '" & EscapeFilterValue(drp_Location.Text) & "' And "
        End If

        ' "Approved" maps to IsApproved = -1, and any other text except "All" maps to IsApproved =
        ' 0.
        If (Not drp_LogStatus.Text = "All") Then
            If drp_LogStatus.Text = "Approved" Then
                FilterExpression = FilterExpression & " IsApproved = -1 And "
            Else
                FilterExpression = FilterExpression & " IsApproved = 0 And "
            End If
        End If

        ' The final clause completes the trailing "and" or "And" left by the last clause added
        ' above.
        FilterExpression = FilterExpression & " DeviceLogId >0 "

        Return FilterExpression

    End Function

    ''' <summary>
    ''' Compares only the year and month of both pickers with the stored window, so any days inside
    ''' that month pass, and a narrower range such as the 5th to the 20th is then applied by
    ''' DateWiseFilterExpression. PopulateDatagrid also passes drp_Month and txt_Year to the
    ''' library, and this check keeps the picked dates in that same month.
    ''' </summary>
    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click
        If (dtpFrom.Value.Year = dtFromDate.Year And dtpFrom.Value.Month = dtFromDate.Month) Then
            If (dtpTo.Value.Year = dtToDate.Year And dtpTo.Value.Month = dtToDate.Month) Then
                PopulateDatagrid()
            Else
                MsgBox("Date range should be between " & dtFromDate & " to " & dtToDate & ".")
            End If
        Else
            MsgBox("Date range should be between " & dtFromDate & " to " & dtToDate & ".")
        End If

    End Sub

    ''' <summary>
    ''' Selects every department, clears the employee text filters, sets dtp_FromDate and dtp_ToDate
    ''' to the last day up to now, and resets the month pickers and window to the current month.
    ''' Assigning drp_Month.Text and txt_Year.Text can fire their change handlers, which compute the
    ''' same values; the explicit lines below give the same result either way.
    ''' </summary>
    Public Sub loadDefaults()

        For i As Integer = 0 To lst_Department.Items.Count - 1 Step 1
            lst_Department.SetSelected(i, True)
        Next

        txt_EmployeeCode.Text = ""
        txt_EmployeeName.Text = ""

        dtp_FromDate.Value = DateAdd(DateInterval.Day, -1, Now)
        dtp_ToDate.Value = Now

        drp_Month.Text = CStr(Now.Month)
        txt_Year.Text = CStr(Now.Year)
        dtpFrom.Value = CDate(txt_Year.Text & "-" & drp_Month.Text & "-" & "1")
        dtpTo.Value = CommonFunctions.LastDayOfMonth(dtpFrom.Value)

        dtFromDate = dtpFrom.Value
        dtToDate = dtpTo.Value

    End Sub
    ''' <summary>
    ''' Needed because the department list and the employee text boxes have no handler that
    ''' refreshes the grid.
    ''' </summary>
    Private Sub btn_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_reset.Click
        loadDefaults()
        PopulateDatagrid()
    End Sub

    ''' <summary>
    ''' The "All" record with Id 0 is added before the library appends the companies the user can
    ''' reach, so the count is at least one. Binding raises SelectedIndexChanged, which does nothing
    ''' during Load.
    ''' </summary>
    Private Sub LoadCompany()
        objError = New Data.Common.ErrorObj()
        Dim CompanyList As New ArrayList
        Dim objrecord As New Data.Common.RecordList
        objrecord.Id = 0
        objrecord.Name = "All"
        CompanyList.Add(objrecord)
        Manage.CompanyManagement.GetCompanyNamesList(CompanyList, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If CompanyList.Count > 0 Then
                drp_Company.DataSource = CompanyList
                drp_Company.ValueMember = "Id"
                drp_Company.DisplayMember = "Name"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Built the same way as the company list, with an "All" record at Id 0 placed first.
    ''' </summary>
    Private Sub LoadCategory()
        objError = New Data.Common.ErrorObj()
        Dim CategoryList As New ArrayList
        Dim objrecord As New Data.Common.RecordList
        objrecord.Id = 0
        objrecord.Name = "All"
        CategoryList.Add(objrecord)
        Manage.CategoryManagement.GetCategoryNamesList(CategoryList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If CategoryList.Count > 0 Then
                drp_category.DataSource = CategoryList
                drp_category.ValueMember = "Id"
                drp_category.DisplayMember = "Name"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Plain strings with "All" first; GenerateFilterExpression leaves out the location clause
    ''' while the text is "All".
    ''' </summary>
    Private Sub LoadLocation()
        objError = New Data.Common.ErrorObj()
        Dim Location As New ArrayList

        Location.Add("All")
        Manage.EmployeeManagement.GetLocationFromEmployee(Location, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_Location.DataSource = Location
        End If
    End Sub
    ''' <summary>
    ''' Has no "All" entry: leaving the department filter open means selecting every item, which
    ''' loadDefaults does.
    ''' </summary>
    Private Sub LoadDepartment()
        objError = New Data.Common.ErrorObj()
        Dim DepartmentList As New ArrayList

        Manage.DepartmentManagement.GetDepartmentNamesList(DepartmentList, objError)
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
    ''' There is no "All" item, so the status clause is always part of the filter.
    ''' </summary>
    Private Sub LoadStatus()
        Dim EmployeeStatus() As String = New String(1) {"Working", "Resigned"}
        drp_status.DataSource = EmployeeStatus
    End Sub

    ''' <summary>
    ''' "All" comes first, and GenerateFilterExpression leaves out the designation clause while it
    ''' is selected.
    ''' </summary>
    Private Sub LoadDesignation()
        objError = New Data.Common.ErrorObj()
        Dim Designation As New ArrayList

        Designation.Add("All")
        Manage.EmployeeManagement.GetDesignationFromEmployee(Designation, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_designation.DataSource = Designation

        End If
    End Sub

    ''' <summary>
    ''' "All" comes first, and GenerateFilterExpression leaves out the employment type clause while
    ''' it is selected.
    ''' </summary>
    Private Sub LoadEmployementType()
        objError = New Data.Common.ErrorObj()
        Dim EmployementType As New ArrayList

        EmployementType.Add("All")
        Manage.EmployeeManagement.GetEmployeementTypeFromEmployee(EmployementType, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_EmploymentType.DataSource = EmployementType

        End If
    End Sub


    ''' <summary>
    ''' Uses a local ErrorObj in place of the field. The "All" record with Id 0 comes first.
    ''' </summary>
    Private Sub LoadDevice()
        Dim DeviceList As New ArrayList
        Dim objError As New Data.Common.ErrorObj()
        Dim objrecord As New Data.Common.RecordList
        objrecord.Id = 0
        objrecord.Name = "All"
        DeviceList.Add(objrecord)
        Manage.ManualEntryManagement.GetDeviceList(DeviceList, objError, "")
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If DeviceList.Count > 0 Then

                drp_Devicename.DataSource = DeviceList

                drp_Devicename.ValueMember = "Id"
                drp_Devicename.DisplayMember = "Name"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Uses the # date literal syntax of filter expressions. The start is 00:00 and the end is
    ''' 23:59:59, so whole days are included; a window from the first to the last day of a month
    ''' covers the whole month. If the year is empty, the message is shown and no date clause is
    ''' added.
    ''' </summary>
    Private Sub DateWiseFilterExpression()

        If txt_Year.Text <> "" Then
            Dim LogFromDate As Date
            Dim LogTODate As Date
            LogFromDate = dtpFrom.Value
            LogTODate = dtpTo.Value

            FilterExpression = FilterExpression & " LogDate >= #" + LogFromDate.ToString("yyyy-MM-dd") + " 00:00 # And "
            FilterExpression = FilterExpression & " LogDate <= #" + LogTODate.ToString("yyyy-MM-dd") + " 23:59:59 # and "
        Else
            MessageBox.Show("Please enter year", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' Restores the defaults and refreshes, like btn_reset_Click. It has no Handles clause, so it
    ''' runs only if attached with AddHandler.
    ''' </summary>
    Private Sub btn_Reset1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        loadDefaults()
        PopulateDatagrid()
    End Sub

    ''' <summary>
    ''' Refreshes the grid when this picker's calendar closes.
    ''' </summary>
    Private Sub dtp_FromDate_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtp_FromDate.CloseUp
        PopulateDatagrid()
    End Sub

    Private Sub dtp_ToDate_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtp_ToDate.CloseUp
        PopulateDatagrid()
    End Sub
    ''' <summary>
    ''' Each filter dropdown below re-queries the grid as soon as its selection changes.
    ''' </summary>
    Private Sub drp_category_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_category.SelectedIndexChanged
        PopulateDatagrid()
    End Sub
    Private Sub drp_Company_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Company.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    Private Sub drp_designation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_designation.SelectedIndexChanged
        PopulateDatagrid()
    End Sub
    Private Sub drp_status_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_status.SelectedIndexChanged
        PopulateDatagrid()
    End Sub
    Private Sub drp_EmploymentType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_EmploymentType.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    ''' <summary>
    ''' Only the EmployeeCode header is handled: it flips AscDssc and re-queries.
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
    ''' Edit and Delete are enabled, when the user has the permission, for a first selected row from
    ''' DeviceId "1" or "2" or device "Mobile", and disabled for any other row. With no selection
    ''' the buttons keep their state.
    ''' </summary>
    Private Sub Dg_DeviceLog_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dg_DeviceLog.SelectionChanged
        If Dg_DeviceLog.SelectedRows.Count > 0 Then
            If Dg_DeviceLog.SelectedRows(0).Cells("DeviceId").Value = "1" Or Dg_DeviceLog.SelectedRows(0).Cells("DeviceId").Value = "2" Then
                If Main.objLoginUser.PermissionNameList.Contains("EditLogRecords") Then btn_Edit.Enabled = True
                If Main.objLoginUser.PermissionNameList.Contains("DeleteLogRecords") Then btn_Delete.Enabled = True
            ElseIf (Dg_DeviceLog.SelectedRows(0).Cells("DeviceName").Value = "Mobile") Then
                If Main.objLoginUser.PermissionNameList.Contains("EditLogRecords") Then btn_Edit.Enabled = True
                If Main.objLoginUser.PermissionNameList.Contains("DeleteLogRecords") Then btn_Delete.Enabled = True
            Else
                btn_Edit.Enabled = False
                btn_Delete.Enabled = False
            End If
        End If
    End Sub
    Private Sub drp_Devicename_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Devicename.SelectedIndexChanged
        PopulateDatagrid()
    End Sub
    Private Sub drp_Location_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Location.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    ''' <summary>
    ''' Raw codes are swapped for display text: C5 through dictVerifyMode and C4 through
    ''' dictAttendanceState, with the cell value used as the string key. A code missing from the
    ''' lookup makes the indexer throw, and the cell then shows blank. A non-blank FileName is shown
    ''' as "View".
    ''' </summary>
    Private Sub Dg_DeviceLog_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles Dg_DeviceLog.CellFormatting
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
            If Not IsDBNull(e.Value) Then
                If Not String.IsNullOrEmpty(e.Value.ToString().Trim()) Then
                    e.Value = "View"
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Fills in the current year if the box is empty, then recomputes the pickers and the window.
    ''' The grid is not re-queried here, so btn_filter_Click is needed to apply the change.
    ''' </summary>
    Private Sub drp_Month_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles drp_Month.SelectedIndexChanged
        If txt_Year.Text = "" Then
            txt_Year.Text = CStr(Now.Year.ToString)
        End If

        dtpFrom.Value = CDate(txt_Year.Text & "-" & drp_Month.Text & "-" & "1")
        dtpTo.Value = CommonFunctions.LastDayOfMonth(dtpFrom.Value)

        dtFromDate = dtpFrom.Value
        dtToDate = dtpTo.Value
    End Sub

    ''' <summary>
    ''' Runs on every text change, so typing a year digit by digit recomputes the window, or shows
    ''' the warning, on each keystroke. The window changes only when CDate succeeds.
    ''' </summary>
    Private Sub txt_Year_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txt_Year.TextChanged
        If txt_Year.Text <> "" Then
            Try
                dtpFrom.Value = CDate(txt_Year.Text & "-" & drp_Month.Text & "-" & "1")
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

    Private Sub drp_LogStatus_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles drp_LogStatus.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    ''' <summary>
    ''' Opens the bulk status dialog for the qualifying selected rows. isApprovedValue is 0 if any
    ''' of them is unapproved, otherwise -1 if any is approved; the context menu already blocks
    ''' mixed selections. After a change the grid is refreshed and the saved row positions are
    ''' selected again.
    ''' </summary>
    Private Sub UpdateLogStatusToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateLogStatusToolStripMenuItem.Click
        GetSelectedEmployeeEntries()
        If EmployeeEnrtiesList.Count > 0 Then
            Dim AddEmpEntryStatus As frmUpdateEmployeeEntryStatus
            AddEmpEntryStatus = New frmUpdateEmployeeEntryStatus()
            AddEmpEntryStatus.Owner = Me
            AddEmpEntryStatus.UpdateName = "ManualLog"
            AddEmpEntryStatus.EmployeeEntryList = EmployeeEnrtiesList
            AddEmpEntryStatus.ManualEntryTableList = EmployeeEnrtiesTableNameList
            If ApprovedStatusList.Contains("0") Then
                AddEmpEntryStatus.isApprovedValue = 0
            ElseIf ApprovedStatusList.Contains("-1") Then
                AddEmpEntryStatus.isApprovedValue = -1
            End If
            AddEmpEntryStatus.ShowDialog()
            If AddEmpEntryStatus.IsDirty = True Then
                PopulateDatagrid()
                SetSelectedEmployee()
            End If
        Else
            MessageBox.Show("Select manual entries to update the status.")
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the selection lists each time the menu opens. Example: ",0,-1" contains both
    ''' values, so the item is disabled and a message is shown, while the menu itself still opens.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        GetSelectedEmployeeEntries()
        UpdateLogStatusToolStripMenuItem.Enabled = True
        If ApprovedStatusList.Contains("0") AndAlso ApprovedStatusList.Contains("-1") Then
            UpdateLogStatusToolStripMenuItem.Enabled = False
            MessageBox.Show("Select similar log status entries to update bulk data at one time.")
        End If

    End Sub

    ''' <summary>
    ''' Clears all four collections, then keeps only selected rows whose DeviceId converts to 1 or 2
    ''' or whose DeviceName is "Mobile". Example: rows from device 1 (IsApproved 0), "Mobile" (0)
    ''' and device 7 give two Ids, two indexes, two table names and ",0,0". CDbl requires DeviceId
    ''' to be numeric text.
    ''' </summary>
    Private Sub GetSelectedEmployeeEntries()
        ApprovedStatusList = ""
        EmployeeEnrtiesList = New ArrayList
        EmployeeEnrtiesTableNameList = New ArrayList
        RowSelect = New ArrayList
        For i As Integer = 0 To Dg_DeviceLog.SelectedRows.Count - 1
            Dim isManualEntryDevice As Boolean = False
            Dim DeviceId As String = CStr(Dg_DeviceLog.SelectedRows(i).Cells("DeviceId").Value)
            Dim DeviceName As String = CStr(Dg_DeviceLog.SelectedRows(i).Cells("DeviceName").Value)
            If CDbl(DeviceId) = 1 Or CDbl(DeviceId) = 2 Then
                isManualEntryDevice = True
            ElseIf DeviceName = "Mobile" Then
                isManualEntryDevice = True
            End If

            If isManualEntryDevice = True Then
                EmployeeEnrtiesList.Add(Dg_DeviceLog.SelectedRows(i).Cells("Id").Value)
                RowSelect.Add(Dg_DeviceLog.SelectedRows(i).Index)
                EmployeeEnrtiesTableNameList.Add(Dg_DeviceLog.SelectedRows(i).Cells("TableName").Value)
                ApprovedStatusList = ApprovedStatusList + "," + Dg_DeviceLog.SelectedRows(i).Cells("IsApproved").Value.ToString()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Deselects rows one at a time until none remain, then selects the saved indexes again, as
    ''' long as the grid has at least as many rows. These indexes are positions from before the
    ''' refresh, not record Ids. Any exception is ignored, which leaves whatever selection was
    ''' reached.
    ''' </summary>
    Private Sub SetSelectedEmployee()
        Try
            While Not Dg_DeviceLog.SelectedRows.Count = 0
                Dg_DeviceLog.Rows(Dg_DeviceLog.SelectedRows(0).Index).Selected = False
            End While
            Dim i As Integer = 0
            While Not RowSelect.Count = i And Dg_DeviceLog.RowCount >= RowSelect.Count
                Dg_DeviceLog.Rows(CInt(RowSelect(i))).Selected = True
                i = i + 1
            End While
            If (Dg_DeviceLog.SelectedRows.Count > 0) Then
                Dg_DeviceLog.FirstDisplayedScrollingRowIndex = Dg_DeviceLog.SelectedRows(0).Index
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Reacts only to link cells in data rows; a negative RowIndex is the header. The row's
    ''' TableName and Id are set on the default instance frmViewAttendancePhoto, and that instance
    ''' is shown modally.
    ''' </summary>
    Private Sub Dg_DeviceLog_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Dg_DeviceLog.CellContentClick

        Dim dataGridView As Object = CType(sender, DataGridView)
        If TypeOf dataGridView.Columns(e.ColumnIndex) Is DataGridViewLinkColumn Then
            If e.RowIndex >= 0 Then
                Dim deviceLogtalbeName As String = Dg_DeviceLog.Rows(e.RowIndex).Cells("TableName").Value.ToString()
                Dim deviceLogId As String = Dg_DeviceLog.Rows(e.RowIndex).Cells("Id").Value.ToString()

                Dim frmAttPhoto As New frmViewAttendancePhoto
                frmViewAttendancePhoto.DeviceLogId = deviceLogId
                frmViewAttendancePhoto.DeviceLogTableName = deviceLogtalbeName

                frmViewAttendancePhoto.ShowDialog()
            End If
        End If

    End Sub
End Class
