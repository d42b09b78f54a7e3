' Lets a user pick employees from a filterable grid and assign them one shift or shift calendar
' over a date range, stored through EmployeeShiftManagement. On load, every filter combo is filled
' with an "All" entry first, and the employee grid is queried only after all combos are filled.
' Any change to a filter, the reset button or the code column header rebuilds a filter string and
' reloads the grid. The checkbox column, the select-all box and a running counter track the
' selection until the assign button gathers the checked ids.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Manage
Public Class frmAssignEmployeeShift
    ''' <summary>
    ''' Read and written by the assign button but never created here, so the caller must set it
    ''' before that button is clicked.
    ''' </summary>
    Public objEmployeeShift As eTimeTrackLiteLibrary.Data.Master.EmployeeShift
    ''' <summary>
    ''' Shared by every loader; each call replaces it with a new instance before the library call,
    ''' so a Message left by an earlier call is never read as a new failure.
    ''' </summary>
    Private objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj()
    Private FilterExpression As String = ""
    ''' <summary>
    ''' Stays False while the combos are filled on load, so SelectedIndexChanged events from setting
    ''' their DataSource do not run the employee query early.
    ''' </summary>
    Private InitialgridCallFlag As Boolean = False
    ''' <summary>
    ''' Kept in step with the grid's checkbox column by the cell click, select-all and reload
    ''' handlers, and shown on the label after each change.
    ''' </summary>
    Private TotalSelectedEmployee As Integer = 0
    ''' <summary>
    ''' Set only after a successful add, so the code that opened the form can tell whether anything
    ''' was saved.
    ''' </summary>
    Public IsDirty As Boolean = False

#Region "Form Event"
    ''' <summary>
    ''' Sort direction passed to the employee query; the code column header toggles it.
    ''' </summary>
    Dim AscDssc As String = " Asc"
    Private Sub frmEmployeeShiftDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dg_EmployeeList.AutoGenerateColumns = False
        lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & CStr(TotalSelectedEmployee)
        LoadCompany()
        LoadCategory()
        LoadDepartment()
        LoadEmployementType()
        LoadDesignation()
        LoadStatus()
        LoadShift()
        ' Raised only after every combo holds its "All" entry, so the single load below filters on
        ' complete defaults.
        InitialgridCallFlag = True
        LoadEmployee()
    End Sub

    Private Sub btn_AssignShift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AssignShift.Click
        objEmployeeShift.ShiftId = CInt(drp_ShiftName.SelectedValue)
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj()
        ' Formatting to a date-only string and parsing it back drops the time of day, so 5:30 PM
        ' on a day is stored as midnight of that day.
        objEmployeeShift.FromDate = CDate(dtp_FromDate.Value.ToString("yyyy-MM-dd"))
        objEmployeeShift.ToDate = CDate(dtp_ToDate.Value.ToString("yyyy-MM-dd"))
        ' The radio button also decides which list LoadShift showed, so ShiftType matches the kind
        ' of id read from drp_ShiftName.
        If rbtn_Shift.Checked Then
            objEmployeeShift.ShiftType = "Shift"
        Else
            objEmployeeShift.ShiftType = "ShiftCalendar"
        End If
        Dim i As Integer = 0
        Dim EmployeeList As ArrayList
        EmployeeList = New ArrayList
        ' Collects the "Id" cell of each row whose "Check" cell equals 1; rows filtered out of the
        ' grid are not included.
        While i <> dg_EmployeeList.Rows.Count
            If dg_EmployeeList.Rows(i).Cells("Check").Value = 1 Then
                EmployeeList.Add(dg_EmployeeList.Rows(i).Cells("Id").Value)
            End If
            i = i + 1
        End While
        If EmployeeList.Count = 0 Then
            MessageBox.Show("Please Select Atleast One Employee", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        objEmployeeShift.EmployeeList = EmployeeList
        objEmployeeShift.LastModifiedBy = objLoginUser.Login

        ' A zero EmployeeShiftId means a new assignment, and only that case is handled here.
        If (objEmployeeShift.EmployeeShiftId = 0) Then
            EmployeeShiftManagement.AddEmployeeShift(objEmployeeShift, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                MessageBox.Show("Employee Shift Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                ' EmployeeShiftId is read back from objEmployeeShift after the add call and copied
                ' to LastAddedId.
                LastAddedId = objEmployeeShift.EmployeeShiftId
                Me.Close()
            End If
        End If
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click
        LoadEmployee()
    End Sub

    Private Sub btn_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_reset.Click
        ' Clears only the two text boxes; the combo filters keep their current selection for the
        ' reload.
        loadDefaults()
        LoadEmployee()
    End Sub

    Private Sub dg_EmployeeList_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg_EmployeeList.CellClick
        Try

            ' A "Check" cell equal to 0 becomes 1 and the counter rises; any other value becomes 0
            ' and the counter falls.
            If e.ColumnIndex = dg_EmployeeList.Columns("Check").Index Then
                If dg_EmployeeList.Rows(e.RowIndex).Cells("Check").Value = 0 Then
                    dg_EmployeeList.Rows(e.RowIndex).Cells("Check").Value = 1
                    TotalSelectedEmployee = TotalSelectedEmployee + 1
                    lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & CStr(TotalSelectedEmployee)
                Else
                    dg_EmployeeList.Rows(e.RowIndex).Cells("Check").Value = 0
                    TotalSelectedEmployee = TotalSelectedEmployee - 1
                    lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & CStr(TotalSelectedEmployee)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

#Region "Filter Combo Box"

    Private Sub drp_Company_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Company.SelectedIndexChanged
        LoadEmployee()
    End Sub

    Private Sub drp_category_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_category.SelectedIndexChanged
        LoadEmployee()
    End Sub

    Private Sub drp_status_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_status.SelectedIndexChanged
        LoadEmployee()
    End Sub

    Private Sub drp_EmployementType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles drp_EmployementType.SelectedIndexChanged
        LoadEmployee()
    End Sub

    Private Sub drp_Department_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Department.SelectedIndexChanged
        LoadEmployee()
    End Sub

    Private Sub drp_designation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_designation.SelectedIndexChanged
        LoadEmployee()
    End Sub

    ''' <summary>
    ''' Sets every loaded row to the same value and sets the counter straight to the row count or to
    ''' zero instead of counting cell by cell.
    ''' </summary>
    Private Sub chk_CheckAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_CheckAll.CheckedChanged
        If chk_CheckAll.Checked = True Then
            Dim i As Integer = 0
            While i <> dg_EmployeeList.Rows.Count
                dg_EmployeeList.Rows(i).Cells("Check").Value = 1
                i = i + 1
            End While
            TotalSelectedEmployee = dg_EmployeeList.Rows.Count
            lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & CStr(TotalSelectedEmployee)
        Else
            Dim i As Integer = 0
            While i <> dg_EmployeeList.Rows.Count
                dg_EmployeeList.Rows(i).Cells("Check").Value = 0
                i = i + 1
            End While
            TotalSelectedEmployee = 0
            lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & CStr(TotalSelectedEmployee)
        End If
    End Sub

    ''' <summary>
    ''' Each radio handler sets the other button to the opposite state, so exactly one kind is
    ''' selected, and the shift list is reloaded for the new kind.
    ''' </summary>
    Private Sub rbtShift_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_Shift.CheckedChanged
        If rbtn_Shift.Checked = True Then
            rbtn_ShiftCalendar.Checked = False
        Else
            rbtn_ShiftCalendar.Checked = True
        End If
        LoadShift()
    End Sub

    Private Sub rbtnShiftCalendar_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtn_ShiftCalendar.CheckedChanged
        If rbtn_ShiftCalendar.Checked = True Then
            rbtn_Shift.Checked = False
        Else
            rbtn_Shift.Checked = True
        End If
        LoadShift()
    End Sub
#End Region

#End Region

#Region "Function/Sub"

#Region "FilterFunctions"
    ''' <summary>
    ''' Builds a DataView-style filter where each active clause ends in "and", and the fixed closing
    ''' " EmployeeId &gt;0 " ends the chain. With no filters the result is just " EmployeeId &gt;0
    ''' "; with code A'1 it becomes " EmployeeCode Like '%A''1%' and  EmployeeId &gt;0 ", since
    ''' single quotes are doubled.
    ''' </summary>
    Private Function GenerateFilterExpression() As String
        FilterExpression = ""
        If Trim(txt_EmployeeCode.Text) <> "" Then
            FilterExpression &= " EmployeeCode Like '%" & Replace(txt_EmployeeCode.Text, "'", "''") & "%' and "
        End If
        If Trim(txt_EmployeeName.Text) <> "" Then
            FilterExpression &= " EmployeeName Like '%" & Replace(txt_EmployeeName.Text, "'", "''") & "%' and "
        End If
        ' A SelectedValue of 0 is the "All" entry added by the loaders, so it adds no clause.
        If drp_Company.SelectedValue <> 0 Then
            FilterExpression &= " CompanyId=" & CType(drp_Company.SelectedValue, String) & " and "
        End If
        If drp_category.SelectedValue <> 0 Then
            ' Category is matched by the shown name text, not by its id.
            FilterExpression &= "  CategorySName= '" & Replace(drp_category.Text.ToString, "'", "''") & "' and "
        End If
        If drp_Department.SelectedValue <> 0 Then
            FilterExpression &= "  DepartmentId= " & drp_Department.SelectedValue.ToString & " and "
        End If
        ' Status, designation and employment type lists hold plain strings, so "All" is detected
        ' by its text rather than by an id of 0.
        If drp_status.SelectedItem <> "All" Then
            FilterExpression &= " EmployeesStatus = '" + drp_status.SelectedItem + "'And "
        End If
        If drp_designation.Text <> "All" Then
            FilterExpression &= " Designation = '" & Replace(drp_designation.Text, "'", "''") & "'And "
        End If
        If drp_EmployementType.SelectedItem <> "All" Then
            FilterExpression &= " EmployementType = '" + Replace(CStr(drp_EmployementType.SelectedItem), "'", "''") + "'And "
        End If
        FilterExpression &= " EmployeeId >0 "
        Return FilterExpression
    End Function

    Private Sub LoadShift()
        Dim shift As ArrayList = New ArrayList()
        Dim shifttype As String
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj()
        ' Both branches call the same lookup and differ only in the type string, which must be
        ' "Shift" or "ShiftCalendar" to match the radio buttons.
        If (rbtn_Shift.Checked = True) Then
            shifttype = "Shift"
            ShiftManagement.GetShiftNamesListByShiftType(shifttype, shift, objError)
        Else
            shifttype = "ShiftCalendar"
            ShiftManagement.GetShiftNamesListByShiftType(shifttype, shift, objError)
        End If

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' With no shifts the combo is unbound, so it shows nothing rather than the list for the
        ' other kind.
        If shift.Count > 0 Then
            drp_ShiftName.DataSource = shift
            drp_ShiftName.ValueMember = "Id"
            drp_ShiftName.DisplayMember = "Name"
        Else
            drp_ShiftName.DataSource = Nothing
        End If
    End Sub

    Private Sub LoadCompany()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj()
        ' "All" with Id 0 is added before the library appends the companies, so it sits first and
        ' is selected by default.
        Dim objCompany As New ArrayList
        Dim lrlCompany As New eTimeTrackLiteLibrary.Data.Common.RecordList()
        lrlCompany.Id = 0
        lrlCompany.Name = "All"
        objCompany.Add(lrlCompany)

        ' The company list is narrowed by the logged-in user's company list and AccessInvisible
        ' setting, the same values passed to the employee query.
        CompanyManagement.GetCompanyNamesList(objCompany, objLoginUser.AccessInvisible, objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If objCompany.Count > 0 Then
                drp_Company.DataSource = objCompany
                drp_Company.ValueMember = "Id"
                drp_Company.DisplayMember = "Name"
            End If
        End If
    End Sub

    Private Sub LoadCategory()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj()
        Dim objCategory As New ArrayList
        Dim lrlCategory As New eTimeTrackLiteLibrary.Data.Common.RecordList()
        lrlCategory.Id = 0
        lrlCategory.Name = "All"
        objCategory.Add(lrlCategory)

        ' Same "All"-first pattern as LoadCompany; the category filter later reads the shown name.
        eTimeTrackLiteLibrary.Manage.CategoryManagement.GetCategoryNamesList(objCategory, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If objCategory.Count > 0 Then
                drp_category.DataSource = objCategory
                drp_category.ValueMember = "Id"
                drp_category.DisplayMember = "Name"
            End If
        End If
    End Sub

    Private Sub LoadDepartment()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj()
        Dim objDepartment As New ArrayList
        Dim lrlDepartment As New eTimeTrackLiteLibrary.Data.Common.RecordList()
        lrlDepartment.Id = 0
        lrlDepartment.Name = "All"
        objDepartment.Add(lrlDepartment)

        ' Same "All"-first pattern; the department filter later reads the selected Id.
        eTimeTrackLiteLibrary.Manage.DepartmentManagement.GetDepartmentNamesList(objDepartment, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If objDepartment.Count > 0 Then
                drp_Department.DataSource = objDepartment
                drp_Department.ValueMember = "Id"
                drp_Department.DisplayMember = "Name"
            End If
        End If
    End Sub

    Private Sub LoadStatus()
        ' "All" comes first so that it is the default selection and adds no status clause.
        Dim Status() As String = {"All", "Working", "Resigned"}
        drp_status.DataSource = Status
    End Sub

    Private Sub LoadEmployee()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj()
        ' Does nothing until the form load has finished filling the combos.
        If InitialgridCallFlag = True Then
            Dim dt As New DataView
            ' Unchecking the select-all box can fire its handler, which clears the old rows before
            ' new data is bound; the counter is then reset for the fresh rows.
            chk_CheckAll.Checked = False
            TotalSelectedEmployee = 0
            lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & CStr(TotalSelectedEmployee)
            FilterExpression = GenerateFilterExpression()

            ' The filter string, the user's company scope and the sort direction in AscDssc all go
            ' into one query that fills dt.
            EmployeeManagement.GetEmployeeDetailsWithFilterExperession(dt, objLoginUser.CompanyIdList, objLoginUser.AccessInvisible, FilterExpression, objError, AscDssc)

            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                dg_EmployeeList.DataSource = dt
                lbl_TotalRecords.Text = "Total Employee: " & dt.Count
            End If
        End If
    End Sub

    Private Sub LoadEmployementType()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj()
        Dim EmployementTypeArrylist As New ArrayList
        ' "All" is added before the library appends the distinct employment types so it is the
        ' first and default entry.
        EmployementTypeArrylist.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeementTypeFromEmployee(EmployementTypeArrylist, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            drp_EmployementType.DataSource = EmployementTypeArrylist
        End If
    End Sub

    Private Sub LoadDesignation()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj()
        Dim DesignationArrylist As New ArrayList
        ' Same "All"-first pattern; the designation filter compares the shown text against "All".
        DesignationArrylist.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetDesignationFromEmployee(DesignationArrylist, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            drp_designation.DataSource = DesignationArrylist
        End If
    End Sub

#End Region

    Private Sub dg_EmployeeList_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dg_EmployeeList.ColumnHeaderMouseClick
        ' Only the EmployeeCode header changes the sort; clicks on other headers are ignored.
        If dg_EmployeeList.Columns(e.ColumnIndex).Name = "EmployeeCode" Then
            ' The direction is switched before the reload, so each click loads with the new value.
            ' From " Asc", the first click stores and loads " DESC"; the second stores and loads " ASC".
            If String.Equals(AscDssc, " ASC", StringComparison.OrdinalIgnoreCase) Then
                AscDssc = " DESC"
            Else
                AscDssc = " ASC"
            End If
            LoadEmployee()
        End If
    End Sub

    ''' <summary>
    ''' Resets the free-text filters; btn_reset calls LoadEmployee right after.
    ''' </summary>
    Private Sub loadDefaults()
        txt_EmployeeName.Text = ""
        txt_EmployeeCode.Text = ""
    End Sub

#End Region

End Class
