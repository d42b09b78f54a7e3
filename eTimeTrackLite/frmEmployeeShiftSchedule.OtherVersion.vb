' Shows a month grid of employee shift assignments and lets the user assign shifts, mark weekly
' offs or clear days on the selected cells. On load, the filter lists are filled, defaults are
' set, and the grid is loaded for the current month. GenerateFilterExpression turns the filter
' controls into a condition string. LoadGrid passes that string, the user's company access and the
' first of the chosen month to EmployeeShiftManagement. It then lays out the returned table as
' three fixed columns followed by one column per day. Menu actions send the selected day cells
' through AssignShift and then reload the grid.
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary

Public Class frmEmployeeShiftSchedule

    Dim objdataview As New DataView
    Dim EmployeeList As New ArrayList
    Dim RowSelect As New ArrayList

    ''' <summary>
    ''' Shared error holder; each Load method replaces it with a fresh instance before its call, so
    ''' a message left over from an earlier failure is not shown again.
    ''' </summary>
    Dim objError As New ErrorObj
    ''' <summary>
    ''' Overwritten by GenerateFilterExpression on every call, so it always holds the condition
    ''' built most recently.
    ''' </summary>
    Dim FilterExpression As String = ""
    Dim InitialgridCallFlag As Boolean = False
    Dim FilterExpressionForFilter As String
    Dim FilterFlag As Boolean = False
    Dim AscDssc As String = " Asc"

    ''' <summary>
    ''' Order matters here: loadDefaults must run after LoadDepartment because it selects every
    ''' department item, and the month and year it sets are what LoadGrid reads.
    ''' </summary>
    Private Sub frmEmployeeShiftSchedule_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadCompany()
        LoadCategory()
        LoadDepartment()
        LoadDesignation()
        LoadStatus()
        LoadEmployementType()
        LoadLocation()
        Call loadDefaults()
        ' Set after LoadStatus has bound the list, so the first grid shows only working employees.
        drp_status.SelectedItem = "Working"

        InitialgridCallFlag = True
        LoadGrid()

        ' Shift-changing menu items are disabled rather than hidden when the logged-in user lacks
        ' the matching permission.
        If Not Main.objLoginUser.PermissionNameList.Contains("AddEmployeeShifts") Then
            CreateShiftToolStripMenuItem.Enabled = False
            WeeklyOffToolStripMenuItem.Enabled = False
        End If
        If Not Main.objLoginUser.PermissionNameList.Contains("DeleteEmployeeShifts") Then
            DeleteShiftToolStripMenuItem.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Puts an "All" record with Id 0 at the top of the list. GenerateFilterExpression treats a
    ''' selected value of 0 as no company filter. The list is bound only if the lookup reports no
    ''' error.
    ''' </summary>
    Private Sub LoadCompany()
        objError = New ErrorObj
        Dim CompanyNameList As New ArrayList
        Dim record1 As New RecordList
        With record1
            .Id = 0
            .Name = "All"
        End With
        CompanyNameList.Add(record1)
        ' Appends company records after the "All" entry, limited by the user's invisible-access
        ' setting and company id list.
        CompanyManagement.GetCompanyNamesList(CompanyNameList, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If CompanyNameList.Count > 0 Then
                drp_Company.DataSource = CompanyNameList
                drp_Company.ValueMember = "Id"
                drp_Company.DisplayMember = "Name"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as LoadCompany: "All" is Id 0, and GenerateFilterExpression skips the category
    ''' condition for it.
    ''' </summary>
    Private Sub LoadCategory()
        objError = New ErrorObj
        Dim CategoryNameList As New ArrayList
        Dim record1 As New RecordList
        With record1
            .Id = 0
            .Name = "All"
        End With
        CategoryNameList.Add(record1)
        CategoryManagement.GetCategoryNamesList(CategoryNameList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If CategoryNameList.Count > 0 Then
                drp_category.DataSource = CategoryNameList
                drp_category.ValueMember = "Id"
                drp_category.DisplayMember = "Name"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Binds plain strings, so "All" is matched by text in the filter rather than by an Id.
    ''' </summary>
    Private Sub LoadDesignation()
        objError = New ErrorObj
        Dim DesignationList As New ArrayList
        DesignationList.Add("All")
        EmployeeManagement.GetDesignationFromEmployee(DesignationList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_designation.DataSource = DesignationList
        End If
    End Sub

    Private Sub LoadLocation()
        objError = New ErrorObj
        Dim LocationList As New ArrayList
        LocationList.Add("All")
        EmployeeManagement.GetLocationFromEmployee(LocationList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_Location.DataSource = LocationList
        End If
    End Sub

    Private Sub LoadEmployementType()
        objError = New ErrorObj
        Dim EmployeementTypeList As New ArrayList
        EmployeementTypeList.Add("All")
        EmployeeManagement.GetEmployeementTypeFromEmployee(EmployeementTypeList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_EmploymentType.DataSource = EmployeementTypeList
        End If
    End Sub

    ''' <summary>
    ''' No "All" entry is added here; loadDefaults selects every department instead, which makes the
    ''' default filter cover all listed departments.
    ''' </summary>
    Private Sub LoadDepartment()
        objError = New ErrorObj
        Dim DepartmentNameList As New ArrayList

        DepartmentManagement.GetDepartmentNamesList(DepartmentNameList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If DepartmentNameList.Count > 0 Then
                lst_Department.DataSource = DepartmentNameList
                lst_Department.ValueMember = "Id"
                lst_Department.DisplayMember = "Name"
            End If
        End If
    End Sub


    Private Sub LoadStatus()
        Dim StatusList() As String
        StatusList = New String() {"All", "Working", "Resigned"}
        drp_status.DataSource = StatusList
    End Sub

    ''' <summary>
    ''' Resets the filter controls and fills the month and year lists. The caller reloads the grid
    ''' afterwards.
    ''' </summary>
    Public Sub loadDefaults()
        Dim i As Integer = 0

        While lst_Department.Items.Count > i
            lst_Department.SetSelected(i, True)
            i = i + 1
        End While

        txt_EmployeeName.Text = ""
        txt_EmployeeCode.Text = ""

        cmbMonth.Items.Clear()

        i = 0
        ' Adds months as two-digit text, "01" to "12", so they can be joined directly into a
        ' yyyy-MM-dd string in LoadGrid and AssignShift.
        While i < 12
            If i < 9 Then
                cmbMonth.Items.Add("0" & i + 1)
            Else
                cmbMonth.Items.Add(CStr(i + 1))
            End If

            i = i + 1
        End While

        If Now.Month < 10 Then
            cmbMonth.Text = "0" & Now.Month
        Else
            cmbMonth.Text = Now.Month
        End If

        cmbYear.Items.Clear()
        ' Offers the 40 years from 20 before the current year up to 19 after it.
        i = -20
        While i < 20
            cmbYear.Items.Add(CStr(Now.Year + i))
            i = i + 1
        End While
        cmbYear.Text = Now.Year

    End Sub

    ''' <summary>
    ''' Builds the first day of the selected month from the combo texts, fetches that month's
    ''' schedule table for the current filter, and formats the columns. On error, it shows the
    ''' message and leaves the grid as it was.
    ''' </summary>
    Private Sub LoadGrid()

        ' For example, year Y and month "03" give "Y-03-01 00:00:00", which is converted
        ' implicitly to a Date.
        Dim FromDate As Date = cmbYear.SelectedItem & "-" & cmbMonth.SelectedItem & "-01 00:00:00"
        Dim objdataset As New DataSet
        Dim objErrorObj As New ErrorObj
        FilterExpression = ""


        FilterExpression = GenerateFilterExpression()

        EmployeeShiftManagement.GetEmployeeShiftsSchedule(objdataset, Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, FilterExpression, objErrorObj, FromDate)
        If objErrorObj.Message <> "" Then
            MessageBox.Show(objErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dg_Employee.DataSource = objdataset.Tables(0)
        Dg_Employee.RowHeadersVisible = False
        Dg_Employee.ReadOnly = True
        Dg_Employee.AllowUserToAddRows = False
        Dg_Employee.AllowUserToResizeRows = False

        Dim colIndex As Integer = 0
        Dim day As Date
        Dim defaultColor As Color
        ' Columns 0 to 2 are fixed employee columns; every column from index 3 onward stands for
        ' one day of the month.
        While colIndex < Dg_Employee.ColumnCount
            If colIndex > 2 Then
                Dg_Employee.Columns(colIndex).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                ' Resets the column to an empty colour first, so weekend colouring from a
                ' previously loaded month does not carry over.
                Dg_Employee.Columns(colIndex).DefaultCellStyle.BackColor = defaultColor 'original color
                day = CType(FromDate.ToString("yyy-MM-01"), Date)


                ' Column c maps to day c-2, so its date is the first of the month plus c-3 days.
                ' For example, column 3 is day 1, and column 9 is day 7.
                If day.AddDays(colIndex - 3).DayOfWeek = DayOfWeek.Saturday Then
                    Dg_Employee.Columns(colIndex).DefaultCellStyle.BackColor = Color.Yellow
                End If

                If day.AddDays(colIndex - 3).DayOfWeek = DayOfWeek.Sunday Then
                    Dg_Employee.Columns(colIndex).DefaultCellStyle.BackColor = Color.PaleVioletRed
                End If

                ' The header shows the day number and, on a second line, the short weekday name,
                ' for example "1" then "Mon".
                Dg_Employee.Columns(colIndex).HeaderText = colIndex - 2 & Chr(13) & Chr(10) & day.AddDays(colIndex - 3).ToString("ddd")


            Else
                Dg_Employee.Columns(colIndex).AutoSizeMode = DataGridViewAutoSizeColumnMode.None

                ' Only the fixed columns get fixed widths; the day columns share the remaining
                ' width through Fill mode.
                If colIndex = 1 Then
                    Dg_Employee.Columns(colIndex).Width = 70
                Else
                    Dg_Employee.Columns(colIndex).Width = 85
                End If

            End If
            colIndex += 1
        End While

        ' The id column stays in the table because AssignShift reads it from each selected row.
        Dg_Employee.Columns("EmployeeId").Visible = False
        Dg_Employee.ClearSelection()

    End Sub

    ''' <summary>
    ''' Joins one condition per active filter, each ending in " and ". Quotes in typed or selected
    ''' text are doubled before they are embedded.
    ''' </summary>
    Function GenerateFilterExpression() As String
        FilterExpression = ""

        'employee id
        If chk_IsEmpExact.Checked = False Then
            If Trim(txt_EmployeeCode.Text) <> "" Then
                ' Without the exact-match box, the code text is matched anywhere in the employee
                ' code; with it, the trimmed text must equal the code.
                FilterExpression += " Employees.EmployeeCode Like '%" & Replace(txt_EmployeeCode.Text, "'", "''") & "%' and "
            End If
        Else
            If Trim(txt_EmployeeCode.Text) <> "" Then
                FilterExpression += " Employees.EmployeeCode = '" & Replace(Trim(txt_EmployeeCode.Text), "'", "''") & "' and "
            End If
        End If

        'Employee Name
        If Trim(txt_EmployeeName.Text) <> "" Then
            FilterExpression += " Employees.EmployeeName Like '%" & Replace(txt_EmployeeName.Text, "'", "''") & "%' and "
        End If

        'Department
        Dim i As Integer
        Dim DepIds As String
        If lst_Department.SelectedItems.Count <> 0 Then
            DepIds = ""
            ' Collects the Ids of all selected departments into a comma list and trims the last
            ' comma. For example, Ids 2 and 5 give "In(2,5)". When nothing is selected, no
            ' department condition is added.
            While lst_Department.SelectedItems.Count > i
                DepIds = DepIds & "" & CType(lst_Department.SelectedItems(i), RecordList).Id & ","
                i = i + 1
            End While
            DepIds = DepIds.Substring(0, DepIds.Length - 1)
            FilterExpression += " Departments.DepartmentId In(" & DepIds & ") and "
        End If


        'company
        If drp_Company.SelectedValue <> 0 Then
            FilterExpression += " Companies.CompanyId=" & drp_Company.SelectedValue & " and "
        End If


        'category
        If drp_category.SelectedValue <> 0 Then
            ' The category is matched by its displayed short name, not by the selected Id.
            FilterExpression += "  Categories.CategorySName= '" & Replace(drp_category.Text.ToString, "'", "''") & "' and "
        End If

        'status
        If drp_status.SelectedItem <> "All" Then
            FilterExpression += " Employees.Status = '" + drp_status.SelectedItem + "' And "
        End If

        'EmploymentType 
        If drp_EmploymentType.SelectedItem <> "All" Then
            FilterExpression += " Employees.EmployementType = '" & Replace(CStr(drp_EmploymentType.SelectedItem), "'", "''") & "' And "
        End If

        'designation
        If drp_designation.Text <> "All" Then
            FilterExpression += " Employees.Designation = '" & Replace(drp_designation.Text, "'", "''") & "' And "
        End If

        'location
        If drp_Location.Text <> "All" Then
            FilterExpression += " Employees.Location = '" & Replace(drp_Location.Text, "'", "''") & "' And "
        End If

        'following line should always be placed at the end
        FilterExpression += "  Employees.EmployeeId >0 "

        Return FilterExpression
    End Function

    ''' <summary>
    ''' Opens the shift picker and applies the chosen ShiftId to the selected cells only if the
    ''' dialog returns OK, then reloads the grid.
    ''' </summary>
    Private Sub CreateShiftToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateShiftToolStripMenuItem.Click
        Dim objFrmAssignShiftSchedule As New frmAssignShiftSchedule
        objFrmAssignShiftSchedule.StartPosition = FormStartPosition.CenterParent
        If objFrmAssignShiftSchedule.ShowDialog = Windows.Forms.DialogResult.OK Then
            AssignShift(objFrmAssignShiftSchedule.ShiftId)
            LoadGrid()
        End If
    End Sub

    ''' <summary>
    ''' Builds one entry per selected day cell as "EmployeeId'yyyy-MM-dd", with an apostrophe as the
    ''' separator. Cells in the three fixed columns are skipped. ShiftId 0 deletes the entries, 1 is
    ''' reported as a weekly off, and any other value is reported as a shift.
    ''' </summary>
    Public Sub AssignShift(ByVal ShiftId As Integer)
        Dim i As Integer = 0
        Dim objArraylist As New ArrayList
        Dim cell As DataGridViewCell

        While i < Dg_Employee.SelectedCells.Count
            cell = Dg_Employee.SelectedCells.Item(i)
            If cell.ColumnIndex > 2 Then
                Dim ShiftDate As String
                ' Pads the day number to two digits. For example, column 7 is day 5, which becomes
                ' "-05"; column 14 is day 12, which becomes "-12".
                If cell.ColumnIndex - 2 < 10 Then
                    ShiftDate = cmbYear.Text & "-" & cmbMonth.Text & "-0" & cell.ColumnIndex - 2
                Else
                    ShiftDate = cmbYear.Text & "-" & cmbMonth.Text & "-" & cell.ColumnIndex - 2
                End If
                ' Each selected cell adds its own entry, so selecting several days across several
                ' rows sends every employee-and-date pair.
                objArraylist.Add(Dg_Employee.Rows(cell.RowIndex).Cells("EmployeeId").Value & "'" & ShiftDate)
            End If
            i += 1
        End While

        Dim objErrorObj As New ErrorObj

        If ShiftId <> 0 Then
            EmployeeShiftManagement.AddEmployeeShiftScheduleShifts(ShiftId, objArraylist, objErrorObj)
            If objErrorObj.Message <> "" Then
                MessageBox.Show(objErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                If ShiftId = 1 Then
                    MessageBox.Show("Weeklyoff Added Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("Shift Added Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            End If
        Else
            ' The delete path receives ShiftId 0; only the date list identifies what gets cleared.
            EmployeeShiftManagement.DeleteEmployeeShiftScheduleShifts(ShiftId, objArraylist, objErrorObj)
            If objErrorObj.Message <> "" Then
                MessageBox.Show(objErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Shift Deleted Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation first; answering No leaves the schedule and grid untouched.
    ''' </summary>
    Private Sub DeleteShiftToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteShiftToolStripMenuItem.Click
        If MessageBox.Show("Are you sure you want to Clear days?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        AssignShift(0)
        LoadGrid()
    End Sub

    Private Sub WeeklyOffToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeeklyOffToolStripMenuItem.Click
        ' Passes 1, which AssignShift saves like a shift id but reports as a weekly off.
        AssignShift("1")
        LoadGrid()
    End Sub

    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click
        LoadGrid()
    End Sub

    ''' <summary>
    ''' Restores the default filters and month, then reloads so the grid matches them.
    ''' </summary>
    Private Sub btn_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_reset.Click
        Call loadDefaults()
        LoadGrid()
    End Sub

    ''' <summary>
    ''' Hands the current filter string and the selected month and year to the import dialog, and
    ''' reloads the grid only if the import returns OK.
    ''' </summary>
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Dim FilterExpression As String = GenerateFilterExpression()

        Dim objfrmImportEmployeeShiftSchedule As New frmImportEmployeeShiftSchedule
        objfrmImportEmployeeShiftSchedule.StartPosition = FormStartPosition.CenterParent
        objfrmImportEmployeeShiftSchedule.intMonth = cmbMonth.SelectedItem
        objfrmImportEmployeeShiftSchedule.intYear = cmbYear.SelectedItem
        objfrmImportEmployeeShiftSchedule.FilterExpression = FilterExpression
        If objfrmImportEmployeeShiftSchedule.ShowDialog = Windows.Forms.DialogResult.OK Then
            LoadGrid()
        End If
    End Sub

    ''' <summary>
    ''' Passes the same filter, month and year to the export dialog, so the export covers the
    ''' employees currently filtered in the grid.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Dim FilterExpression As String = GenerateFilterExpression()

        Dim objfrmExportEmployeeShiftSchedule As New frmExportEmployeeShiftSchedule
        objfrmExportEmployeeShiftSchedule.StartPosition = FormStartPosition.CenterParent
        objfrmExportEmployeeShiftSchedule.intMonth = cmbMonth.SelectedItem
        objfrmExportEmployeeShiftSchedule.intYear = cmbYear.SelectedItem
        objfrmExportEmployeeShiftSchedule.FilterExpression = FilterExpression
        If objfrmExportEmployeeShiftSchedule.ShowDialog = Windows.Forms.DialogResult.OK Then
            LoadGrid()
        End If
    End Sub


End Class
