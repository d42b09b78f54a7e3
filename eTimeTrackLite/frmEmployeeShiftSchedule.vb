' Shows a month grid of employee shift assignments and lets the user assign a shift, mark a weekly
' off or clear the day cells they select. On load the filter controls are filled (company,
' category, department, designation, location, employment type, status, month and year). Their
' state is then turned into a condition string that EmployeeShiftManagement uses to return the
' month's schedule, which is bound to the grid. The menu actions turn the selected day cells into
' "employeeId'yyyy-MM-dd" keys and send them with a shift id, then reload the grid. The filter
' controls must be filled before LoadGrid runs, because both the condition and the month start
' date are read from them.
Imports eTimeTrackLiteLibrary.Manage
Public Class frmEmployeeShiftSchedule

    Dim objdataview As New DataView
#Region "Variable Declarations"
    Dim EmployeeList As New ArrayList
    Dim RowSelect As New ArrayList
    ''' <summary>
    ''' Shared error holder that each loader replaces with a fresh instance before its library call,
    ''' so a message left by an earlier call is not read as a new failure.
    ''' </summary>
    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    ''' <summary>
    ''' Holds the condition last built by GenerateFilterExpression, which LoadGrid passes to the
    ''' schedule query; the import and export handlers declare their own local copy instead.
    ''' </summary>
    Dim FilterExpression As String = ""
    Dim InitialgridCallFlag As Boolean = False
    Dim FilterExpressionForFilter As String
    Dim FilterFlag As Boolean = False
    Dim AscDssc As String = " Asc"


#End Region

    ''' <summary>
    ''' Fills every filter control and applies defaults before the first LoadGrid, because LoadGrid
    ''' reads the month, year and filter selections; it then disables menu items the logged-in user
    ''' has no permission for.
    ''' </summary>
    Private Sub frmEmployeeShiftSchedule_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        LoadCompany()
        LoadCategory()
        LoadDepartment()
        LoadDesignation()
        LoadStatus()
        LoadEmployementType()
        LoadLocation()
        loadDefaults()
        ' Set after LoadStatus binds its list, so the first grid load filters on Employees.Status
        ' = 'Working' rather than showing all employees.
        drp_status.SelectedItem = "Working"
        InitialgridCallFlag = True
        LoadGrid()

        'Permission functionality
        If Not Main.objLoginUser.PermissionNameList.Contains("AddEmployeeShifts") Then
            ' Weekly off uses the same add call as shift creation, so it is gated by the same
            ' permission.
            CreateShiftToolStripMenuItem.Enabled = False
            WeeklyOffToolStripMenuItem.Enabled = False
        End If
        If Not Main.objLoginUser.PermissionNameList.Contains("DeleteEmployeeShifts") Then
            DeleteShiftToolStripMenuItem.Enabled = False
        End If
    End Sub


#Region "Filter Based Methods"
    ''' <summary>
    ''' A RecordList with Id 0 named "All" is placed first, so GenerateFilterExpression can treat
    ''' SelectedValue 0 as no company filter; the library appends the companies allowed by the
    ''' user's company list and invisible-access flag.
    ''' </summary>
    Private Sub LoadCompany()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim objarraylistCompany As New ArrayList

        Dim objCompanyType As New eTimeTrackLiteLibrary.Data.Common.RecordList

        objCompanyType.Id = 0
        objCompanyType.Name = "All"
        objarraylistCompany.Add(objCompanyType)

        CompanyManagement.GetCompanyNamesList(objarraylistCompany, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If objarraylistCompany.Count > 0 Then
            drp_Company.DataSource = objarraylistCompany
            drp_Company.ValueMember = "Id"
            drp_Company.DisplayMember = "Name"
        End If

    End Sub
    ''' <summary>
    ''' Same "All" with Id 0 pattern as companies; the later category condition matches the
    ''' displayed name, not the Id.
    ''' </summary>
    Private Sub LoadCategory()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim objarraylistCategory As New ArrayList

        Dim objCategoryType As New eTimeTrackLiteLibrary.Data.Common.RecordList

        objCategoryType.Id = 0
        objCategoryType.Name = "All"
        objarraylistCategory.Add(objCategoryType)

        CategoryManagement.GetCategoryNamesList(objarraylistCategory, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If objarraylistCategory.Count > 0 Then
            drp_category.DataSource = objarraylistCategory
            drp_category.ValueMember = "Id"
            drp_category.DisplayMember = "Name"
        End If

    End Sub
    ''' <summary>
    ''' Designation, location and employment type lists are plain strings with "All" first;
    ''' GenerateFilterExpression compares the selected text with "All" to decide whether to add a
    ''' condition.
    ''' </summary>
    Private Sub LoadDesignation()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim arr_list As New ArrayList
        arr_list.Add("All")
        EmployeeManagement.GetDesignationFromEmployee(arr_list, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        drp_designation.DataSource = arr_list

    End Sub
    Private Sub LoadLocation()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim arr_list As New ArrayList
        arr_list.Add("All")
        EmployeeManagement.GetLocationFromEmployee(arr_list, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        drp_Location.DataSource = arr_list

    End Sub
    Private Sub LoadEmployementType()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim arr_list As New ArrayList
        arr_list.Add("All")
        EmployeeManagement.GetEmployeementTypeFromEmployee(arr_list, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        drp_EmploymentType.DataSource = arr_list

    End Sub
    ''' <summary>
    ''' Departments get no "All" entry; loadDefaults instead selects every department, and the
    ''' multi-select list becomes an IN list of Ids.
    ''' </summary>
    Private Sub LoadDepartment()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim arr_list As New ArrayList
        DepartmentManagement.GetDepartmentNamesList(arr_list, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If arr_list.Count > 0 Then
            lst_Department.DataSource = arr_list
            lst_Department.ValueMember = "Id"
            lst_Department.DisplayMember = "Name"
        End If


    End Sub
    ''' <summary>
    ''' The selected status string is used directly in the Employees.Status condition unless it is
    ''' "All".
    ''' </summary>
    Private Sub LoadStatus()
        Dim arrlist(2) As String
        arrlist(0) = "All"
        arrlist(1) = "Working"
        arrlist(2) = "Resigned"
        drp_status.DataSource = arrlist
    End Sub
    ''' <summary>
    ''' Shared by form load and Reset: selects every department, clears the name and code boxes, and
    ''' refills the month and year lists with the current month and year selected.
    ''' </summary>
    Sub loadDefaults()
        Dim i As Integer = 0
        While lst_Department.Items.Count > i
            lst_Department.SetSelected(i, True)
            i += 1
        End While
        txt_EmployeeName.Text = ""
        txt_EmployeeCode.Text = ""
        cmbMonth.Items.Clear()
        i = 0
        ' Months are zero-padded to two digits so they fit the yyyy-MM-dd strings built in
        ' LoadGrid and AssignShift; i = 8 adds "09", i = 9 adds "10".
        While i < 12
            If i < 9 Then

                cmbMonth.Items.Add("0" + CStr(i + 1))
            Else
                cmbMonth.Items.Add(CStr(i + 1))
            End If
            i += 1
        End While

        ' The text matches one of the padded items added above, so the combo selects that item and
        ' SelectedItem, which LoadGrid reads, is the current month.
        If Now.Month < 10 Then
            cmbMonth.Text = "0" + CStr(Now.Month)
        Else
            cmbMonth.Text = CStr(Now.Month)
        End If


        cmbYear.Items.Clear()
        i = -20
        ' i runs from -20 to 19, giving 40 years with the current year at index 20.
        While i < 20
            cmbYear.Items.Add(CStr(Now.Year + i))
            i += 1
        End While
        cmbYear.Text = CStr(Now.Year)
    End Sub
#End Region

#Region "Data Grid Viw Methods"
    ''' <summary>
    ''' Builds the first day of the chosen month from the year and month items (year Y with month
    ''' "03" becomes "Y-03-01 00:00:00"), queries the schedule with the current filter and formats
    ''' the returned table.
    ''' </summary>
    Private Sub LoadGrid()
        Dim strFrmDate As Date = CDate(cmbYear.SelectedItem & "-" & cmbMonth.SelectedItem & "-01 00:00:00")

        Dim ds As New DataSet
        ' This local error object shadows the field, so grid errors and loader errors do not share
        ' state.
        Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        FilterExpression = ""
        FilterExpression = GenerateFilterExpression()
        eTimeTrackLiteLibrary.Manage.EmployeeShiftManagement.GetEmployeeShiftsSchedule(ds, Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, FilterExpression, objError, strFrmDate)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dg_Employee.DataSource = ds.Tables(0)
        Dg_Employee.RowHeadersVisible = False
        Dg_Employee.ReadOnly = True
        Dg_Employee.AllowUserToAddRows = False
        Dg_Employee.AllowUserToResizeRows = False
        Dim i As Integer


        Dim clr As Color
        Dim CurrentDate As DateTime
        ' Columns 0 to 2 are fixed employee columns; from column 3 on, column i is day i - 2 of
        ' the month, so column 3 is day 1 via AddDays(0) and column 10 is day 8 via AddDays(7).
        For i = 0 To Dg_Employee.ColumnCount - 1
            If i > 2 Then
                Dg_Employee.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                ' clr is left at its default, Color.Empty, so weekday columns fall back to the
                ' grid's normal background before Saturday and Sunday override it.
                Dg_Employee.Columns(i).DefaultCellStyle.BackColor = clr
                CurrentDate = CDate(strFrmDate.ToString("yyy-MM-01"))
                If CurrentDate.AddDays(i - 3).DayOfWeek = DayOfWeek.Saturday Then
                    Dg_Employee.Columns(i).DefaultCellStyle.BackColor = Color.Yellow
                End If
                If CurrentDate.AddDays(i - 3).DayOfWeek = DayOfWeek.Sunday Then
                    Dg_Employee.Columns(i).DefaultCellStyle.BackColor = Color.PaleVioletRed
                End If
                ' The header shows the day number and, on a second line, the abbreviated weekday
                ' name.
                Dg_Employee.Columns(i).HeaderText = CStr(i - 2) & vbNewLine & CurrentDate.AddDays(i - 3).ToString("ddd")

            Else
                Dg_Employee.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                ' Column 1 is fixed at 70 pixels and columns 0 and 2 at 85, while day columns
                ' share the remaining width through Fill.
                If i = 1 Then
                    Dg_Employee.Columns(i).Width = 70
                Else
                    Dg_Employee.Columns(i).Width = 85
                End If

            End If
        Next
        ' Hidden, but AssignShift still reads this column by name to build each employee key.
        Dg_Employee.Columns("EmployeeId").Visible = False
        ' Nothing is selected after a reload, so every menu action needs a fresh cell selection.
        Dg_Employee.ClearSelection()

    End Sub
    ''' <summary>
    ''' Each condition ends with " and ", and the always-true EmployeeId &gt; 0 term closes the
    ''' chain, so the result never ends with a dangling "and"; single quotes in typed or selected
    ''' text are doubled.
    ''' </summary>
    Function GenerateFilterExpression() As String

        FilterExpression = ""
        ' Unchecked matches the code as a substring with LIKE; checked requires an exact, trimmed
        ' match.
        If chk_IsEmpExact.Checked = False Then
            If Not Trim(txt_EmployeeCode.Text) = "" Then
                FilterExpression = FilterExpression + " Employees.EmployeeCode Like '%" + txt_EmployeeCode.Text.Replace("'", "''") + "%'" + " and "
            End If
        Else
            If Not Trim(txt_EmployeeCode.Text) = "" Then
                FilterExpression = FilterExpression + " Employees.EmployeeCode = '" + Trim(txt_EmployeeCode.Text).Replace("'", "''") + "'" + " and "
            End If
        End If
        If Not Trim(txt_EmployeeName.Text) = "" Then
            FilterExpression = FilterExpression + " Employees.EmployeeName Like '%" + txt_EmployeeName.Text.Replace("'", "''") + "%'" + " and "
        End If

        Dim i As Integer
        ' Selected department Ids are joined with commas and the trailing comma is removed; Ids 2,
        ' 5 and 7 give "2,5,7," then " Departments.DepartmentId In(2,5,7)". The loop relies on i
        ' starting at its default of 0.
        If Not lst_Department.SelectedItems.Count = 0 Then
            Dim str_DeptList As String = ""
            While lst_Department.SelectedItems.Count > i
                str_DeptList = str_DeptList + "" + CStr(CType(lst_Department.SelectedItems(i), eTimeTrackLiteLibrary.Data.Common.RecordList).Id) + ","
                i += 1
            End While
            str_DeptList = str_DeptList.Substring(0, str_DeptList.Length - 1)
            FilterExpression = FilterExpression + " Departments.DepartmentId In(" + str_DeptList + ")" + " and "
        End If
        ' Id 0 is the "All" entry added in LoadCompany.
        If drp_Company.SelectedValue <> 0 Then
            FilterExpression = FilterExpression + " Companies.CompanyId=" & drp_Company.SelectedValue & " and "
        End If
        ' Filters on the category's displayed name, not its Id.
        If drp_category.SelectedValue <> 0 Then
            FilterExpression = FilterExpression + "  Categories.CategorySName= '" + drp_category.Text.ToString.Replace("'", "''") + "' and "
        End If
        If (drp_status.SelectedItem) <> "All" Then
            FilterExpression = FilterExpression + " Employees.Status = '" + drp_status.SelectedItem + "' And "
        End If
        If (drp_EmploymentType.SelectedItem) <> "All" Then
            FilterExpression = FilterExpression + " Employees.EmployementType = '" + CStr(drp_EmploymentType.SelectedItem).Replace("'", "''") + "' And "
        End If
        If Not drp_designation.Text = "All" Then
            FilterExpression = FilterExpression + " Employees.Designation = '" + drp_designation.Text.Replace("'", "''") + "' And "
        End If
        If Not drp_Location.Text = "All" Then
            FilterExpression = FilterExpression + " Employees.Location = '" + drp_Location.Text.Replace("'", "''") + "' And "
        End If

        ' Closes the chain of " and " terms; with no filters set, this is the whole condition.
        FilterExpression = FilterExpression + "  Employees.EmployeeId >0 "

        Return FilterExpression
    End Function

#End Region

    ''' <summary>
    ''' The dialog supplies the chosen ShiftId; the selected cells are updated and the grid reloaded
    ''' only when it returns OK.
    ''' </summary>
    Private Sub CreateShiftToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CreateShiftToolStripMenuItem.Click
        Dim frm As New frmAssignShiftSchedule
        frm.StartPosition = FormStartPosition.CenterParent
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            AssignShift(frm.ShiftId)
            LoadGrid()
        End If
    End Sub

    ''' <summary>
    ''' Converts every selected cell in a day column into an "employeeId'yyyy-MM-dd" key and sends
    ''' the list to the library: ShiftId 0 deletes those days and any other id adds them. Cells in
    ''' columns 0 to 2 are ignored, and if none are in day columns an empty list is still sent.
    ''' </summary>
    Public Sub AssignShift(ByVal ShiftId As Integer)
        Dim selectedArray As New ArrayList
        Dim i As Integer

        For i = 0 To Dg_Employee.SelectedCells.Count - 1
            If Dg_Employee.SelectedCells(i).ColumnIndex > 2 Then
                Dim strDate As String
                ' The day is the column index minus 2, zero-padded; column 7 gives day "05" and
                ' column 14 gives "12".
                If Dg_Employee.SelectedCells(i).ColumnIndex - 2 < 10 Then
                    strDate = cmbYear.Text + "-" + cmbMonth.Text + "-" + "0" + CStr(Dg_Employee.SelectedCells(i).ColumnIndex - 2)
                Else
                    strDate = cmbYear.Text + "-" + cmbMonth.Text + "-" + CStr(Dg_Employee.SelectedCells(i).ColumnIndex - 2)
                End If

                ' For employee 42 in column 14 with month "03" and year text Y, the key is
                ' "42'Y-03-12".
                selectedArray.Add(Dg_Employee.Rows(Dg_Employee.SelectedCells(i).RowIndex).Cells("EmployeeId").Value & "'" & strDate)
            End If
        Next

        Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        ' Shift id 0 is the delete request made by the Delete menu; 0 is still passed to the
        ' delete call.
        If ShiftId <> 0 Then
            eTimeTrackLiteLibrary.Manage.EmployeeShiftManagement.AddEmployeeShiftScheduleShifts(ShiftId, selectedArray, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                ' Id 1 is the value the Weekly Off menu passes, so it gets its own success
                ' message.
                If ShiftId = 1 Then
                    MessageBox.Show("Weeklyoff Added Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                Else
                    MessageBox.Show("Shift Added Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If
        Else
            eTimeTrackLiteLibrary.Manage.EmployeeShiftManagement.DeleteEmployeeShiftScheduleShifts(ShiftId, selectedArray, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                MessageBox.Show("Shift Deleted Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then clears the selected days by calling AssignShift with 0 and
    ''' reloads.
    ''' </summary>
    Private Sub DeleteShiftToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DeleteShiftToolStripMenuItem.Click
        If MessageBox.Show("Are you sure you want to Clear days?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        Else
            AssignShift(0)
            LoadGrid()
        End If
    End Sub

    ''' <summary>
    ''' Marks the selected days as weekly off with shift id 1 without a confirmation or dialog, then
    ''' reloads.
    ''' </summary>
    Private Sub WeeklyOffToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles WeeklyOffToolStripMenuItem.Click
        AssignShift(CInt("1"))
        LoadGrid()
    End Sub

    Private Sub btn_filter_Click(sender As System.Object, e As System.EventArgs) Handles btn_filter.Click
        LoadGrid()
    End Sub

    ''' <summary>
    ''' loadDefaults resets only departments, name, code, month and year; company, category, status,
    ''' designation, location and employment type keep their current selections.
    ''' </summary>
    Private Sub btn_reset_Click(sender As System.Object, e As System.EventArgs) Handles btn_reset.Click
        loadDefaults()
        LoadGrid()
    End Sub

    ''' <summary>
    ''' The import dialog receives the current condition, month and year; the grid reloads only when
    ''' it returns OK.
    ''' </summary>
    Private Sub btnImport_Click(sender As System.Object, e As System.EventArgs) Handles btnImport.Click
        Dim FilterExpression As String = GenerateFilterExpression()
        Dim frmImportEmp As New frmImportEmployeeShiftSchedule
        frmImportEmp.StartPosition = FormStartPosition.CenterParent
        frmImportEmp.intMonth = CInt(cmbMonth.SelectedItem)
        frmImportEmp.intYear = CInt(cmbYear.SelectedItem)
        frmImportEmp.FilterExpression = FilterExpression
        If (frmImportEmp.ShowDialog() = DialogResult.OK) Then
            LoadGrid()
        End If
    End Sub

    ''' <summary>
    ''' Mirrors import: the export dialog gets the same condition, month and year, and the grid
    ''' reloads only on OK.
    ''' </summary>
    Private Sub btnExport_Click(sender As System.Object, e As System.EventArgs) Handles btnExport.Click
        Dim FilterExpression As String = GenerateFilterExpression()
        Dim frmExportEmp As New frmExportEmployeeShiftSchedule
        frmExportEmp.StartPosition = FormStartPosition.CenterParent
        frmExportEmp.intMonth = CInt(cmbMonth.SelectedItem)
        frmExportEmp.intYear = CInt(cmbYear.SelectedItem)
        frmExportEmp.FilterExpression = FilterExpression
        If (frmExportEmp.ShowDialog() = DialogResult.OK) Then
            LoadGrid()
        End If
    End Sub
End Class
