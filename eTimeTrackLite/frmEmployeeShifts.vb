' Lists employee shift assignments in a grid and lets the user narrow them by a date range,
' employee code or name, a multi-select department list and several drop-downs. Load fills every
' filter control from the management layer and only then sets InitialgridCallFlag, so change
' handlers that run while controls are being bound cause no query. After that, nearly every filter
' change, button or header click goes through PopulateDatagrid. PopulateDatagrid asks
' GenerateFilterExpression for a row-filter string, passes it with the sort direction in AscDssc
' to EmployeeShiftManagement, and binds the DataView it gets back.
Imports eTimeTrackLiteLibrary


Public Class frmEmployeeShifts
    ''' <summary>
    ''' Shared error holder; each method that calls the management layer replaces it with a fresh
    ''' instance first, so a non-empty Message refers to that call only.
    ''' </summary>
    Dim objError As New Data.Common.ErrorObj
    ''' <summary>
    ''' GenerateFilterExpression resets this, DatewiseFiltering appends the date clause to it, and
    ''' the caller appends the rest, so both must work on this same field in that order.
    ''' </summary>
    Dim FilterExpression As String = ""
    ''' <summary>
    ''' Stays False until Load has filled every filter control; PopulateDatagrid does nothing while
    ''' it is False.
    ''' </summary>
    Dim InitialgridCallFlag As Boolean = False
    Dim FilterFlag As Boolean = False
    ''' <summary>
    ''' Sort direction passed with every grid query; only the EmployeeCode header click toggles it.
    ''' </summary>
    Dim AscDssc As String = " Asc"
    Private Sub frmEmployeeShifts_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        ' Columns come from the designer; without this, binding the DataView would add a column
        ' for every field of the view.
        Dg_EmployeeShift.AutoGenerateColumns = False

        dtp_FromDate.Value = DateAdd(DateInterval.Month, -1, Today)
        LoadCompany()
        LoadCategory()
        LoadDepartment()
        LoadStatus()
        LoadEmployementType()
        LoadDesignation()
        LoadLocation()
        ' Must follow LoadDepartment, because it selects every item already bound to the
        ' department list.
        loadDefaults()
        LoadShift()
        ' Set after all loaders so that the grid is queried once, here, with every control filled.
        InitialgridCallFlag = True
        PopulateDatagrid()
        ' Assign is only enabled or disabled here, while PopulateDatagrid re-enables Edit and
        ' Delete only for users holding the matching permission.
        If Not Main.objLoginUser.PermissionNameList.Contains("AddEmployeeShifts") Then
            btn_Assign.Enabled = False
        End If
        If Not Main.objLoginUser.PermissionNameList.Contains("EditEmployeeShifts") Then
            btn_Edit.Enabled = False
        End If
        If Not Main.objLoginUser.PermissionNameList.Contains("DeleteEmployeeShifts") Then
            btn_Delete.Enabled = False
        End If

    End Sub

    Private Sub btn_Assign_Click(sender As System.Object, e As System.EventArgs) Handles btn_Assign.Click
        Dim frm As New frmAssignEmployeeShift
        Dim objEmployeeShift As New Data.Master.EmployeeShift
        ' The dialog receives an empty record with id 0.
        objEmployeeShift.EmployeeShiftId = 0
        frm.objEmployeeShift = objEmployeeShift
        frm.ShowDialog()
        ' The grid is reloaded only when the dialog reports a change; the row whose id is
        ' Main.LastAddedId is then selected and scrolled to the top.
        If frm.IsDirty Then
            PopulateDatagrid()
            Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_EmployeeShift, Main.LastAddedId)
            Dg_EmployeeShift.Select()
            ' Guards the scroll for the case where no row ends up selected, for example when the
            ' row does not pass the current filter.
            If Dg_EmployeeShift.SelectedRows.Count > 0 Then
                Dg_EmployeeShift.FirstDisplayedScrollingRowIndex = Dg_EmployeeShift.SelectedRows(0).Index
            End If

        End If
    End Sub

    Private Sub btnEdit_Click(sender As System.Object, e As System.EventArgs) Handles btn_Edit.Click
        Dim frm As New FrmupdateEmployeeShift
        Dim objEmployeeShift As New Data.Master.EmployeeShift
        ' The row is found through the first selected cell, so with several rows selected only
        ' that one is edited.
        objEmployeeShift.EmployeeShiftId = CInt(Dg_EmployeeShift.Rows(Dg_EmployeeShift.SelectedCells(0).RowIndex).Cells("Id").Value)
        objEmployeeShift.EmployeeName = CStr(Dg_EmployeeShift.Rows(Dg_EmployeeShift.SelectedCells(0).RowIndex).Cells("EmployeeName").Value)
        frm.objEmployeeShift = objEmployeeShift
        frm.ShowDialog()

        If frm.IsDirty Then
            PopulateDatagrid()
            ' Selection after editing also uses Main.LastAddedId, the same routine as Assign.
            Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_EmployeeShift, Main.LastAddedId)
            Dg_EmployeeShift.Select()
            If Dg_EmployeeShift.SelectedRows.Count > 0 Then
                Dg_EmployeeShift.FirstDisplayedScrollingRowIndex = Dg_EmployeeShift.SelectedRows(0).Index
            End If

        End If
    End Sub

    Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs) Handles btn_Delete.Click
        objError = New Data.Common.ErrorObj
        Dim result = MessageBox.Show("Are You Sure You want to perform delete?", "Delete Employee Shift", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = DialogResult.Yes Then
            Dim EmployeeShiftIdList As New ArrayList
            ' Collects the Id of every fully selected row; cells selected without their whole row
            ' are not counted.
            For icount As Integer = 0 To Dg_EmployeeShift.SelectedRows.Count - 1 Step +1
                EmployeeShiftIdList.Add(CInt(Dg_EmployeeShift.Rows(Dg_EmployeeShift.SelectedRows(icount).Index).Cells("Id").Value))
            Next
            ' All ids go in one call; failure is reported through objError.Message rather than an
            ' exception.
            Manage.EmployeeShiftManagement.DeleteEmployeeShiftById(EmployeeShiftIdList, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Employee Shift Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The grid is reloaded only after a successful delete.
                PopulateDatagrid()
            End If
        End If
    End Sub

    Private Sub btn_filter_Click(sender As System.Object, e As System.EventArgs) Handles btn_filter.Click
        PopulateDatagrid()
    End Sub

    Private Sub btn_reset_Click(sender As System.Object, e As System.EventArgs) Handles btn_reset.Click
        loadDefaults()
        PopulateDatagrid()
    End Sub

    Private Sub drp_FilterShiftAssigned_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        PopulateDatagrid()
    End Sub
    ''' <summary>
    ''' Each filter drop-down reloads the grid at once; until Load sets InitialgridCallFlag these
    ''' calls do nothing.
    ''' </summary>
    Private Sub drp_category_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles drp_category.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    Private Sub drp_FilterShiftAssigned_SelectedIndexChanged_1(sender As System.Object, e As System.EventArgs) Handles drp_FilterShiftAssigned.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    Private Sub drp_Company_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles drp_Company.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    Private Sub drp_designation_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles drp_designation.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    Private Sub drp_status_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles drp_status.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    Private Sub drp_EmploymentType_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles drp_EmploymentType.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    Private Sub PopulateDatagrid()
        objError = New Data.Common.ErrorObj
        If InitialgridCallFlag Then
            FilterExpression = GenerateFilterExpression()
            Dim DV As New DataView
            ' DV is filled by the call, limited by the login user's company list and
            ' AccessInvisible setting, filtered by FilterExpression and sorted by AscDssc.
            Manage.EmployeeShiftManagement.GetEmployeeShiftDetailsWithFilterExperession(DV, Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, FilterExpression, objError, AscDssc)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Dg_EmployeeShift.DataSource = DV
                lbl_TotalRecords.Text = "Total Records :  " & DV.Count
                ' An empty result disables Edit and Delete; otherwise each is re-enabled only if
                ' the user holds its permission.
                If DV.Count = 0 Then
                    btn_Edit.Enabled = False
                    btn_Delete.Enabled = False
                Else
                    If Main.objLoginUser.PermissionNameList.Contains("EditEmployeeShifts") Then
                        btn_Edit.Enabled = True
                    End If
                    If Main.objLoginUser.PermissionNameList.Contains("DeleteEmployeeShifts") Then
                        btn_Delete.Enabled = True
                    End If
                End If
            End If
        End If
    End Sub

    Public Function GenerateFilterExpression() As String
        ' Cleared first so the date clause from DatewiseFiltering starts the expression.
        FilterExpression = ""
        DatewiseFiltering()
        ' The checkbox picks an exact, trimmed match over a partial Like match; a code of A'1
        ' gives " EmployeeCode Like '%A''1%' and ", with the quote doubled for the filter syntax.
        If Not chk_IsEmpExact.Checked Then
            If Trim(txt_EmployeeCode.Text) <> "" Then
                FilterExpression = FilterExpression + " EmployeeCode Like '%" & Replace(txt_EmployeeCode.Text, "'", "''") & "%' and "
            End If
        Else
            If Trim(txt_EmployeeCode.Text) <> "" Then
                FilterExpression = FilterExpression + " EmployeeCode = '" & Replace(Trim(txt_EmployeeCode.Text), "'", "''") & "' and "
            End If
        End If

        If Trim(txt_EmployeeName.Text) <> "" Then
            FilterExpression = FilterExpression + " EmployeeName Like '%" & Replace(txt_EmployeeName.Text, "'", "''") & "%' and "
        End If

        Dim icount As Integer
        ' The ids are joined with commas and the trailing comma cut off, so ids 3 and 7 give
        ' "3,7," and then " DepartmentId In(3,7) and ". The check above means Substring never runs
        ' on an empty string.
        If lst_Department.SelectedItems.Count <> 0 Then
            Dim DepartmentIdList As String = ""
            While lst_Department.SelectedItems.Count > icount
                DepartmentIdList = DepartmentIdList & "" & DirectCast(lst_Department.SelectedItems(icount), eTimeTrackLiteLibrary.Data.Common.RecordList).Id & ","
                icount = icount + 1
            End While
            DepartmentIdList = DepartmentIdList.Substring(0, DepartmentIdList.Length - 1)
            FilterExpression = FilterExpression + " DepartmentId In(" & DepartmentIdList & ") and "
        End If


        ' Id 0 is the "All" record added by LoadShift; any other choice filters by the shift's
        ' displayed name, not its id.
        If DirectCast(drp_FilterShiftAssigned.SelectedItem, eTimeTrackLiteLibrary.Data.Common.RecordList).Id <> 0 Then
            FilterExpression = FilterExpression & "ShiftSName= '" & Replace(drp_FilterShiftAssigned.Text.ToString, "'", "''") & "' and "
        End If

        ' Company is filtered by id, with 0 being the "All" record from LoadCompany.
        If drp_Company.SelectedValue <> 0 Then
            FilterExpression = FilterExpression & " CompanyId=" & drp_Company.SelectedValue & " and "
        End If
        ' Category is filtered by displayed name, with the "All" record at id 0 skipped.
        If drp_category.SelectedValue <> 0 Then
            FilterExpression = FilterExpression & "  CategorySName= '" & Replace(drp_category.Text.ToString, "'", "''") & "' and "
        End If

        ' LoadStatus supplies only "Working" and "Resigned", so this clause is added with one of
        ' them.
        If (drp_status.SelectedItem <> "All") Then
            FilterExpression = FilterExpression + " EmployeesStatus = '" + Replace(CStr(drp_status.SelectedItem), "'", "''") + "' And "
        End If

        ' Employment type, designation and location lists each start with an "All" entry from
        ' their loaders, which adds no clause.
        If (drp_EmploymentType.SelectedItem <> "All") Then
            FilterExpression = FilterExpression + " EmployementType = '" + Replace(CStr(drp_EmploymentType.SelectedItem), "'", "''") + "' And "
        End If

        If (drp_designation.Text <> "All") Then
            FilterExpression = FilterExpression + " Designation = '" + Replace(drp_designation.Text, "'", "''") + "' And "
        End If

        If (drp_Location.Text <> "All") Then
            FilterExpression = FilterExpression + " Location = '" + Replace(drp_Location.Text, "'", "''") + "' And "
        End If
        ' Every clause above ends in "and", so this final term closes the expression; with no
        ' other filters the result is the date clause followed by " EmployeeShiftId >0 ".
        FilterExpression = FilterExpression & " EmployeeShiftId >0 "
        Return FilterExpression
    End Function

    ''' <summary>
    ''' Matches a shift that starts inside the range, ends inside it, or starts before and ends
    ''' after it; a shift covering the whole range matches only the third part. Dates are written as
    ''' #yyyy-MM-dd# literals for the DataView filter syntax, and the clause ends in "and", so more
    ''' terms must follow.
    ''' </summary>
    Private Sub DatewiseFiltering()
        FilterExpression = FilterExpression & " ((FromDate >= #" & dtp_FromDate.Value.ToString("yyyy-MM-dd") & "# and "
        FilterExpression = FilterExpression & " FromDate <= #" & dtp_ToDate.Value.ToString("yyyy-MM-dd") & "#) or "

        FilterExpression = FilterExpression & " (ToDate >= #" & dtp_FromDate.Value.ToString("yyyy-MM-dd") & "# and "
        FilterExpression = FilterExpression & " ToDate <= #" & dtp_ToDate.Value.ToString("yyyy-MM-dd") & "# ) or "

        FilterExpression = FilterExpression & " (FromDate <= #" & dtp_FromDate.Value.ToString("yyyy-MM-dd") & "# and "
        FilterExpression = FilterExpression & " ToDate >= #" & dtp_ToDate.Value.ToString("yyyy-MM-dd") & "# )) and "

    End Sub

    Private Sub LoadEmployementType()
        objError = New Data.Common.ErrorObj
        ' "All" goes in first and the management call appends the real values after it; on error
        ' the drop-down is left unbound.
        Dim EmployementTypeList As New ArrayList
        EmployementTypeList.Add("All")
        Manage.EmployeeManagement.GetEmployeementTypeFromEmployee(EmployementTypeList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_EmploymentType.DataSource = EmployementTypeList
        End If

    End Sub

    Private Sub LoadDesignation()
        objError = New Data.Common.ErrorObj
        Dim DesignationList As New ArrayList
        DesignationList.Add("All")
        Manage.EmployeeManagement.GetDesignationFromEmployee(DesignationList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_designation.DataSource = DesignationList
        End If
    End Sub

    Private Sub LoadLocation()
        objError = New Data.Common.ErrorObj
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
    ''' Reset selects every department, so the next filter lists every department id; drop-downs and
    ''' date pickers keep their current values.
    ''' </summary>
    Private Sub loadDefaults()
        Dim icount As Integer
        While lst_Department.Items.Count > icount
            lst_Department.SetSelected(icount, True)
            icount = icount + 1
        End While
        txt_EmployeeName.Text = ""
        txt_EmployeeCode.Text = ""
    End Sub

    Private Sub LoadCompany()
        objError = New Data.Common.ErrorObj
        Dim CompanyList As New ArrayList

        ' The "All" record has id 0, which GenerateFilterExpression treats as no company filter.
        Dim additionalRec As New Data.Common.RecordList
        additionalRec.Id = 0
        additionalRec.Name = "All"
        CompanyList.Add(additionalRec)
        ' The company list is limited by the login user's AccessInvisible setting and
        ' CompanyIdList.
        Manage.CompanyManagement.GetCompanyNamesList(CompanyList, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf CompanyList.Count > 0 Then
            drp_Company.DataSource = CompanyList
            drp_Company.ValueMember = "Id"
            drp_Company.DisplayMember = "Name"
        End If


    End Sub

    Private Sub LoadCategory()
        objError = New Data.Common.ErrorObj
        Dim CategoryList As New ArrayList
        Dim additionalRec As New Data.Common.RecordList
        additionalRec.Id = 0
        additionalRec.Name = "All"
        CategoryList.Add(additionalRec)

        Manage.CategoryManagement.GetCategoryNamesList(CategoryList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf CategoryList.Count > 0 Then
            drp_category.DataSource = CategoryList
            drp_category.ValueMember = "Id"
            drp_category.DisplayMember = "Name"
        End If


    End Sub

    ''' <summary>
    ''' No "All" entry here; clearing the selection removes the department clause entirely.
    ''' </summary>
    Private Sub LoadDepartment()
        objError = New Data.Common.ErrorObj
        Dim DepartmentList As New ArrayList
        Manage.DepartmentManagement.GetDepartmentNamesList(DepartmentList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf DepartmentList.Count > 0 Then
            lst_Department.DataSource = DepartmentList
            lst_Department.ValueMember = "Id"
            lst_Department.DisplayMember = "Name"
        End If


    End Sub
    Private Sub LoadStatus()
        ' A fixed list with no "All" entry; binding it selects the first item, so the grid starts
        ' with "Working" employees.
        Dim StatusList() As String = {"Working", "Resigned"}
        drp_status.DataSource = StatusList
    End Sub
    Private Sub LoadShift()
        Dim ShiftList As New ArrayList
        objError = New Data.Common.ErrorObj
        Dim additionalRec As New Data.Common.RecordList
        additionalRec.Id = 0
        additionalRec.Name = "All"
        ' The "All" record with id 0 is what GenerateFilterExpression checks to skip the shift
        ' clause.
        ShiftList.Add(additionalRec)

        Manage.ShiftManagement.GetShiftNamesList(ShiftList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf ShiftList.Count > 0 Then
            drp_FilterShiftAssigned.DataSource = ShiftList
            drp_FilterShiftAssigned.ValueMember = "Id"
            drp_FilterShiftAssigned.DisplayMember = "Name"
        End If

    End Sub

    Private Sub dtpFromDate_CloseUp(sender As Object, e As System.EventArgs) Handles dtp_FromDate.CloseUp
        ' Both dates are compared as yyyy-MM-dd strings, which sort the same as the dates, so time
        ' of day is ignored.
        Dim ADate As Date = CDate(dtp_FromDate.Text())
        If ADate.ToString("yyyy-MM-dd") > CDate(dtp_ToDate.Text()).ToString("yyyy-MM-dd") Then
            MessageBox.Show("FromDate should Be less than ToDate", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' An inverted range resets both pickers to the last month up to today; the grid is
            ' reloaded in both branches.
            dtp_FromDate.Value = DateAdd(DateInterval.Month, -1, Today)
            dtp_ToDate.Value = Today
            PopulateDatagrid()
        Else
            PopulateDatagrid()
        End If
    End Sub

    Private Sub dtpToDate_CloseUp(sender As Object, e As System.EventArgs) Handles dtp_ToDate.CloseUp
        Dim ADate As Date = CDate(dtp_FromDate.Text())
        ' Same check as for the From date, so either picker can restore the default range.
        If ADate.ToString("yyyy-MM-dd") > CDate(dtp_ToDate.Text()).ToString("yyyy-MM-dd") Then
            MessageBox.Show("ToDate should Be greater than FromDate", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dtp_FromDate.Value = DateAdd(DateInterval.Month, -1, Today)
            dtp_ToDate.Value = Today
            PopulateDatagrid()
        Else
            PopulateDatagrid()
        End If
    End Sub

    Private Sub Dg_EmployeeShift_ColumnHeaderMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Dg_EmployeeShift.ColumnHeaderMouseClick
        If Dg_EmployeeShift.Columns(e.ColumnIndex).Name = "EmployeeCode" Then
            ' The direction is flipped first and the grid is reloaded with the new value. The
            ' comparison ignores case, so the initial " Asc" counts as " ASC", and the first click
            ' sets " DESC".
            If AscDssc.ToUpper() = " ASC" Then
                AscDssc = " DESC"
            Else
                AscDssc = " ASC"
            End If
            PopulateDatagrid()

        End If
    End Sub

    ''' <summary>
    ''' Location is filtered by displayed text; choosing "All" removes the clause.
    ''' </summary>
    Private Sub drp_Location_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles drp_Location.SelectedIndexChanged
        PopulateDatagrid()
    End Sub
End Class
