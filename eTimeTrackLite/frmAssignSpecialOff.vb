' Lets the user pick many employees from a filtered grid and save one special entry (outdoor or
' special-off, chosen by the form's title) for all of them at once. On load the company, category,
' department, employment type, designation and status lists are filled, each with an "All" choice,
' and then the grid is loaded once. Any filter change rebuilds a filter string and reloads the
' grid from the employee library, which clears every tick and resets the selected count. Ticks are
' kept in the grid's "Check" column and counted as they change. The Assign button copies the
' inputs and the ticked employee Ids into objSpecialEntry and hands it to AddSpecialEntry.
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Manage.SpecialEntryManagement
Imports eTimeTrackLiteLibrary.Manage.CompanyManagement
Imports eTimeTrackLiteLibrary.Manage.EmployeeManagement
Imports eTimeTrackLiteLibrary.Manage.CategoryManagement
Imports eTimeTrackLiteLibrary.Manage.DepartmentManagement

Public Class frmAssignSpecialOff

#Region "Variables"

    ''' <summary>
    ''' Never created in this form, so the opener must assign it before Assign is clicked; a
    ''' SpecialEntryId of 0 marks it as new.
    ''' </summary>
    Public objSpecialEntry As eTimeTrackLiteLibrary.Data.Master.SpecialEntry
    Dim objError As New ErrorObj
    ''' <summary>
    ''' Set to True only after a successful add, so the opener can tell after closing whether
    ''' anything was saved.
    ''' </summary>
    Public IsDirty As Boolean = False
    ''' <summary>
    ''' Built up by GenerateFilterExpression, which appends to it, so it must be emptied before each
    ''' rebuild.
    ''' </summary>
    Dim FilterExpression As String = ""
    ''' <summary>
    ''' Stays False while the dropdowns are filled so their change events do not reload the grid
    ''' early.
    ''' </summary>
    Dim InitialgridCallFlag As Boolean = False
    ''' <summary>
    ''' Running count of ticked rows, raised and lowered by cell clicks, set by select-all and
    ''' zeroed on every reload.
    ''' </summary>
    Dim TotalSelectedEmployee As Integer = 0
    ''' <summary>
    ''' Sort suffix handed to the employee query; it keeps a leading space so it can follow a column
    ''' name directly.
    ''' </summary>
    Dim AscDssc As String = " ASC"
#End Region

    Private Sub frmAssignSpecialOff_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dg_EmployeeList.AutoGenerateColumns = False
        lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee
        LoadCompany()
        LoadCategory()
        LoadDepartment()
        LoadEmployementType()
        LoadDesignation()
        LoadStatus()
        ' Setting a DataSource above raises SelectedIndexChanged, which calls LoadEmployee; the
        ' flag is raised only now so the grid loads once, with every filter list in place.
        InitialgridCallFlag = True
        LoadEmployee()
        ' The opener sets the form title, and that title picks the button caption here and the
        ' entry type on save.
        If (Me.Text = "Assign OutDoor Entries") Then
            btn_AssignSpecial.Text = "Assign OutDoor Entries"
        Else
            btn_AssignSpecial.Text = "Assign SpecialOff Entries"
        End If
    End Sub

    Private Sub btn_AssignSpecial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AssignSpecial.Click
        objError = New ErrorObj
        objSpecialEntry.SpecialType = Text
        ' CInt of a Boolean gives -1 for True and 0 for False, so the stored text is "-1" or "0".
        objSpecialEntry.IsApproved = CStr(CInt(chk_IsApproved.Checked))

        If chk_IsApproved.Checked = True Then
            objSpecialEntry.ApprovedBy = Trim(txt_ApprovedBy.Text)
        Else
            objSpecialEntry.ApprovedBy = ""
        End If

        objSpecialEntry.FromDate = (dtpFromDate.Value.ToString("yyyy-MM-dd"))
        objSpecialEntry.ToDate = (dtpToDate.Value.ToString("yyyy-MM-dd"))
        objSpecialEntry.Remarks = Trim(txt_Remarks.Text)
        objSpecialEntry.IsApproved = CStr(CInt(chk_IsApproved.Checked))
        ' Dropping each " :" pair means an unfilled mask shown as " :" is stored as an empty
        ' string.
        objSpecialEntry.BeginTime = msktxt_BeginTime.Text.Replace(" :", "")
        objSpecialEntry.EndTime = msktxt_EndTime.Text.Replace(" :", "")
        objSpecialEntry.BeginTime2 = msktxt_BeginTime2.Text.Replace(" :", "")
        objSpecialEntry.EndTime2 = msktxt_EndTime2.Text.Replace(" :", "")
        objSpecialEntry.Duration = txt_duration.Text
        ' The type code depends only on the title: "OD" for the outdoor title, "SO" for any other.
        If (Me.Text = "Assign OutDoor Entries") Then
            objSpecialEntry.SpecialType = "OD"
        Else
            objSpecialEntry.SpecialType = "SO"
        End If
        Dim Counter As Integer = 0
        Dim SelectedEmployee As New ArrayList
        ' Collects the Id of every row whose Check cell is 1, the value set by cell clicks and
        ' select-all.
        While (dg_EmployeeList.Rows.Count <> Counter)
            If (dg_EmployeeList.Rows(Counter).Cells("Check").Value = 1) Then
                SelectedEmployee.Add(dg_EmployeeList.Rows(Counter).Cells("Id").Value)
            End If
            Counter += 1
        End While
        ' Stops before touching the library when nothing is ticked, leaving the form open.
        If SelectedEmployee.Count = 0 Then
            MessageBox.Show("Please Select Atleast One Employee", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        objSpecialEntry.EmployeeList = SelectedEmployee
        objSpecialEntry.LastModifiedBy = objLoginUser.Login

        ' Only a new entry with id 0 is saved; for any other id the handler ends without saving or
        ' showing a message.
        If (objSpecialEntry.SpecialEntryId = 0) Then
            AddSpecialEntry(objSpecialEntry, objError)
            If (objError.Message <> "") Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                MessageBox.Show("Entry Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                ' Copies whatever SpecialEntryId holds after AddSpecialEntry into the shared
                ' LastAddedId.
                LastAddedId = objSpecialEntry.SpecialEntryId
                Close()
            End If
        End If

    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Close()
    End Sub

    Private Sub chk_IsApproved_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_IsApproved.CheckedChanged
        If chk_IsApproved.Checked = True Then
            txt_ApprovedBy.Enabled = True
        Else
            txt_ApprovedBy.Enabled = False

        End If
    End Sub

    Private Sub Chk_selectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_selectAll.CheckedChanged
        Dim Counter As Integer = 0
        ' Ticks or unticks every row and sets the count straight to the row count or 0 rather than
        ' adjusting it row by row.
        If Chk_selectAll.Checked = True Then
            While (dg_EmployeeList.Rows.Count <> Counter)
                dg_EmployeeList.Rows(Counter).Cells("Check").Value = 1
                Counter += 1
            End While
            TotalSelectedEmployee = dg_EmployeeList.Rows.Count
            lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee

        Else
            Counter = 0
            While (dg_EmployeeList.Rows.Count <> Counter)
                dg_EmployeeList.Rows(Counter).Cells("Check").Value = 0
                Counter += 1
            End While
            TotalSelectedEmployee = 0
            lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee
        End If
    End Sub

    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click
        LoadEmployee()
    End Sub

    Private Sub btn_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_reset.Click
        ' Only the two text boxes are cleared; the dropdowns keep their choices, and the reload
        ' then uses them.
        loadDefaults()
        LoadEmployee()
    End Sub

    Private Sub dg_EmployeeList_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg_EmployeeList.CellClick
        Try

            ' Toggles the clicked tick and moves the count by one. A click on a header row has row
            ' index -1, so Rows throws and the empty Catch ignores it.
            If (e.ColumnIndex = dg_EmployeeList.Columns("Check").Index) Then
                If (dg_EmployeeList.Rows(e.RowIndex).Cells("Check").Value = 0) Then
                    dg_EmployeeList.Rows(e.RowIndex).Cells("Check").Value = 1
                    TotalSelectedEmployee = (TotalSelectedEmployee + 1)
                    lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee
                Else
                    dg_EmployeeList.Rows(e.RowIndex).Cells("Check").Value = 0
                    TotalSelectedEmployee = (TotalSelectedEmployee - 1)
                    lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

#Region "Generates Filter Expression"
    ''' <summary>
    ''' Generates the Filter Expression.
    ''' </summary>
    Private Function GenerateFilterExpression() As String
        ' Each present filter adds a clause ending in "and", and the closing " EmployeeId >0 "
        ' ends the chain. For example, code "E1" and company 3 give " EmployeeCode Like '%E1%' and
        ' CompanyId=3 and  EmployeeId >0 ". Single quotes in typed values are doubled, so O'Neil
        ' becomes 'O''Neil'.
        If (txt_EmployeeCode.Text <> "") Then
            FilterExpression &= " EmployeeCode Like '%" + txt_EmployeeCode.Text.Replace("'", "''") + "%' and "
        End If
        If (txt_EmployeeName.Text <> "") Then
            FilterExpression &= " EmployeeName Like '%" + txt_EmployeeName.Text.Replace("'", "''") + "%' and "
        End If
        ' The "All" rows added by the list loaders carry Id 0, so choosing them adds no clause.
        If (drp_Company.SelectedValue <> 0) Then
            FilterExpression &= " CompanyId=" & drp_Company.SelectedValue & " and "
        End If

        If drp_category.SelectedValue <> 0 Then
            ' Category is matched on the shown name, not on its Id as company and department are.
            FilterExpression &= "  CategorySName= '" & drp_category.Text.ToString.Replace("'", "''") & "' and "
        End If

        If (drp_Department.SelectedValue <> 0) Then
            FilterExpression &= "  DepartmentId= " & drp_Department.SelectedValue.ToString & " and "
        End If

        ' Status, designation and employment type are plain string lists, so "All" is found by
        ' comparing text.
        If drp_status.SelectedItem <> "All" Then
            FilterExpression &= " EmployeesStatus = '" + drp_status.SelectedItem + "'" + "And "
        End If
        If (drp_designation.Text <> "All") Then
            FilterExpression &= " Designation = '" + drp_designation.Text.Replace("'", "''") + "'" + "And "
        End If

        If drp_EmployementType.SelectedItem <> "All" Then
            FilterExpression &= " EmployementType = '" + Replace(CStr(drp_EmployementType.SelectedItem), "'", "''") + "'" + "And "
        End If

        FilterExpression &= " EmployeeId >0 "

        Return FilterExpression

    End Function
#End Region

    Private Sub drp_Company_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Company.SelectedIndexChanged
        LoadEmployee()
    End Sub

    Private Sub drp_designation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_designation.SelectedIndexChanged
        LoadEmployee()
    End Sub

    Private Sub drp_EmployementTyp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_EmployementType.SelectedIndexChanged
        LoadEmployee()
    End Sub

    Private Sub drp_category_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_category.SelectedIndexChanged
        LoadEmployee()
    End Sub

    Private Sub drp_status_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_status.SelectedIndexChanged
        LoadEmployee()
    End Sub

    Private Sub drp_Department_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Department.SelectedIndexChanged
        LoadEmployee()
    End Sub

    Private Sub loadDefaults()
        txt_EmployeeName.Text = ""
        txt_EmployeeCode.Text = ""
    End Sub

    ''' <summary>
    ''' The "All" record with Id 0 is put first and the library adds the companies after it, limited
    ''' by the login's access settings and company list.
    ''' </summary>
    Private Sub LoadCompany()
        objError = New ErrorObj
        Dim ComapnyList As ArrayList = New ArrayList
        Dim Compay As RecordList = New RecordList

        Compay.Id = 0
        Compay.Name = "All"
        ComapnyList.Add(Compay)

        GetCompanyNamesList(ComapnyList, objLoginUser.AccessInvisible, objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If ComapnyList.Count > 0 Then
                drp_Company.DataSource = ComapnyList
                drp_Company.ValueMember = "Id"
                drp_Company.DisplayMember = "Name"
            End If
        End If
    End Sub

    ''' <summary>
    ''' The library adds the distinct employment types to the list after the leading "All".
    ''' </summary>
    Private Sub LoadEmployementType()
        objError = New ErrorObj
        Dim EmployementTypeList As ArrayList = New ArrayList
        EmployementTypeList.Add("All")
        GetEmployeementTypeFromEmployee(EmployementTypeList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            drp_EmployementType.DataSource = EmployementTypeList
        End If
    End Sub

    Private Sub LoadDesignation()
        objError = New ErrorObj
        Dim DesignationList As ArrayList = New ArrayList
        DesignationList.Add("All")
        GetDesignationFromEmployee(DesignationList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            drp_designation.DataSource = DesignationList
        End If
    End Sub

    Private Sub LoadCategory()
        objError = New ErrorObj
        Dim CategoryList As ArrayList = New ArrayList
        Dim Category As RecordList = New RecordList
        Category.Id = 0
        Category.Name = "All"
        CategoryList.Add(Category)
        GetCategoryNamesList(CategoryList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If CategoryList.Count > 0 Then
                drp_category.DataSource = CategoryList
                drp_category.ValueMember = "Id"
                drp_category.DisplayMember = "Name"
            End If
        End If
    End Sub

    Private Sub LoadDepartment()
        objError = New ErrorObj
        Dim DepartmentList As ArrayList = New ArrayList
        Dim Department As RecordList = New RecordList
        Department.Id = 0
        Department.Name = "All"
        DepartmentList.Add(Department)
        GetDepartmentNamesList(DepartmentList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If DepartmentList.Count > 0 Then
                drp_Department.DataSource = DepartmentList
                drp_Department.ValueMember = "Id"
                drp_Department.DisplayMember = "Name"
            End If
        End If
    End Sub

    Private Sub LoadStatus()
        ' These strings are compared directly with EmployeesStatus in the filter, so they must
        ' match the stored values.
        Dim lst_Status() As String = {"All", "Working", "Resigned"}
        drp_status.DataSource = lst_Status
    End Sub

    ''' <summary>
    ''' Runs only once the form has finished loading. It unticks select-all, zeroes the count,
    ''' empties FilterExpression before rebuilding it and queries with the current sort. On error
    ''' the grid keeps its old rows.
    ''' </summary>
    Private Sub LoadEmployee()
        If InitialgridCallFlag = True Then
            Dim dataset As New DataView
            ' When select-all was ticked, unticking it here raises its handler, which clears the
            ' Check cells of the rows still showing.
            Chk_selectAll.Checked = False
            TotalSelectedEmployee = 0
            lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee
            FilterExpression = ""
            FilterExpression = GenerateFilterExpression()
            GetEmployeeDetailsWithFilterExperession(dataset, objLoginUser.CompanyIdList, objLoginUser.AccessInvisible, FilterExpression, objError, AscDssc)

            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                dg_EmployeeList.DataSource = dataset
                lbl_TotalRecords.Text = "Total Employee: " & dataset.Count
            End If
        End If
    End Sub

    Private Sub dg_EmployeeList_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dg_EmployeeList.ColumnHeaderMouseClick
        ' Only the EmployeeCode header changes the order; the list is fetched again rather than
        ' sorted in the grid.
        If dg_EmployeeList.Columns(e.ColumnIndex).Name = "EmployeeCode" Then
            ' The order is switched before loading, so the new direction applies on this click.
            If AscDssc = " ASC" Then
                AscDssc = " DESC"
            Else
                AscDssc = " ASC"
            End If
            LoadEmployee()
        End If
    End Sub

    ''' <summary>
    ''' Adds the minutes of two optional time ranges and writes the total to txt_duration. Each time
    ''' is joined to today's date and parsed. When a start is later than its end, the end moves to
    ''' the next day, so 22:00 to 02:00 gives 240 minutes. A range that fails to parse adds nothing,
    ''' so a bad second range leaves the first range's total.
    ''' </summary>
    Private Sub CalculateDuration()
        Dim Duration As Integer = 0
        ' Both boxes of a pair must be non-empty before that range is counted.
        If msktxt_BeginTime.Text <> "" And msktxt_EndTime.Text <> "" Then
            Try
                Dim tmpSttime As Date = (Now.ToString("yyyy-MM-dd") & "  " & msktxt_BeginTime.Text)
                Dim tmpEnTime As Date = (Now.ToString("yyyy-MM-dd") & "  " & msktxt_EndTime.Text)
                If tmpSttime > tmpEnTime Then
                    tmpEnTime = DateAdd(DateInterval.Day, 1, tmpEnTime)
                End If
                Duration = Math.Abs(DateDiff(DateInterval.Minute, tmpSttime, tmpEnTime))
            Catch ex As Exception

            End Try

        End If
        If msktxt_BeginTime2.Text <> "" And msktxt_EndTime2.Text <> "" Then
            Try
                Dim tmpSttime2 As Date = (Now.ToString("yyyy-MM-dd") & "  " & msktxt_BeginTime2.Text)
                Dim tmpEnTime2 As Date = (Now.ToString("yyyy-MM-dd") & "  " & msktxt_EndTime2.Text)
                If tmpSttime2 > tmpEnTime2 Then
                    tmpEnTime2 = DateAdd(DateInterval.Day, 1, tmpEnTime2)
                End If
                Duration = Duration + Math.Abs(DateDiff(DateInterval.Minute, tmpSttime2, tmpEnTime2))
            Catch ex As Exception

            End Try

        End If

        txt_duration.Text = Duration
    End Sub

    ''' <summary>
    ''' Each of the four time boxes recomputes the total on every text change, so the duration
    ''' follows each keystroke.
    ''' </summary>
    Private Sub msktxt_BeginTime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msktxt_BeginTime.TextChanged
        CalculateDuration()
    End Sub

    Private Sub msktxt_BeginTime2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msktxt_BeginTime2.TextChanged
        CalculateDuration()
    End Sub

    Private Sub msktxt_EndTime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msktxt_EndTime.TextChanged
        CalculateDuration()
    End Sub

    Private Sub msktxt_EndTime2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msktxt_EndTime2.TextChanged
        CalculateDuration()
    End Sub
End Class
