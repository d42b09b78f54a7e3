' Lists a form's outdoor (OD) or special-off (SO) entries, chosen by the form's caption, and
' refreshes the grid whenever a filter control changes. Load first fills the filter lists, then
' applies their defaults, and only then sets InitialgridCallFlag so the first query runs.
' PopulateDatagrid asks SpecialEntryManagement for a DataView filtered by
' GenerateFilterExpression. It copies the view into a table with an added ApprovedStatus text
' column and binds that table to the grid. The add, edit, delete and status-update dialogs all
' refresh through PopulateDatagrid and then select rows again, either by Main.LastAddedId or by
' saved row indexes.
Imports eTimeTrackLiteLibrary
Public Class frmSpecialOffEntries

    Private objError As New Data.Common.ErrorObj
    Private objdataview As New DataView
    ''' <summary>
    ''' Rebuilt from scratch on each refresh; DatewiseFiltering appends directly to this field, so
    ''' GenerateFilterExpression must clear it before calling that method.
    ''' </summary>
    Private FilterExpression As String = ""
    ''' <summary>
    ''' Stays False while the combo boxes are being bound in Load. Setting a DataSource raises
    ''' SelectedIndexChanged, and this flag makes those early events return without querying.
    ''' </summary>
    Private InitialgridCallFlag As Boolean = False
    Private FilterFlag As Boolean = False
    ''' <summary>
    ''' Sort suffix passed to the library query; the EmployeeCode column header click switches it
    ''' between " ASC" and " DESC".
    ''' </summary>
    Private AscDssc As String = " ASC"
    ''' <summary>
    ''' Filled by GetSelectedEmployeeEntries: entry Ids of the selected rows, the grid indexes of
    ''' those rows, and a comma-led string of their approval values such as ",-1,0".
    ''' </summary>
    Private EmployeeEnrtiesList As New ArrayList
    Private RowSelect As New ArrayList
    Private ApprovedStatusList As String

    Private Sub frmSpecialOffEntries_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dg_SpecialEntries.AutoGenerateColumns = False
        ' The caller sets the caption before showing the form. The header label copies it, and
        ' later code tests either the label or Me.Text to pick OD or SO.
        If Me.Text = "OutDoor Entries" Then
            lbl_hearder.Text = "OutDoor Entries"
        Else : lbl_hearder.Text = "SpecialOff Entries"
        End If
        LoadCompany()
        LoadCategory()
        LoadDepartment()
        LoadStatus()
        LoadEmployementType()
        LoadDesignation()
        LoadLocation()
        loadDefaults()
        ' Set only after loadDefaults, so the one query made here already uses the default
        ' filters.
        InitialgridCallFlag = True
        PopulateDatagrid()
        ' The three buttons are gated by permission names; PopulateDatagrid later re-enables Edit
        ' and Delete only when the same permissions are present.
        If Main.objLoginUser.PermissionNameList.Contains("AddOutDoorEntries") = False Then
            btn_AssignLeave.Enabled = False
        End If

        If Main.objLoginUser.PermissionNameList.Contains("EditOutDoorEntries") = False Then
            btn_Edit.Enabled = False
        End If

        If Main.objLoginUser.PermissionNameList.Contains("DeleteOutDoorEntries") = False Then
            btn_Delete.Enabled = False
        End If
    End Sub

    Private Sub btn_AssignLeave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AssignLeave.Click
        Dim frm As New frmAssignSpecialOff
        Dim objLeaveApp As New Data.Master.SpecialEntry
        ' An Id of 0 tells the assign dialog that this is a new entry; after saving,
        ' Main.LastAddedId is used to find and select the new row.
        objLeaveApp.SpecialEntryId = 0
        frm.objSpecialEntry = objLeaveApp
        If lbl_hearder.Text = "OutDoor Entries" Then
            frm.Text = "Assign OutDoor Entries"
        Else
            frm.Text = "Assign SpecialOff Entries"
        End If
        frm.ShowDialog()
        If frm.IsDirty Then
            PopulateDatagrid()
            Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_SpecialEntries, Main.LastAddedId)
            If Dg_SpecialEntries.SelectedRows.Count > 0 Then
                Dg_SpecialEntries.FirstDisplayedScrollingRowIndex = Dg_SpecialEntries.SelectedRows(0).Index
            End If

        End If

    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Edit.Click
        Dim frm As New frmUpdateSpecialEntries
        Dim objSpecialEntry As New Data.Master.SpecialEntry
        ' Uses the row of the first selected cell, so when several rows are selected only that
        ' row's Id and name go to the edit dialog.
        objSpecialEntry.SpecialEntryId = Dg_SpecialEntries.Rows(Dg_SpecialEntries.SelectedCells(0).RowIndex).Cells("Id").Value
        objSpecialEntry.EmployeeName = Dg_SpecialEntries.Rows(Dg_SpecialEntries.SelectedCells(0).RowIndex).Cells("EmployeeName").Value
        frm.objSpecialEntry = objSpecialEntry
        If lbl_hearder.Text = "OutDoor Entries" Then
            frm.Text = "Edit OutDoor Entries"
        Else : frm.Text = "Edit SpecialOff Entries"
        End If
        frm.ShowDialog()
        If frm.IsDirty Then
            PopulateDatagrid()
            Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_SpecialEntries, Main.LastAddedId)
            If Dg_SpecialEntries.SelectedRows.Count > 0 Then
                Dg_SpecialEntries.FirstDisplayedScrollingRowIndex = Dg_SpecialEntries.SelectedRows(0).Index
            End If
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        ' A fresh error object per attempt; a non-empty Message is the only failure signal
        ' checked.
        objError = New Data.Common.ErrorObj
        If MessageBox.Show("Are You Sure You want to perform delete?", "Delete Entry", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim IDList As New ArrayList
            ' Collects the Id of every selected row, so a multi-row selection is deleted in one
            ' library call.
            For I As Integer = 0 To Dg_SpecialEntries.SelectedRows.Count - 1
                IDList.Add(CInt(Dg_SpecialEntries.Rows(Dg_SpecialEntries.SelectedRows(I).Index).Cells("Id").Value))
            Next
            Manage.SpecialEntryManagement.DeleteSpecialEntryById(IDList, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                MessageBox.Show("Entries Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                PopulateDatagrid()
            End If
        End If
    End Sub

    Private Sub PopulateDatagrid()

        ' Returns without doing anything until Load has finished filling and defaulting the filter
        ' controls.
        If InitialgridCallFlag = True Then

            FilterExpression = GenerateFilterExpression()
            objError = New Data.Common.ErrorObj
            ' objdataview is filled by reference, limited to the user's company list and
            ' invisible-access setting, and sorted using AscDssc.
            Manage.SpecialEntryManagement.GetSpecialEntryDetailsWithFilterExperession(objdataview, Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, FilterExpression, objError, AscDssc)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim i As Integer
            Dim DT As New DataTable
            ' The view is copied to a new table so a display-only ApprovedStatus column can be
            ' added without changing the view.
            DT = objdataview.ToTable()
            DT.Columns.Add("ApprovedStatus", GetType(String))
            Dim approvedstatus As Integer
            Dim Statusstr As String = "Approved"

            For i = 0 To DT.Rows.Count - 1
                Statusstr = "Approved"
                ' IsApproved may come back as a number or a Boolean. When its text does not
                ' convert to Integer, the catch maps "True" to -1 and everything else to 0.
                Try
                    approvedstatus = DT.Rows(i)("IsApproved").ToString
                Catch ex As Exception
                    If DT.Rows(i)("IsApproved").ToString = "True" Then
                        approvedstatus = -1
                    Else
                        approvedstatus = 0
                    End If
                End Try
                If (DT.Rows(i)("IsApproved") IsNot Nothing) Then
                    ' Only a value equal to 0 (or False) gives "Not Approved"; -1, True or any
                    ' other non-zero value keeps the default "Approved".
                    If DT.Rows(i)("IsApproved") = 0 Then
                        Statusstr = "Not Approved"

                    End If
                End If
                DT.Rows(i)("ApprovedStatus") = Statusstr
            Next
            Dg_SpecialEntries.DataSource = DT
            ' The count comes from the view, which holds the same rows as the bound table.
            lbl_TotalRecords.Text = "Total Records :  " & objdataview.Count
            ' With no rows there is nothing to edit or delete. Otherwise each button comes back
            ' only if the user holds its permission, so a refresh never re-enables a button that
            ' Load turned off.
            If objdataview.Count = 0 Then
                btn_Edit.Enabled = False
                btn_Delete.Enabled = False
            Else
                If Main.objLoginUser.PermissionNameList.Contains("EditOutDoorEntries") = True Then
                    btn_Edit.Enabled = True
                End If

                If Main.objLoginUser.PermissionNameList.Contains("DeleteOutDoorEntries") = True Then
                    btn_Delete.Enabled = True
                End If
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

    Private Sub drp_SpecialType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PopulateDatagrid()
    End Sub

    Private Sub dtpFromDate_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtp_FromDate.CloseUp
        ' Reads the picker's display text back into a Date for the comparison.
        Dim FromDate As Date = dtp_FromDate.Text

        ' Both dates are formatted as yyyy-MM-dd, which sorts the same as the dates themselves, so
        ' the string comparison orders them by day and ignores the time part.
        If FromDate.ToString("yyyy-MM-dd") > CDate(dtp_ToDate.Text).ToString("yyyy-MM-dd") Then
            MessageBox.Show("FromDate should Be less than ToDate", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' An inverted range is replaced with the default window, one month back through today,
            ' before refreshing.
            dtp_FromDate.Value = DateAdd(DateInterval.Month, -1, Today())
            dtp_ToDate.Value = Today()
            PopulateDatagrid()
        Else
            PopulateDatagrid()
        End If
    End Sub

    Private Sub dtpToDate_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtp_ToDate.CloseUp
        Dim FromDate As Date = dtp_FromDate.Text

        ' Same check and reset as the From picker, so either picker leaves the range valid before
        ' the query runs.
        If FromDate.ToString("yyyy-MM-dd") > CDate(dtp_ToDate.Text).ToString("yyyy-MM-dd") Then
            MessageBox.Show("ToDate should Be greater than FromDate", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dtp_FromDate.Value = DateAdd(DateInterval.Month, -1, Today())
            dtp_ToDate.Value = Today()
            PopulateDatagrid()
        Else
            PopulateDatagrid()
        End If

    End Sub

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

    Private Sub LoadCompany()
        objError = New Data.Common.ErrorObj
        Dim cmplist As New ArrayList
        Dim objreclist As New Data.Common.RecordList
        ' Id 0 marks the "All" entry; GenerateFilterExpression skips the company clause when
        ' SelectedValue is 0.
        objreclist.Id = 0
        objreclist.Name = "All"
        cmplist.Add(objreclist)
        ' The library appends to the list, so "All" stays first; only companies allowed by the
        ' user's company list and access flag are added.
        Manage.CompanyManagement.GetCompanyNamesList(cmplist, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If cmplist.Count > 0 Then
            drp_Company.DataSource = cmplist
            drp_Company.ValueMember = "Id"
            drp_Company.DisplayMember = "Name"
        End If
    End Sub
    Private Sub LoadCategory()

        objError = New Data.Common.ErrorObj
        Dim objreclist As Data.Common.RecordList
        Dim CategoryList As New ArrayList
        objreclist = New Data.Common.RecordList
        ' As with companies, Id 0 stands for "All" and adds no category clause.
        objreclist.Id = 0
        objreclist.Name = "All"
        CategoryList.Add(objreclist)

        Manage.CategoryManagement.GetCategoryNamesList(CategoryList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If CategoryList.Count > 0 Then
            drp_category.DataSource = CategoryList
            drp_category.ValueMember = "Id"
            drp_category.DisplayMember = "Name"
        End If

    End Sub

    Private Sub LoadDepartment()
        objError = New Data.Common.ErrorObj
        ' No "All" item here: loadDefaults selects every department instead, and an empty
        ' selection adds no department clause at all.
        Dim departmentList As New ArrayList

        Manage.DepartmentManagement.GetDepartmentNamesList(departmentList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If departmentList.Count > 0 Then
            lst_Department.DataSource = departmentList
            lst_Department.ValueMember = "Id"
            lst_Department.DisplayMember = "Name"
        End If
    End Sub

    Private Sub LoadLocation()
        objError = New Data.Common.ErrorObj
        Dim mylist As New ArrayList
        ' A plain string "All" is kept first; GenerateFilterExpression compares the location text
        ' with "All" to decide whether to filter.
        mylist.Add("All")
        Manage.EmployeeManagement.GetLocationFromEmployee(mylist, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            drp_Location.DataSource = mylist
        End If

    End Sub
    Private Sub LoadStatus()

        ' The employee status list is fixed. Its selected item is added to the filter without
        ' quote escaping, which works only because these values contain no quotes.
        Dim ItemStatus() As String = {"Working", "Resigned"}
        drp_status.DataSource = ItemStatus
        ' "All" adds no IsApproved clause; the other two map to IsApproved -1 and 0 in
        ' GenerateFilterExpression.
        Dim ItemStatus1() As String = {"All", "Approved", "Not Approved"}
        drp_EntryStatus.DataSource = ItemStatus1
    End Sub
    Function GenerateFilterExpression() As String

        ' Builds a DataView RowFilter string. Every optional clause ends with "and", and the fixed
        ' final clause "SpecialEntryId >0" closes the chain, so any mix of clauses stays valid.
        ' User text has its single quotes doubled, which is how a quote is escaped inside a
        ' RowFilter string literal.
        FilterExpression = ""
        DatewiseFiltering()
        Dim SpecialType As String
        If Me.Text = "OutDoor Entries" Then
            SpecialType = "OD"
        Else
            SpecialType = "SO"
        End If
        FilterExpression = FilterExpression & " SpecialType = '" & SpecialType & "' and "
        ' With the exact box unchecked, the code is matched as a substring with Like '%...%'. When
        ' checked, the trimmed code must match in full.
        If chk_IsEmpExact.Checked = False Then
            If Trim(txt_EmployeeCode.Text) <> "" Then
                FilterExpression = FilterExpression & " EmployeeCode Like '%" & txt_EmployeeCode.Text.Replace("'", "''") & "%' and "
            End If
        Else
            If Trim(txt_EmployeeCode.Text) <> "" Then
                FilterExpression = FilterExpression & " EmployeeCode = '" & Trim(txt_EmployeeCode.Text).Replace("'", "''") & "' and "
            End If
        End If

        If Trim(txt_EmployeeName.Text) <> "" Then
            FilterExpression = FilterExpression & " EmployeeName Like '%" & txt_EmployeeName.Text.Replace("'", "''") & "%' and "
        End If
        If drp_EntryStatus.Text = "Approved" Then
            FilterExpression = FilterExpression & " IsApproved=-1 and "
        End If
        If drp_EntryStatus.Text = "Not Approved" Then
            FilterExpression = FilterExpression & " IsApproved=0 and "
        End If
        Dim I As Integer
        If lst_Department.SelectedItems.Count <> 0 Then
            Dim DeptIDList As String = ""
            For I = 0 To lst_Department.SelectedItems.Count - 1
                ' Each selected item is a RecordList. For Ids 3 and 5 the loop builds "3,5,", the
                ' trailing comma is cut to "3,5", and the clause becomes DepartmentId In(3,5).
                DeptIDList = DeptIDList & "" & CType(lst_Department.SelectedItems(I), Data.Common.RecordList).Id & ","
            Next
            DeptIDList = DeptIDList.Substring(0, DeptIDList.Length - 1)
            FilterExpression = FilterExpression & " DepartmentId In(" & DeptIDList & ") and "

        End If

        If drp_Company.SelectedValue <> 0 Then
            FilterExpression = FilterExpression & " CompanyId=" & drp_Company.SelectedValue & " and "
        End If

        If drp_category.SelectedValue <> 0 Then
            ' Filters on the category's displayed name against CategorySName, not on its Id.
            FilterExpression = FilterExpression & "  CategorySName= '" & drp_category.Text.ToString.Replace("'", "''") & "' and "
        End If

        If drp_EmploymentType.SelectedItem <> "All" Then
            FilterExpression = FilterExpression + " EmployementType = '" + Replace(CStr(drp_EmploymentType.SelectedItem), "'", "''") + "'And "
        End If
        If drp_status.SelectedItem <> "All" Then
            FilterExpression = FilterExpression + " EmployeesStatus = '" + drp_status.SelectedItem + "'And "

        End If

        If drp_designation.Text <> "All" Then
            FilterExpression = FilterExpression & " Designation = '" & drp_designation.Text.Replace("'", "''") & "'And "
        End If

        If drp_Location.Text <> "All" Then
            FilterExpression = FilterExpression & " Location = '" & drp_Location.Text.Replace("'", "''") & "' And "
        End If

        FilterExpression = FilterExpression & " SpecialEntryId >0 "

        Return FilterExpression
    End Function
    Private Sub DatewiseFiltering()

        ' Matches any entry whose span overlaps the chosen window. The three alternatives are: the
        ' entry starts inside the window, it ends inside it, or it starts on or before the
        ' window's first day and ends on or after its last. An entry that runs from before the
        ' window to after it is caught only by the third test. Dates are written between # marks,
        ' the date literal form RowFilter accepts.
        FilterExpression = FilterExpression & " ((FromDate >= #" & dtp_FromDate.Value.ToString("yyyy-MM-dd") & "# and "
        FilterExpression = FilterExpression & " FromDate <= #" & dtp_ToDate.Value.ToString("yyyy-MM-dd") & "#) or "

        FilterExpression = FilterExpression & " (ToDate >= #" & dtp_FromDate.Value.ToString("yyyy-MM-dd") & "# and "
        FilterExpression = FilterExpression & " ToDate <= #" & dtp_ToDate.Value.ToString("yyyy-MM-dd") & "# ) or "

        FilterExpression = FilterExpression & " (FromDate <= #" & dtp_FromDate.Value.ToString("yyyy-MM-dd") & "# and "
        FilterExpression = FilterExpression & " ToDate >= #" & dtp_ToDate.Value.ToString("yyyy-MM-dd") & "# )) and "

    End Sub

    Private Sub LoadEmployementType()
        objError = New Data.Common.ErrorObj
        Dim mylist As New ArrayList
        mylist.Add("All")
        ' As with location, "All" is put first and the library appends the distinct employment
        ' types.
        Manage.EmployeeManagement.GetEmployeementTypeFromEmployee(mylist, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            drp_EmploymentType.DataSource = mylist
        End If
    End Sub

    Private Sub LoadDesignation()
        objError = New Data.Common.ErrorObj
        Dim DesignationList As New ArrayList
        DesignationList.Add("All")
        Manage.EmployeeManagement.GetDesignationFromEmployee(DesignationList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            drp_designation.DataSource = DesignationList
        End If
    End Sub

    Public Sub loadDefaults()
        ' Selecting every department item makes the department clause list all of them.
        For I As Integer = 0 To lst_Department.Items.Count - 1
            lst_Department.SetSelected(I, True)
        Next
        txt_EmployeeCode.Text = ""
        txt_EmployeeName.Text = ""
        ' SelectedValue 0 picks the "All" RecordList added by LoadCompany and LoadCategory.
        drp_category.SelectedValue = 0
        drp_Company.SelectedValue = 0
        drp_designation.SelectedItem = "All"
        drp_EmploymentType.SelectedItem = "All"
        ' Only the From date is reset here; the To picker keeps whatever value it already had.
        dtp_FromDate.Value = DateAdd(DateInterval.Month, -1, Today())
    End Sub

    Private Sub Dg_SpecialEntries_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Dg_SpecialEntries.ColumnHeaderMouseClick

        If Dg_SpecialEntries.Columns(e.ColumnIndex).Name = "EmployeeCode" Then
            ' The order is toggled before the refresh, so each click loads with the new order.
            If AscDssc = " ASC" Then
                AscDssc = " DESC"
            Else : AscDssc = " ASC"
            End If
            PopulateDatagrid()

        End If

    End Sub

    Private Sub drp_Location_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Location.SelectedIndexChanged
        PopulateDatagrid()

    End Sub

    Private Sub UpdateSpecialEntryStatusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateSpecialEntryStatusToolStripMenuItem.Click
        ' Reads the current selection before the dialog opens, because the Ids, row indexes and
        ' approval string are needed both by the dialog and afterwards by SetSelectedEmployee.
        GetSelectedEmployeeEntries()
        Dim frm As New frmUpdateEmployeeEntryStatus
        frm.Owner = Me
        ' The update name is always "OD", whichever entry type the form shows.
        frm.UpdateName = "OD"
        frm.EmployeeEntryList = EmployeeEnrtiesList
        ' The approval string is comma-led, such as ",-1,-1". Any "0" present makes the dialog
        ' start from not approved; otherwise a "-1" makes it start from approved. "-1" never
        ' contains "0", so the two tests do not overlap.
        If ApprovedStatusList.Contains("0") = True Then
            frm.isApprovedValue = 0
        ElseIf ApprovedStatusList.Contains("-1") = True Then
            frm.isApprovedValue = -1

        End If

        frm.ShowDialog()
        If frm.IsDirty = True Then
            PopulateDatagrid()
            ' Rows are selected again by their old grid indexes after the refresh, so they match
            ' the same entries only if the order and filter give the same rows.
            SetSelectedEmployee()
        End If
    End Sub

    Private Sub drp_LeaveStatus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_EntryStatus.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    Private Sub GetSelectedEmployeeEntries()
        ApprovedStatusList = ""
        EmployeeEnrtiesList = New ArrayList
        RowSelect = New ArrayList
        Dim SelectRowCount As Integer = 0
        Dim ApprovedStatus As Integer = 0

        ' Walks the SelectedRows collection by position until every selected row has been read.
        While (Not Dg_SpecialEntries.SelectedRows.Count = SelectRowCount)
            ApprovedStatus = 0
            EmployeeEnrtiesList.Add(Dg_SpecialEntries.SelectedRows(SelectRowCount).Cells("Id").Value)
            RowSelect.Add(Dg_SpecialEntries.SelectedRows(SelectRowCount).Index)
            ' A row counts as approved when its IsApproved text is "-1" or "True"; every other
            ' value is recorded as 0. For two rows, one approved and one not, the result is
            ' ",-1,0".
            If Dg_SpecialEntries.SelectedRows(SelectRowCount).Cells("IsApproved").Value.ToString() = "-1" Or Dg_SpecialEntries.SelectedRows(SelectRowCount).Cells("IsApproved").Value.ToString() = "True" Then
                ApprovedStatus = -1
            End If

            ApprovedStatusList = ApprovedStatusList + "," + ApprovedStatus.ToString()
            SelectRowCount += 1
        End While

    End Sub

    Private Sub SetSelectedEmployee()
        ' Set the correct rows as selected in the datagridview after the grid is refreshed
        Try
            ' Deselects the first selected row on each pass until none are left, which avoids
            ' changing the collection while iterating over it.
            While (Not Dg_SpecialEntries.SelectedRows.Count = 0)
                Dg_SpecialEntries.Rows(Dg_SpecialEntries.SelectedRows(0).Index).Selected = False
            End While
            Dim SelectRowCount As Integer = 0
            ' Restores the saved indexes only when the refreshed grid has at least as many rows as
            ' were saved. The catch then discards any error from an index that no longer exists.
            While ((Not RowSelect.Count = SelectRowCount) And (Dg_SpecialEntries.RowCount >= RowSelect.Count))
                Dg_SpecialEntries.Rows(RowSelect(SelectRowCount)).Selected = True
                SelectRowCount += 1
            End While
            If Dg_SpecialEntries.SelectedRows.Count > 0 Then
                Dg_SpecialEntries.FirstDisplayedScrollingRowIndex = Dg_SpecialEntries.SelectedRows(0).Index
            End If
        Catch ex As Exception

        End Try

    End Sub


    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        ' Reads the selection again each time the menu opens, so the status check matches the rows
        ' the user has right now.
        GetSelectedEmployeeEntries()
        UpdateSpecialEntryStatusToolStripMenuItem.Enabled = True
        ' A mixed selection holds both ",0" and ",-1" in the string. The update item is then
        ' disabled, because the dialog is given a single starting approval value for the whole
        ' batch.
        If ApprovedStatusList.Contains("0") = True AndAlso ApprovedStatusList.Contains("-1") = True Then
            UpdateSpecialEntryStatusToolStripMenuItem.Enabled = False
            MessageBox.Show("Select similar special entry status to update bulk data at one time.")
        End If
    End Sub
End Class
