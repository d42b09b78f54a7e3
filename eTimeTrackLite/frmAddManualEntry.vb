' Creates manual attendance entries for a chosen set of employees. On load it fills the filter
' combo boxes, then enables and loads the employee grid, the device list and the direction list,
' and pre-ticks any rows whose Id is in EmployeeList. Each filter change rebuilds a filter
' expression and reloads the grid through LoadEmployee, which also clears the running selection
' count. btn_add gathers the entry fields and the device codes of the ticked rows into
' objManualEntry and passes them to ManualEntryManagement.AddManualEntry. TotalSelectedEmployee is
' shared by the load, cell-click, select-all and reload code, and each keeps it equal to the
' number of ticked rows.
Imports eTimeTrackLiteLibrary.Enums
Imports eTimeTrackLiteLibrary.Utility
Imports eTimeTrackLiteLibrary.Data.MicrosoftExcel
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.My.Resources
Public Class frmAddManualEntry
    ''' <summary>
    ''' Filled by btn_add. btn_Close reads its ManualEntryId after the add.
    ''' </summary>
    Private objManualEntry As New Data.Master.ManualEntry
    Private objError As New Data.Common.ErrorObj
    ''' <summary>
    ''' Set True only after a successful add. It is public so the code that opened the form can read
    ''' it after the form closes.
    ''' </summary>
    Public IsDirty As Boolean = False
    ''' <summary>
    ''' Cleared in LoadEmployee before GenerateFilterExpression appends to it. Without that clear,
    ''' clauses would pile up over successive reloads.
    ''' </summary>
    Dim FilterExpression As String = ""
    ''' <summary>
    ''' Stays False while the combo boxes are bound, so their SelectedIndexChanged handlers do not
    ''' query employees before every filter has a value.
    ''' </summary>
    Dim InitialgridCallFlag As Boolean = False
    ''' <summary>
    ''' The count shown in lbl_tolatSelectedEmployee. It is raised or lowered by one per cell
    ''' toggle, set to the row count by select-all, and reset to 0 on each reload.
    ''' </summary>
    Dim TotalSelectedEmployee As Integer = 0
    ''' <summary>
    ''' Sort suffix passed to the employee query. The EmployeeCode header click toggles it between "
    ''' ASC" and " DESC".
    ''' </summary>
    Dim AscDssc As String = " Asc"
    ''' <summary>
    ''' Before load it may hold employee Ids to pre-select. btn_add replaces it with
    ''' EmployeeCodeInDevice values.
    ''' </summary>
    Public EmployeeList As New ArrayList

    ''' <summary>
    ''' If set before the form loads, it selects that item in drp_direction. It must match "in" or
    ''' "out" exactly to select anything.
    ''' </summary>
    Public Direction As String = ""
    Private Sub frm_AdddeviceLog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Stops the grid from adding a column for every field of the bound view, so only the
        ' grid's own columns such as Check, Id and EmployeeCode show.
        dg_EmployeeList.AutoGenerateColumns = False
        lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee

        ' The combos are bound before InitialgridCallFlag is set. Binding fires
        ' SelectedIndexChanged, and an early LoadEmployee would build a filter from combos that
        ' are not yet filled.
        LoadCompany()
        LoadCategory()
        LoadDepartment()
        LoadEmployementType()
        LoadDesignation()
        LoadStatus()
        LoadWorkCode()
        InitialgridCallFlag = True
        ' First real grid load, now that every filter combo has a value.
        LoadEmployee()
        LoadDevice()
        LoadDirection()
        If EmployeeList.Count > 0 Then
            ' Rows are matched one by one. When every row matched, setting Chk_selectAll fires its
            ' CheckedChanged handler, which ticks every row and sets the total.
            Dim i As Integer = 0
            While dg_EmployeeList.Rows.Count > i
                If EmployeeList.Contains(dg_EmployeeList.Rows(i).Cells("Id").Value) Then
                    dg_EmployeeList.Rows(i).Cells("Check").Value = 1
                    TotalSelectedEmployee += 1
                End If
                i = i + 1
            End While
            ' The greater-than-zero test keeps an empty grid (0 rows, 0 matched) from ticking
            ' select-all.
            If TotalSelectedEmployee > 0 AndAlso TotalSelectedEmployee = dg_EmployeeList.Rows.Count Then
                Chk_selectAll.Checked = True
            End If
            lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee
        End If
        If Direction <> "" Then
            drp_direction.SelectedItem = Direction
        End If
    End Sub
    Private Sub btn_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_add.Click
        Dim Counter As Integer
        Dim objError As New Data.Common.ErrorObj

        ' Holds "in" or "out" from LoadDirection.
        objManualEntry.Direction = drp_direction.SelectedItem
        ' Sent as text in 24-hour form, so 3 PM becomes hour 15.
        objManualEntry.ManualEntryDate = dtp_LogDate.Value.ToString("yyyy-MM-dd HH:mm:ss")
        objManualEntry.DeviceId = drp_Devicename.SelectedValue
        objManualEntry.WorkCode = drp_WorkCode.SelectedValue
        ' These EntryBy and IsApproved values are overwritten by the branch below. When the box is
        ' unchecked, EntryBy becomes empty whatever the text box holds.
        objManualEntry.EntryBy = txtApprovedBy.Text
        objManualEntry.EntryStatus = txtStatus.Text
        objManualEntry.IsApproved = chk_IsApproved.Checked

        If chk_IsApproved.Checked Then
            objManualEntry.IsApproved = True
            objManualEntry.EntryBy = Trim(txtApprovedBy.Text)
        Else
            objManualEntry.EntryBy = ""
            ' The integer 0 converts to False here.
            objManualEntry.IsApproved = 0
        End If
        Counter = 0
        ' A fresh list on each click, so an earlier failed attempt leaves nothing behind.
        EmployeeList = New ArrayList
        While Not (dg_EmployeeList.Rows.Count = Counter)
            ' Only cells holding 1 count as ticked. That is the value the select-all and
            ' cell-click handlers write.
            If dg_EmployeeList.Rows(Counter).Cells("Check").Value = 1 Then
                EmployeeList.Add(dg_EmployeeList.Rows(Counter).Cells("EmployeeCodeInDevice").Value)
            End If
            Counter = Counter + 1
        End While

        ' Nothing is sent when no row is ticked.
        If EmployeeList.Count = 0 Then
            MessageBox.Show("Please Select Atleast One Employee", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        objManualEntry.EmployeeList = EmployeeList
        Manage.ManualEntryManagement.AddManualEntry(objManualEntry, objError)
        ' An empty message means success. On an error the form stays open with its selection, so
        ' the user can try again.
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message.ToString(), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("Manual Entry Added Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            IsDirty = True
            Me.Close()
        End If
    End Sub
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        ' Close does not end this method, so the Id is still copied to Main.LastAddedId
        ' afterwards, but only when it is nonzero.
        Me.Close()
        If objManualEntry.ManualEntryId <> 0 Then
            Main.LastAddedId = objManualEntry.ManualEntryId
        End If


    End Sub
    Private Sub Chk_selectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_selectAll.CheckedChanged
        Dim Counter As Integer
        ' Writes 1 or 0 into every row's Check cell and sets the count to match, either all rows
        ' or none.
        If Chk_selectAll.Checked Then
            Counter = 0
            While Not (dg_EmployeeList.Rows.Count = Counter)
                dg_EmployeeList.Rows(Counter).Cells("Check").Value = 1
                Counter = Counter + 1
            End While
            TotalSelectedEmployee = dg_EmployeeList.Rows.Count
            lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee

        Else
            Counter = 0
            While Not (dg_EmployeeList.Rows.Count = Counter)
                dg_EmployeeList.Rows(Counter).Cells("Check").Value = 0
                Counter = Counter + 1
            End While
            TotalSelectedEmployee = 0
            lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee
        End If
    End Sub

    Private Sub dg_EmployeeList_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg_EmployeeList.CellClick
        Try
            ' Only clicks in the Check column toggle a row. Each toggle moves the count by exactly
            ' one, so it matches the ticked rows.
            If e.ColumnIndex = dg_EmployeeList.Columns("Check").Index Then
                ' A header click gives RowIndex -1. The exception that follows is caught below and
                ' ignored.
                If dg_EmployeeList.Rows(e.RowIndex).Cells("Check").Value = 0 Then
                    dg_EmployeeList.Rows(e.RowIndex).Cells("Check").Value = 1
                    TotalSelectedEmployee += 1
                    lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee

                Else
                    dg_EmployeeList.Rows(e.RowIndex).Cells("Check").Value = 0
                    TotalSelectedEmployee -= 1
                    lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee

                End If
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click
        LoadEmployee()
    End Sub

    ''' <summary>
    ''' loadDefaults already fires several reloads through the combo handlers. This last call makes
    ''' sure the grid reflects the cleared text boxes too.
    ''' </summary>
    Private Sub btn_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_reset.Click
        loadDefaults()
        LoadEmployee()
    End Sub
    ''' <summary>
    ''' Each filter combo reloads the grid at once. Before InitialgridCallFlag is set, LoadEmployee
    ''' does nothing.
    ''' </summary>
    Private Sub drp_Company_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Company.SelectedIndexChanged
        LoadEmployee()

    End Sub
    Private Sub drp_designation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_designation.SelectedIndexChanged
        LoadEmployee()
    End Sub
    Private Sub drp_EmployementTyp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_EmployementType.SelectedIndexChanged
        LoadEmployee()
    End Sub
    Private Sub drp_status_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_status.SelectedIndexChanged
        LoadEmployee()
    End Sub
    Private Sub drp_category_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_category.SelectedIndexChanged
        LoadEmployee()
    End Sub
    Private Sub drp_Department_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Department.SelectedIndexChanged
        LoadEmployee()
    End Sub
    ''' <summary>
    ''' Every clause ends in "and", and the closing " EmployeeId &gt;0 " ends that chain, so the
    ''' result is never empty. With code A1 and company 3 it reads " EmployeeCode Like '%A1%' and
    ''' CompanyId=3 and  EmployeeId &gt;0 ". Quotes are doubled in the code, name, category,
    ''' designation and employment type text. Other combo values go in as they are.
    ''' </summary>
    Private Function GenerateFilterExpression() As String

        If Trim(txt_EmployeeCode.Text) <> "" Then
            FilterExpression = FilterExpression & " EmployeeCode Like '%" & txt_EmployeeCode.Text.Replace("'", "''") & "%' and "
        End If

        If Trim(txt_EmployeeName.Text) <> "" Then
            FilterExpression = FilterExpression & " EmployeeName Like '%" & txt_EmployeeName.Text.Replace("'", "''") & "%' and "
        End If

        ' A SelectedValue of 0 is the "All" record that the loaders add, so 0 means no company
        ' filter.
        If drp_Company.SelectedValue <> 0 Then
            FilterExpression = FilterExpression & " CompanyId=" & drp_Company.SelectedValue & " and "
        End If


        If drp_category.SelectedValue <> 0 Then
            ' Category is matched by its shown name against CategorySName, not by Id as company
            ' and department are.
            FilterExpression = FilterExpression & "  CategorySName= '" & drp_category.Text.ToString().Replace("'", "''") & "' and "
        End If

        If drp_Department.SelectedValue <> 0 Then
            FilterExpression = FilterExpression & "  DepartmentId= " & drp_Department.SelectedValue.ToString() & " and "
        End If

        ' Status values are the fixed strings from LoadStatus, so they go in without quote
        ' doubling.
        If drp_status.SelectedItem <> "All" Then
            FilterExpression = FilterExpression & " EmployeesStatus = '" + drp_status.SelectedItem + "'And "
        End If

        ' Designation is tested through Text, while status and employment type use SelectedItem.
        If Not drp_designation.Text = "All" Then
            FilterExpression = FilterExpression & " Designation = '" + drp_designation.Text.Replace("'", "''") + "'And "
        End If
        If drp_EmployementType.SelectedItem <> "All" Then
            FilterExpression = FilterExpression & " EmployementType = '" + Replace(CStr(drp_EmployementType.SelectedItem), "'", "''") + "'And "
        End If

        ' This closing clause ends the chain after the last " and ".
        FilterExpression = FilterExpression & " EmployeeId >0 "
        Return FilterExpression

    End Function
    ''' <summary>
    ''' Each assignment fires SelectedIndexChanged, so a reset reloads the grid several times.
    ''' Designation and employment type return to "All" as well.
    ''' </summary>
    Public Sub loadDefaults()
        txt_EmployeeCode.Text = ""
        txt_EmployeeName.Text = ""
        ' Value 0 selects the "All" record that LoadCategory, LoadCompany and LoadDepartment put
        ' first.
        drp_category.SelectedValue = 0

        drp_Company.SelectedValue = 0
        drp_Department.SelectedValue = 0
        drp_status.SelectedItem = "All"
        drp_designation.SelectedItem = "All"
        drp_EmployementType.SelectedItem = "All"


    End Sub
    Private Sub LoadDevice()
        Dim objError As New Data.Common.ErrorObj
        Dim DeviceList As New ArrayList
        ' If the list comes back empty, the combo stays unbound and btn_add reads no device Id.
        Manage.ManualEntryManagement.GetManualEntriersDeviceList(DeviceList, objError, "Add")
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If DeviceList.Count > 0 Then
                drp_Devicename.DataSource = DeviceList
                drp_Devicename.ValueMember = "Id"
                drp_Devicename.DisplayMember = "Name"
                ' Preselects the device whose Id is 1 when the list has one.
                drp_Devicename.SelectedValue = 1
            End If
        End If

    End Sub
    Private Sub LoadEmployementType()
        Dim objError As New Data.Common.ErrorObj
        Dim EmployementTypeList As ArrayList = New ArrayList
        ' "All" is placed first before the library call adds the types, so it becomes the default
        ' selection that GenerateFilterExpression skips.
        EmployementTypeList.Add("All")
        Manage.EmployeeManagement.GetEmployeementTypeFromEmployee(EmployementTypeList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_EmployementType.DataSource = EmployementTypeList
        End If
    End Sub
    Private Sub LoadDesignation()
        Dim objError As New Data.Common.ErrorObj
        Dim Designationlist As ArrayList = New ArrayList
        Designationlist.Add("All")
        Manage.EmployeeManagement.GetDesignationFromEmployee(Designationlist, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_designation.DataSource = Designationlist
        End If
    End Sub
    ''' <summary>
    ''' The list is limited by the login user's company Ids and access flag. Id 0 "All" heads it so
    ''' the filter can be turned off.
    ''' </summary>
    Private Sub LoadCompany()
        Dim objError As New Data.Common.ErrorObj
        Dim CompanyList As ArrayList = New ArrayList
        Dim CompanySet As New Data.Common.RecordList
        CompanySet.Id = 0
        CompanySet.Name = "All"
        CompanyList.Add(CompanySet)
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
    ''' Same pattern as LoadCompany: an Id 0 "All" record comes first, then the category names.
    ''' </summary>
    Private Sub LoadCategory()
        Dim objError As New Data.Common.ErrorObj
        Dim CategoryList As ArrayList = New ArrayList
        Dim CategorySet As New Data.Common.RecordList
        CategorySet.Id = 0
        CategorySet.Name = "All"
        CategoryList.Add(CategorySet)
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
    ''' Same pattern again. Id 0 "All" lets the department filter be turned off.
    ''' </summary>
    Private Sub LoadDepartment()
        Dim objError As New Data.Common.ErrorObj
        Dim DepartmentList As ArrayList = New ArrayList
        Dim DepartmentSet As New Data.Common.RecordList
        DepartmentSet.Id = 0
        DepartmentSet.Name = "All"
        DepartmentList.Add(DepartmentSet)

        Manage.DepartmentManagement.GetDepartmentNamesList(DepartmentList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If DepartmentList.Count > 0 Then
                drp_Department.DataSource = DepartmentList
                drp_Department.ValueMember = "Id"
                drp_Department.DisplayMember = "Name"
            End If
        End If

    End Sub
    Private Sub LoadStatus()
        Dim objError As New Data.Common.ErrorObj
        Dim statuslist() As String

        ' "All" must match the literal tested in GenerateFilterExpression and set by loadDefaults.
        statuslist = New String(2) {"All", "Working", "Resigned"}
        drp_status.DataSource = statuslist

    End Sub
    Private Sub LoadDirection()
        ' These lower-case strings are what btn_add sends as the direction and what Direction must
        ' match.
        Dim DirectionList() As String = New String(1) {"in", "out"}
        drp_direction.DataSource = DirectionList

    End Sub
    ''' <summary>
    ''' Public, so outside code can also refresh the grid. It does nothing until InitialgridCallFlag
    ''' is set.
    ''' </summary>
    Public Sub LoadEmployee()
        Dim objError As New Data.Common.ErrorObj
        If InitialgridCallFlag = True Then
            Dim dv As New DataView
            ' Unticking select-all fires its handler, which clears ticks in the old rows before
            ' the grid is rebound. After the rebind, the new rows start unticked and the count is
            ' 0.
            Chk_selectAll.Checked = False
            TotalSelectedEmployee = 0
            lbl_tolatSelectedEmployee.Text = "Total Selected Employee: " & TotalSelectedEmployee
            FilterExpression = ""
            FilterExpression = GenerateFilterExpression()
            ' The query takes the login user's company Ids and access flag along with the filter
            ' and sort. The rows it returns depend on all of them.
            Manage.EmployeeManagement.GetEmployeeDetailsWithFilterExperession(dv, Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, FilterExpression, objError, AscDssc)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' On an error the previous rows stay bound, but the count has already been reset
                ' to 0.
                dg_EmployeeList.DataSource = dv
                lbl_TotalRecords.Text = "Total Employee: " & dv.Count
            End If
        End If
    End Sub
    ''' <summary>
    ''' No "All" entry is added, so when the list is not empty the selected work code is always a
    ''' real one.
    ''' </summary>
    Private Sub LoadWorkCode()
        Dim objError As New Data.Common.ErrorObj
        Dim WorkCodeList As New ArrayList
        Manage.WorkCodeManagement.GetWorkCodeNamesList(WorkCodeList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If WorkCodeList.Count > 0 Then
                drp_WorkCode.DataSource = WorkCodeList
                drp_WorkCode.ValueMember = "Id"
                drp_WorkCode.DisplayMember = "Name"

            End If
        End If

    End Sub
    ''' <summary>
    ''' The order flips first and the grid then reloads with it, so each click shows the new
    ''' order.
    ''' </summary>
    Private Sub Dg_Employee_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dg_EmployeeList.ColumnHeaderMouseClick

        ' Only the EmployeeCode header changes the order. UCase is needed because the field starts
        ' as mixed-case " Asc".
        If dg_EmployeeList.Columns(e.ColumnIndex).Name = "EmployeeCode" Then
            If UCase(AscDssc) = " ASC" Then
                AscDssc = " DESC"

            Else
                AscDssc = " ASC"

            End If
            LoadEmployee()
        End If
    End Sub


    ''' <summary>
    ''' The approver box is editable only while approved is ticked. btn_add ignores its text
    ''' otherwise.
    ''' </summary>
    Private Sub chk_IsApproved_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_IsApproved.CheckedChanged
        If chk_IsApproved.Checked Then
            txtApprovedBy.Enabled = True
        Else
            txtApprovedBy.Enabled = False
        End If
    End Sub
End Class
