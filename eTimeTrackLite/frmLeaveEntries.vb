' Lists leave entries in a grid, filtered by a date range and by employee and leave attributes,
' and opens dialogs to add, edit, import and bulk-update approval, plus deletes selected entries
' directly. Load binds every filter control first and only then sets InitialgridCallFlag, so
' PopulateDatagrid, which nearly every handler calls, does nothing until all filters hold values.
' PopulateDatagrid gets a filter string from GenerateFilterExpression, which calls
' DatewiseFiltering, and passes it with the shared AscDssc sort direction to LeaveEntryManagement.
' It then adds a text ApprovedStatus column before binding. GetSelectedEmployeeEntries records the
' selected ids, row indexes and approval flags; the context menu and SetSelectedEmployee read them
' back after a refresh.
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Manage
Public Class frmLeaveEntries
    ''' <summary>
    ''' Replaced with a fresh instance before each library call; a non-empty Message afterwards is
    ''' treated as failure and shown to the user.
    ''' </summary>
    Private objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    ''' <summary>
    ''' Shared by GenerateFilterExpression and DatewiseFiltering; it is cleared and rebuilt on every
    ''' refresh.
    ''' </summary>
    Dim FilterExpression As String = ""
    ''' <summary>
    ''' Stays False while Load binds the filter controls, so change events raised during binding do
    ''' not query.
    ''' </summary>
    Private InitialgridCallFlag As Boolean = False
    Private DateStatus As Boolean
    Dim FilterFlag As Boolean = False
    ''' <summary>
    ''' Holds " ASC" or " DESC" with a leading space, passed as the last argument of the query call
    ''' and toggled by header clicks.
    ''' </summary>
    Dim AscDssc As String = " ASC"
    ''' <summary>
    ''' Filled by GetSelectedEmployeeEntries with the Id of each selected row, in SelectedRows
    ''' order.
    ''' </summary>
    Dim EmployeeEnrtiesList As New ArrayList
    ''' <summary>
    ''' Grid row indexes of the selection, used by SetSelectedEmployee to reselect rows after a
    ''' refresh.
    ''' </summary>
    Dim RowSelect As New ArrayList
    ''' <summary>
    ''' Comma-prefixed approval flags of the selected rows, for example ",-1,0" for one approved and
    ''' one unapproved row.
    ''' </summary>
    Dim ApprovedStatusList As String
#Region "Form Events"
    Private Sub frmLeaveEntry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dg_LeaveEntry.AutoGenerateColumns = False
        ' The default range runs from one month ago to today; ToDate keeps its designer value
        ' here.
        dtp_FromDate.Value = DateAdd(DateInterval.Month, -1, Today)
        LoadCompany()
        LoadCategory()
        LoadDepartment()
        LoadDesignation()
        LoadLocation()
        LoadStatus()
        LoadLeaveType()
        LoadEmployementType()
        ' Must follow LoadDepartment, because it selects every item already bound to the
        ' department list.
        loadDefaults()
        ' Set only after all lists are bound, since GenerateFilterExpression casts
        ' drp_LeaveType.SelectedItem and reads the other filters.
        InitialgridCallFlag = True
        PopulateDatagrid()
        ' Buttons disabled here for missing permissions stay disabled, because PopulateDatagrid
        ' re-enables them only when the permission is present.
        If Main.objLoginUser.PermissionNameList.Contains("AddLeaveEntries") = False Then
            btn_AssignLeave.Enabled = False
        End If
        If Main.objLoginUser.PermissionNameList.Contains("EditLeaveEntries") = False Then
            btn_Edit.Enabled = False
        End If
        If Main.objLoginUser.PermissionNameList.Contains("DeleteLeaveEntries") = False Then
            btn_Delete.Enabled = False
        End If
    End Sub
    Private Sub btn_AssignLeave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AssignLeave.Click
        Dim _frmAssignLeave As New frmAssignLeave
        Dim objLeaveEntry As New eTimeTrackLiteLibrary.Data.Master.LeaveEntry
        ' A zero id is passed for the new entry; it matches no listed row, since the filter keeps
        ' only LeaveEntryId > 0.
        objLeaveEntry.LeaveEntryId = 0
        _frmAssignLeave.objLeaveEntry = objLeaveEntry
        _frmAssignLeave.ShowDialog()
        If _frmAssignLeave.IsDirty Then
            PopulateDatagrid()
            ' After the reload, the row matching Main.LastAddedId is selected and then scrolled to
            ' the top of the view.
            eTimeTrackLiteLibrary.Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_LeaveEntry, Main.LastAddedId)


            If Dg_LeaveEntry.SelectedRows.Count > 0 Then
                Dg_LeaveEntry.FirstDisplayedScrollingRowIndex = Dg_LeaveEntry.SelectedRows(0).Index
            End If
        End If

    End Sub
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Edit.Click

        Dim _frmUpadeLeaveEntry As New frmUpadeLeaveEntry

        Dim _objLeaveEntry As New eTimeTrackLiteLibrary.Data.Master.LeaveEntry
        ' Uses the row of the first selected cell. Only the id and employee name are set on the
        ' object handed to the dialog.
        _objLeaveEntry.LeaveEntryId = Dg_LeaveEntry.Rows(Dg_LeaveEntry.SelectedCells(0).RowIndex).Cells("Id").Value
        _objLeaveEntry.EmployeeName = Dg_LeaveEntry.Rows(Dg_LeaveEntry.SelectedCells(0).RowIndex).Cells("EmployeeName").Value

        _frmUpadeLeaveEntry.objLeaveEntry = _objLeaveEntry
        _frmUpadeLeaveEntry.ShowDialog()

        If _frmUpadeLeaveEntry.IsDirty Then
            PopulateDatagrid()


            ' Reselects by Main.LastAddedId, the same as after adding, then scrolls to that row if
            ' one was selected.
            eTimeTrackLiteLibrary.Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_LeaveEntry, Main.LastAddedId)


            If Dg_LeaveEntry.SelectedRows.Count > 0 Then
                Dg_LeaveEntry.FirstDisplayedScrollingRowIndex = Dg_LeaveEntry.SelectedRows(0).Index
            End If
        End If
    End Sub
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        If MessageBox.Show("Are You Sure You want to perform delete?", "Delete Leave Entry", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim _LeaveEntryIdList As New ArrayList
            Dim _Count As Integer = 0
            ' Collects the Id of every selected row, so a multi-row selection is removed by a
            ' single delete call.
            While Dg_LeaveEntry.SelectedRows.Count > _Count
                _LeaveEntryIdList.Add(CInt(Dg_LeaveEntry.Rows(Dg_LeaveEntry.SelectedRows(_Count).Index).Cells("Id").Value))
                _Count = _Count + 1
            End While
            eTimeTrackLiteLibrary.Manage.LeaveEntryManagement.DeleteLeaveEntryById(_LeaveEntryIdList, objError)
            ' An empty message means the delete succeeded. The grid reloads only in that case, so
            ' the rows stay visible after an error.
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Leave Entry Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                PopulateDatagrid()
            End If
        End If
    End Sub
    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click
        PopulateDatagrid()
    End Sub
    Private Sub btn_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_reset.Click
        loadDefaults()
        PopulateDatagrid()
    End Sub
    Private Sub drp_LeaveType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_LeaveType.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    Private Sub dtpFromDate_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtp_FromDate.CloseUp
        ' Both dates are turned into zero-padded yyyy-MM-dd strings, whose text order matches date
        ' order. The string > therefore compares calendar days and ignores the time of day.
        Dim dtpFrom As Date = dtp_FromDate.Text
        If dtpFrom.ToString("yyyy-MM-dd") > CDate(dtp_ToDate.Text).ToString("yyyy-MM-dd") Then

            MessageBox.Show("FromDate should Be less than ToDate", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' An invalid range is not kept: both pickers go back to the default month range and
            ' the grid reloads with it.
            dtp_FromDate.Value = DateAdd(DateInterval.Month, -1, Today)
            dtp_ToDate.Value = Today
            PopulateDatagrid()
            Exit Sub
        End If
        PopulateDatagrid()
    End Sub

    Private Sub dtpToDate_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtp_ToDate.CloseUp
        Dim dtpFrom As Date = dtp_FromDate.Text
        ' Runs the same check as the FromDate handler. Either picker can produce a reversed range,
        ' so both reset on failure.
        If dtpFrom.ToString("yyyy-MM-dd") > CDate(dtp_ToDate.Text).ToString("yyyy-MM-dd") Then

            MessageBox.Show("ToDate should Be greater than FromDate", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dtp_FromDate.Value = DateAdd(DateInterval.Month, -1, Today)
            dtp_ToDate.Value = Today
            PopulateDatagrid()
            Exit Sub
        End If
        PopulateDatagrid()
    End Sub

    Private Sub drp_category_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles drp_category.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    Private Sub drp_Company_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles drp_Company.SelectedIndexChanged
        PopulateDatagrid()
    End Sub
    Private Sub drp_designation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_designation.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    Private Sub drp_status_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles drp_status.SelectedIndexChanged
        PopulateDatagrid()
    End Sub
    Private Sub drp_EmploymentType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_EmploymentType.SelectedIndexChanged
        PopulateDatagrid()
    End Sub
#End Region
#Region "Functions"


    Private Sub LoadEmployementType()
        ' Each Load method here follows one pattern: fresh error object, a list seeded with an
        ' "All" entry, a library call that appends to it, then bind on success.
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim EmployementType As New ArrayList
        ' "All" comes first, so it is the default selection. GenerateFilterExpression skips the
        ' clause while this text is selected.
        EmployementType.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeementTypeFromEmployee(EmployementType, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_EmploymentType.DataSource = EmployementType
        End If
    End Sub


    Private Sub LoadDesignation()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim Designation As New ArrayList
        Designation.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetDesignationFromEmployee(Designation, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_designation.DataSource = Designation
        End If
    End Sub

    Private Sub LoadLocation()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim Location As New ArrayList
        Location.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetLocationFromEmployee(Location, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_Location.DataSource = Location
        End If
    End Sub

    Private Sub LoadLeaveType()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim LeaveTypeList As New ArrayList
        ' An Id of 0 marks the "All" entry; GenerateFilterExpression adds a leave type clause only
        ' for non-zero ids.
        Dim record As New eTimeTrackLiteLibrary.Data.Common.RecordList
        record.Id = 0
        record.Name = "All"
        LeaveTypeList.Add(record)
        eTimeTrackLiteLibrary.Manage.LeaveTypeManagement.GetLeaveTypeNamesList(LeaveTypeList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If LeaveTypeList.Count > 0 Then
                drp_LeaveType.DataSource = LeaveTypeList
                drp_LeaveType.ValueMember = "Id"
                drp_LeaveType.DisplayMember = "Name"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resets only the department selection and the name and code boxes; dates and drop-downs keep
    ''' their values. The Reset button calls it before reloading.
    ''' </summary>
    Public Sub loadDefaults()
        Dim Count As Integer
        Count = 0
        ' Selecting every department makes the department clause list all bound ids. With an empty
        ' list the loop does not run and no clause is added.
        While (Count < lst_Department.Items.Count)
            lst_Department.SetSelected(Count, True)
            Count = Count + 1
        End While
        txt_EmployeeName.Text = ""
        txt_EmployeeCode.Text = ""
    End Sub

    Private Sub LoadCompany()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim CompanyList As New ArrayList
        Dim record As New eTimeTrackLiteLibrary.Data.Common.RecordList
        record.Id = 0
        record.Name = "All"
        CompanyList.Add(record)
        ' The company list is limited by the logged-in user's company ids and visibility flag, the
        ' same values used for the leave query.
        eTimeTrackLiteLibrary.Manage.CompanyManagement.GetCompanyNamesList(CompanyList, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)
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

    Private Sub LoadCategory()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim CategoryList As New ArrayList
        Dim record As New eTimeTrackLiteLibrary.Data.Common.RecordList
        record.Id = 0
        record.Name = "All"
        CategoryList.Add(record)
        eTimeTrackLiteLibrary.Manage.CategoryManagement.GetCategoryNamesList(CategoryList, objError)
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

    Private Sub LoadStatus()
        ' Employee status has no "All" entry, so GenerateFilterExpression always adds an
        ' EmployeesStatus clause, defaulting to "Working".
        Dim EmployeementStatus() As String = {"Working", "Resigned"}
        drp_status.DataSource = EmployeementStatus
        ' Leave status does offer "All", which adds no IsApproved clause.
        Dim LeaveStatus() As String = {"All", "Approved", "Not Approved"}
        drp_LeaveStatus.DataSource = LeaveStatus

    End Sub


    ''' <summary>
    ''' No "All" entry here: the department list is multi-select, and selecting every item plays
    ''' that role.
    ''' </summary>
    Private Sub LoadDepartment()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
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

    Private Sub PopulateDatagrid()
        Dim LeaveEntry As DataView
        If InitialgridCallFlag = True Then

            FilterExpression = GenerateFilterExpression()

            LeaveEntry = New DataView
            objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
            ' Filter string, user company ids, visibility flag and sort direction all go to the
            ' library, which fills the DataView or sets objError.
            eTimeTrackLiteLibrary.Manage.LeaveEntryManagement.GetLeaveEntryDetailsWithFilterExperession(LeaveEntry, Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, FilterExpression, objError, AscDssc)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Dim IsApprovedStaus As Integer
                Dim splitTable As New DataTable
                ' Copied to a DataTable so a display column can be added; the Total Records label
                ' counts the original view, which has the same rows.
                splitTable = LeaveEntry.ToTable()
                splitTable.Columns.Add("ApprovedStatus", GetType(System.String))
                Dim ApprovedStatus As String = "Approved"
                Dim count As Integer
                For count = 0 To splitTable.Rows.Count - 1 Step +1
                    ApprovedStatus = "Approved"
                    ' Tries to read IsApproved as an integer. If the text does not convert, the
                    ' catch maps "True" to True (-1) and anything else to 0.
                    Try
                        IsApprovedStaus = splitTable.Rows(count)("IsApproved").ToString
                    Catch ex As Exception
                        If (splitTable.Rows(count)("IsApproved").ToString = "True") Then
                            IsApprovedStaus = True
                        Else
                            IsApprovedStaus = False
                        End If
                    End Try
                    ' A value of 0 or the text "False" gives "Not Approved". Anything else, such
                    ' as -1 or True, keeps the default "Approved".
                    If Not splitTable.Rows(count)("IsApproved") Is Nothing Then
                        If ((splitTable.Rows(count)("IsApproved") = 0) Or (splitTable.Rows(count)("IsApproved").ToString = "False")) Then
                            ApprovedStatus = "Not Approved"
                        End If
                    End If


                    splitTable.Rows(count)("ApprovedStatus") = ApprovedStatus
                Next
                DateStatus = False
                Dg_LeaveEntry.DataSource = splitTable
                lbl_TotalRecords.Text = "Total Records :  " & LeaveEntry.Count

                ' An empty result disables Edit and Delete. Otherwise each is enabled only if the
                ' user holds that permission.
                If LeaveEntry.Count = 0 Then
                    btn_Edit.Enabled = False
                    btn_Delete.Enabled = False
                Else
                    If Main.objLoginUser.PermissionNameList.Contains("EditLeaveEntries") = True Then
                        btn_Edit.Enabled = True
                    End If
                    If Main.objLoginUser.PermissionNameList.Contains("DeleteLeaveEntries") = True Then
                        btn_Delete.Enabled = True
                    End If
                End If
            End If

        End If

    End Sub


    ''' <summary>
    ''' Each optional clause ends with " and ", and the closing " LeaveEntryId &gt;0 " absorbs the
    ''' last one. Quotes in user text are doubled, so O'Neil becomes 'O''Neil'.
    ''' </summary>
    Function GenerateFilterExpression() As String
        FilterExpression = ""
        DatewiseFiltering()
        ' Unchecked: the untrimmed code is matched anywhere with Like '%...%'. Checked: the
        ' trimmed code must match exactly.
        If chk_IsEmpExact.Checked = False Then
            If Trim(txt_EmployeeCode.Text) <> "" Then
                FilterExpression = FilterExpression & " EmployeeCode Like '%" & Replace(txt_EmployeeCode.Text, "'", "''") & "%' and "
            End If
        Else
            If Trim(txt_EmployeeCode.Text) <> "" Then
                FilterExpression = FilterExpression & " EmployeeCode = '" & Replace(Trim(txt_EmployeeCode.Text), "'", "''") & "' and "
            End If
        End If


        If Trim(txt_EmployeeName.Text) <> "" Then
            FilterExpression = FilterExpression & " EmployeeName Like '%" & Replace(txt_EmployeeName.Text, "'", "''") & "%' and "
        End If
        ' Approved rows are stored as -1 and unapproved rows as 0, matching the flags read in
        ' GetSelectedEmployeeEntries.
        If drp_LeaveStatus.Text = "Approved" Then
            FilterExpression = FilterExpression & " IsApproved=-1 and "
        End If
        If drp_LeaveStatus.Text = "Not Approved" Then
            FilterExpression = FilterExpression & " IsApproved=0 and "
        End If

        If lst_Department.SelectedItems.Count <> 0 Then
            Dim department As String = ""
            Dim count As Integer = 0
            ' Joins the Id of each selected department with commas into an In list.
            While lst_Department.SelectedItems.Count > count
                department = department & "" & CType(lst_Department.SelectedItems(count), eTimeTrackLiteLibrary.Data.Common.RecordList).Id & ","
                count = count + 1
            End While
            ' Drops the trailing comma: ids 2 and 5 build "2,5," and yield " DepartmentId In(2,5)
            ' and ".
            department = department.Substring(0, department.Length - 1)
            FilterExpression = FilterExpression & " DepartmentId In(" & department & ") and "
        End If

        ' Matches on the displayed leave type text against LeaveTypeSName, not on the Id; the Id
        ' only detects "All".
        If CType(drp_LeaveType.SelectedItem, eTimeTrackLiteLibrary.Data.Common.RecordList).Id <> 0 Then
            FilterExpression = FilterExpression & "LeaveTypeSName= '" & Replace(drp_LeaveType.Text.ToString, "'", "''") & "' and "
        End If

        ' Company filters by numeric id, so the value is appended without quotes.
        If drp_Company.SelectedValue <> 0 Then
            FilterExpression = FilterExpression & " CompanyId=" & drp_Company.SelectedValue & " and "
        End If

        If drp_category.SelectedValue <> 0 Then
            FilterExpression = FilterExpression & "  CategorySName= '" & Replace(drp_category.Text.ToString, "'", "''") & "' and "
        End If

        ' The bound items are plain strings, so SelectedItem can be compared to "All" and put into
        ' the clause directly.
        If drp_EmploymentType.SelectedItem() <> "All" Then
            FilterExpression = FilterExpression + " EmployementType = '" + Replace(drp_EmploymentType.SelectedItem, "'", "''") + "' And "
        End If

        If drp_designation.Text <> "All" Then
            FilterExpression = FilterExpression & " Designation = '" & Replace(drp_designation.Text, "'", "''") & "' And "
        End If

        If drp_status.SelectedItem() <> "All" Then
            FilterExpression = FilterExpression + " EmployeesStatus = '" + drp_status.SelectedItem + "' And "
        End If

        If drp_Location.Text <> "All" Then

            FilterExpression = FilterExpression & " Location = '" & Replace(drp_Location.Text, "'", "''") & "' And "
        End If

        ' Terminates the chain of " and " clauses and also excludes rows with non-positive ids.
        FilterExpression = FilterExpression & " LeaveEntryId >0 "

        Return FilterExpression
    End Function
    ''' <summary>
    ''' Appends an overlap test with the picker range: the leave starts inside it, ends inside it,
    ''' or spans it. With a range from the 10th to the 20th, a leave from the 5th to the 25th
    ''' matches only the third test.
    ''' </summary>
    Private Sub DatewiseFiltering()
        FilterExpression = FilterExpression & " ((FromDate >= #" & dtp_FromDate.Value.ToString("yyyy-MM-dd") & "# and "
        FilterExpression = FilterExpression & " FromDate <= #" & dtp_ToDate.Value.ToString("yyyy-MM-dd") & "#) or "

        FilterExpression = FilterExpression & " (ToDate >= #" & dtp_FromDate.Value.ToString("yyyy-MM-dd") & "# and "
        FilterExpression = FilterExpression & " ToDate <= #" & dtp_ToDate.Value.ToString("yyyy-MM-dd") & "# ) or "

        FilterExpression = FilterExpression & " (FromDate <= #" & dtp_FromDate.Value.ToString("yyyy-MM-dd") & "# and "
        FilterExpression = FilterExpression & " ToDate >= #" & dtp_ToDate.Value.ToString("yyyy-MM-dd") & "# )) and "
    End Sub
    Private Sub Dg_LeaveEntry_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Dg_LeaveEntry.ColumnHeaderMouseClick
        ' Only Emp Code sorts, as it is the one column set to programmatic sorting. The direction
        ' flips first, so the refresh uses the direction this click chose.
        If Dg_LeaveEntry.Columns(e.ColumnIndex).Name = "EmployeeCode" Then
            If AscDssc = " ASC" Then
                AscDssc = " DESC"
            Else
                AscDssc = " ASC"
            End If
            PopulateDatagrid()
        End If
    End Sub

#End Region

    Private Sub drp_Location_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Location.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    ''' <summary>
    ''' Rebuilds the selection lists, then passes the ids to the status dialog. If any selected row
    ''' is unapproved the value is 0, otherwise -1 when any is approved.
    ''' </summary>
    Private Sub UpdateLeaveStatusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateLeaveStatusToolStripMenuItem.Click
        GetSelectedEmployeeEntries()
        Dim _frmUpdateEmployeeEntryStatus = New frmUpdateEmployeeEntryStatus
        _frmUpdateEmployeeEntryStatus.Owner = Me
        _frmUpdateEmployeeEntryStatus.UpdateName = "Leave"
        _frmUpdateEmployeeEntryStatus.EmployeeEntryList = EmployeeEnrtiesList
        If ApprovedStatusList.Contains("0") = True Then
            _frmUpdateEmployeeEntryStatus.isApprovedValue = 0
        ElseIf ApprovedStatusList.Contains("-1") = True Then
            _frmUpdateEmployeeEntryStatus.isApprovedValue = -1
        End If
        _frmUpdateEmployeeEntryStatus.ShowDialog()
        If _frmUpdateEmployeeEntryStatus.IsDirty Then
            PopulateDatagrid()
            ' Runs after the reload so the rows that were updated are selected again by their
            ' saved indexes.
            SetSelectedEmployee()
        End If
    End Sub

    Private Sub drp_LeaveStatus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_LeaveStatus.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    ''' <summary>
    ''' Mixed approved and unapproved selections disable the bulk update item, since the dialog
    ''' takes a single current status.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        GetSelectedEmployeeEntries()
        UpdateLeaveStatusToolStripMenuItem.Enabled = True
        If (ApprovedStatusList.Contains("0") = True AndAlso ApprovedStatusList.Contains("-1") = True) Then
            UpdateLeaveStatusToolStripMenuItem.Enabled = False
            MessageBox.Show("Select similar leave status entries to update bulk data at one time.")

        End If
    End Sub

#Region "Getting selected Employees entries"
    ''' <summary>
    ''' Clears all three selection fields first, so each call reflects only the current grid
    ''' selection.
    ''' </summary>
    Private Sub GetSelectedEmployeeEntries()
        ApprovedStatusList = ""
        EmployeeEnrtiesList = New ArrayList
        RowSelect = New ArrayList
        Dim SelectedrowCount = 0
        Dim Approvedstatus = 0
        While Dg_LeaveEntry.SelectedRows.Count <> SelectedrowCount

            Approvedstatus = 0
            EmployeeEnrtiesList.Add(Dg_LeaveEntry.SelectedRows(SelectedrowCount).Cells("Id").Value)
            RowSelect.Add(Dg_LeaveEntry.SelectedRows(SelectedrowCount).Index)
            ' A cell value of "-1" or "True" counts as approved; any other value counts as 0.
            If Dg_LeaveEntry.SelectedRows(SelectedrowCount).Cells("IsApproved").Value.ToString = "-1" Or Dg_LeaveEntry.SelectedRows(SelectedrowCount).Cells("IsApproved").Value.ToString = "True" Then
                Approvedstatus = -1
            End If
            ApprovedStatusList = ApprovedStatusList & "," & Approvedstatus.ToString
            SelectedrowCount = SelectedrowCount + 1
        End While

    End Sub

    ''' <summary>
    ''' Restores the selection by the row positions saved in RowSelect, not by entry id, so it
    ''' depends on the refreshed row order.
    ''' </summary>
    Private Sub SetSelectedEmployee()
        Try
            ' Deselects the first selected row repeatedly until the selection is empty.
            While Dg_LeaveEntry.SelectedRows.Count <> 0
                Dg_LeaveEntry.Rows(Dg_LeaveEntry.SelectedRows(0).Index).Selected = False
            End While
            Dim SelectedrowCount = 0
            ' Reselects only while the grid holds at least as many rows as saved indexes. Any
            ' exception is caught and leaves the selection as it stands.
            While RowSelect.Count <> SelectedrowCount And Dg_LeaveEntry.RowCount >= RowSelect.Count
                Dg_LeaveEntry.Rows(RowSelect(SelectedrowCount)).Selected = True
                SelectedrowCount = SelectedrowCount + 1
            End While
            If Dg_LeaveEntry.SelectedRows.Count > 0 Then
                Dg_LeaveEntry.FirstDisplayedScrollingRowIndex = Dg_LeaveEntry.SelectedRows(0).Index
            End If
        Catch ex As Exception

        End Try

    End Sub
#End Region

    ''' <summary>
    ''' The import dialog is modal, and the grid reloads after it closes whatever the outcome.
    ''' </summary>
    Private Sub btn_import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_import.Click
        Dim frmImportEmpLeave = New frmImportEmployeeLeaves
        frmImportEmpLeave.Owner = Me
        frmImportEmpLeave.ShowDialog()
        PopulateDatagrid()

    End Sub
End Class
