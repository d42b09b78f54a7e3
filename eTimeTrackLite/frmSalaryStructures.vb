''' <summary>
''' Shows leave entries in a grid, filtered by date range, employee code or name, departments, leave
''' type, company, category, employment type, designation and status, and lets users with the right
''' permission add, edit or delete them. Load fills each filter control from the library, then sets
''' InitialgridCallFlag and calls PopulateDatagrid. Every filter change, date pick, sort click and
''' saved dialog ends in PopulateDatagrid. PopulateDatagrid rebuilds FilterExpression through
''' GenerateFilterExpression and DatewiseFiltering and passes it, with the sort direction, to the
''' library. The shared objError is replaced before each library call and its Message is checked
''' afterwards.
''' </summary>
Public Class frmSalaryStructures
    ''' <summary>
    ''' Shared error holder. Each method that calls the library first replaces it with a new one, so
    ''' a Message left from an earlier call is not read as a new failure.
    ''' </summary>
    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    ''' <summary>
    ''' Rebuilt from empty on every grid load. DatewiseFiltering appends the date clause first and
    ''' GenerateFilterExpression appends the rest, so they must run in that order within one call.
    ''' </summary>
    Dim FilterExpression As String = ""
    ''' <summary>
    ''' Stays False while Load binds the filter controls. Setting a DataSource raises
    ''' SelectedIndexChanged, and those reloads must not query the library while some filters are
    ''' still unbound.
    ''' </summary>
    Dim InitialgridCallFlag As Boolean = False

    Dim DateStatus As Boolean = False
    Dim FilterFlag As Boolean = False

    ''' <summary>
    ''' Sort direction passed to the library with each grid load. The EmployeeCode header click
    ''' flips it before the reload, so each click uses the new direction.
    ''' </summary>
    Dim AscDssc As String = " ASC"
    ''' <summary>
    ''' Order matters here. The lookup lists must be bound, and loadDefaults must select every
    ''' department, before the flag is raised, because GenerateFilterExpression reads all those
    ''' controls. The From date starts one month before today.
    ''' </summary>
    Private Sub frmLeaveEntry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dg_LeaveEntry.AutoGenerateColumns = False
        dtp_FromDate.Value = DateAdd(DateInterval.Month, -1, Today)

        LoadCompany()
        LoadCategory()
        LoadDepartment()
        LoadDesignation()
        LoadStatus()
        LoadLeaveType()
        LoadEmployementType()
        loadDefaults()

        InitialgridCallFlag = True 'Set The Flag true sO that Datagrid Get Populate
        PopulateDatagrid()

        ' Without the permission, all three action buttons are switched off here. PopulateDatagrid
        ' re-enables Edit and Delete only when the permission is present, and it never touches
        ' Assign.
        If (Main.objLoginUser.PermissionNameList.Contains("Edit Leave Entries") = False) Then
            btn_AssignLeave.Enabled = False
            btn_Edit.Enabled = False
            btn_Delete.Enabled = False

        End If
    End Sub

#Region " Leave Entry Handling "
    ''' <summary>
    ''' Opens the assign dialog with a new entry whose id is 0. If the dialog reports a change, the
    ''' grid is reloaded, and the row matching Main.LastAddedId is selected and scrolled to the top
    ''' so it is visible even in a long grid.
    ''' </summary>
    Private Sub btn_AssignLeave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AssignLeave.Click
        Dim objfrm As New frmAssignLeave
        Dim objLeaveEntry As New eTimeTrackLiteLibrary.Data.Master.LeaveEntry
        objLeaveEntry.LeaveEntryId = 0
        objfrm.objLeaveEntry = objLeaveEntry
        objfrm.ShowDialog()
        If (objfrm.IsDirty = True) Then
            PopulateDatagrid()
            eTimeTrackLiteLibrary.Utilities.CommonFunctions.SelectItemRowInDatagrid(Me.Dg_LeaveEntry, Main.LastAddedId)
            If (Me.Dg_LeaveEntry.SelectedRows.Count > 0) Then
                Me.Dg_LeaveEntry.FirstDisplayedScrollingRowIndex = Me.Dg_LeaveEntry.SelectedRows(0).Index
            End If

        End If

    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Edit.Click

        'Call the form of Leave Entry
        Dim objfrm As New frmUpadeLeaveEntry
        Dim objLeaveEntrySelected As New eTimeTrackLiteLibrary.Data.Master.LeaveEntry
        ' Uses the row of the first selected cell, so only one entry is edited even when several
        ' rows are selected. Only the id and employee name are passed to the update dialog.
        objLeaveEntrySelected.LeaveEntryId = CInt(Me.Dg_LeaveEntry.Rows(Me.Dg_LeaveEntry.SelectedCells(0).RowIndex).Cells("Id").Value)
        objLeaveEntrySelected.EmployeeName = CStr(Me.Dg_LeaveEntry.Rows(Me.Dg_LeaveEntry.SelectedCells(0).RowIndex).Cells("EmployeeName").Value)
        objfrm.objLeaveEntry = objLeaveEntrySelected
        objfrm.ShowDialog()
        If (objfrm.IsDirty = True) Then
            PopulateDatagrid()
            ' The row is reselected by Main.LastAddedId after the reload, so which row gets
            ' highlighted depends on what the dialog stored there.
            eTimeTrackLiteLibrary.Utilities.CommonFunctions.SelectItemRowInDatagrid(Me.Dg_LeaveEntry, Main.LastAddedId)
            If (Me.Dg_LeaveEntry.SelectedRows.Count > 0) Then
                Me.Dg_LeaveEntry.FirstDisplayedScrollingRowIndex = Me.Dg_LeaveEntry.SelectedRows(0).Index
            End If

        End If
    End Sub


    ''' <summary>
    ''' After the user confirms, every selected row is deleted in one library call, with the ids
    ''' collected into an ArrayList in selection order.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        If (MessageBox.Show("Are You Sure You want to perform delete?", "Delete Leave Entry", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
            Dim NumberList As New ArrayList

            ' SelectedRows holds only whole selected rows, so a row with just some of its cells
            ' selected is not included.
            For i As Integer = 0 To Dg_LeaveEntry.SelectedRows.Count - 1

                NumberList.Add(CInt(Me.Dg_LeaveEntry.Rows(Me.Dg_LeaveEntry.SelectedRows(i).Index).Cells("Id").Value))
            Next

            eTimeTrackLiteLibrary.Manage.LeaveEntryManagement.DeleteLeaveEntryById(NumberList, objError)
            ' A non-empty Message means the library call failed. The grid is reloaded only on
            ' success.
            If (objError.Message <> "") Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Leave Entry Deleted Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)

                PopulateDatagrid()

            End If
        Else
            Exit Sub
        End If

    End Sub
#End Region

#Region " Filtering "

    ''' <summary>
    ''' The text-box and exact-match check-box filters take effect only when a reload runs, for
    ''' example from this click.
    ''' </summary>
    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click
        PopulateDatagrid()

    End Sub

    ''' <summary>
    ''' Selects every department again and clears the name and code boxes. The dropdowns, the dates
    ''' and the exact-match box keep their current values.
    ''' </summary>
    Private Sub btn_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_reset.Click
        loadDefaults()
        PopulateDatagrid()

    End Sub


    ''' <summary>
    ''' Each dropdown change reloads the grid at once. During Load these calls return without
    ''' querying until InitialgridCallFlag is set.
    ''' </summary>
    Private Sub drp_LeaveType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_LeaveType.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    ''' <summary>
    ''' Compares the dates as yyyy-MM-dd text, which sorts in the same order as the dates themselves
    ''' because every part is fixed width with the year first. If the range is reversed, both
    ''' pickers go back to the one-month default before the reload.
    ''' </summary>
    Private Sub dtpFromDate_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtp_FromDate.CloseUp

        ' CDate parses the picker's displayed text, so the result depends on the picker format and
        ' the current culture.
        Dim SystemFromDate As Date = CDate(dtp_FromDate.Text)


        If (SystemFromDate.ToString("yyyy-MM-dd") > CDate(dtp_ToDate.Text).ToString("yyyy-MM-dd")) Then
            MessageBox.Show("FromDate should Be less than ToDate", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dtp_FromDate.Value = DateAdd(DateInterval.Month, -1, Today)
            dtp_ToDate.Value = Today
            PopulateDatagrid()
        Else
            PopulateDatagrid()
        End If
    End Sub

    ''' <summary>
    ''' Runs the same range check when the To calendar closes, with its own message.
    ''' </summary>
    Private Sub dtpToDate_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtp_ToDate.CloseUp
        Dim SystemFromDate As Date = CDate(dtp_FromDate.Text)


        If (SystemFromDate.ToString("yyyy-MM-dd") > CDate(dtp_ToDate.Text).ToString("yyyy-MM-dd")) Then
            MessageBox.Show("ToDate should Be greater than FromDate", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dtp_FromDate.Value = DateAdd(DateInterval.Month, -1, Today)
            dtp_ToDate.Value = Today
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

    Private Sub drp_EmploymentType_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles drp_EmploymentType.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    ''' <summary>
    ''' Puts "All" first, so the unfiltered choice is at index 0 and is the one selected when the
    ''' list is bound. The library then appends to the same list.
    ''' </summary>
    Private Sub LoadEmployementType()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim arrEmployementType As New ArrayList
        arrEmployementType.Add("All")
        ' Employment types are plain strings, so GenerateFilterExpression detects the unfiltered
        ' choice by comparing SelectedItem with the text "All".
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeementTypeFromEmployee(arrEmployementType, objError)
        If (objError.Message <> "") Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Me.drp_EmploymentType.DataSource = arrEmployementType
        End If


    End Sub

    Private Sub LoadDesignation()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim arrDesignation As New ArrayList
        arrDesignation.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetDesignationFromEmployee(arrDesignation, objError)
        If (objError.Message <> "") Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_designation.DataSource = arrDesignation
        End If
    End Sub

    ''' <summary>
    ''' Leave types are RecordList items, with Id 0 meaning "All". GenerateFilterExpression treats
    ''' Id 0 as no filter and otherwise filters by the displayed name.
    ''' </summary>
    Private Sub LoadLeaveType()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim arrLeaveTypeList As New ArrayList
        Dim objLeave As New eTimeTrackLiteLibrary.Data.Common.RecordList
        objLeave.Id = 0
        objLeave.Name = "All"
        arrLeaveTypeList.Add(objLeave)
        eTimeTrackLiteLibrary.Manage.LeaveTypeManagement.GetLeaveTypeNamesList(arrLeaveTypeList, objError)
        If (objError.Message <> "") Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If (arrLeaveTypeList.Count > 0) Then
                drp_LeaveType.DataSource = arrLeaveTypeList
                drp_LeaveType.ValueMember = "Id"
                drp_LeaveType.DisplayMember = "Name"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Selecting every department makes GenerateFilterExpression emit an In list containing all of
    ''' their ids. It does not drop the department clause.
    ''' </summary>
    Public Sub loadDefaults()

        'set every Department
        For i As Integer = 0 To lst_Department.Items.Count - 1
            ' Relies on LoadDepartment having bound the list first. With no items the loop does
            ' nothing, and no department clause is added.
            lst_Department.SetSelected(i, True)
        Next

        txt_EmployeeName.Text = ""
        txt_EmployeeCode.Text = ""
    End Sub
    Private Sub LoadCompany()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim arrComps As New ArrayList
        Dim objCompany As New eTimeTrackLiteLibrary.Data.Common.RecordList
        objCompany.Id = 0
        objCompany.Name = "All"
        arrComps.Add(objCompany)
        ' Passes the login's AccessInvisible flag and CompanyIdList, the same two values
        ' PopulateDatagrid passes for the grid query.
        eTimeTrackLiteLibrary.Manage.CompanyManagement.GetCompanyNamesList(arrComps, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)
        If (objError.Message <> "") Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If (arrComps.Count > 0) Then
                drp_Company.DataSource = arrComps
                drp_Company.ValueMember = "Id"
                drp_Company.DisplayMember = "Name"
            End If
        End If

    End Sub

    Private Sub LoadCategory()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim arrcategoryList As New ArrayList
        Dim objcategory As New eTimeTrackLiteLibrary.Data.Common.RecordList
        objcategory.Id = 0
        objcategory.Name = "All"
        arrcategoryList.Add(objcategory)
        eTimeTrackLiteLibrary.Manage.CategoryManagement.GetCategoryNamesList(arrcategoryList, objError)
        If (objError.Message <> "") Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If (arrcategoryList.Count > 0) Then
                drp_category.DataSource = arrcategoryList
                drp_category.ValueMember = "Id"
                drp_category.DisplayMember = "Name"
            End If
        End If

    End Sub

    ''' <summary>
    ''' A fixed two-item array with no "All" entry. The first item is selected when it is bound, so
    ''' the status clause is always added to the filter.
    ''' </summary>
    Private Sub LoadStatus()
        Dim objStatus() As String = {"Working", "Resigned"}
        drp_status.DataSource = objStatus

    End Sub

    ''' <summary>
    ''' Departments get no "All" entry. An empty selection in the list box adds no department
    ''' clause.
    ''' </summary>
    Private Sub LoadDepartment()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim arrDepartmentList As New ArrayList
        eTimeTrackLiteLibrary.Manage.DepartmentManagement.GetDepartmentNamesList(arrDepartmentList, objError)
        If (objError.Message <> "") Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If (arrDepartmentList.Count > 0) Then
                lst_Department.DataSource = arrDepartmentList
                lst_Department.ValueMember = "Id"
                lst_Department.DisplayMember = "Name"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Does nothing until Load sets InitialgridCallFlag. Otherwise it builds the filter and fetches
    ''' matching rows into a DataView, using the login's company list, the access flag and the
    ''' current sort direction. It then binds the rows, shows the count, and turns Edit and Delete
    ''' off for an empty result or on for a user with the permission.
    ''' </summary>
    Private Sub PopulateDatagrid()
        If (InitialgridCallFlag = True) Then

            FilterExpression = GenerateFilterExpression()


            Dim DTView As New DataView
            objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
            ' DTView is passed in empty and filled by the library. On error, the grid keeps its
            ' previous rows.
            eTimeTrackLiteLibrary.Manage.LeaveEntryManagement.GetLeaveEntryDetailsWithFilterExperession(DTView, Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, FilterExpression, objError, AscDssc)

            If (objError.Message <> "") Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                DateStatus = False
                Me.Dg_LeaveEntry.DataSource = DTView 'Fill the Data Grid 
                lbl_TotalRecords.Text = "Total Records :  " & DTView.Count

                If (DTView.Count = 0) Then
                    btn_Edit.Enabled = False

                    btn_Delete.Enabled = False
                Else
                    If (Main.objLoginUser.PermissionNameList.Contains("Edit Leave Entries") = True) Then
                        btn_Edit.Enabled = True
                        btn_Delete.Enabled = True

                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds the filter string as a series of clauses, each ending in "and". Before being quoted,
    ''' string values have each single quote doubled, so a code like AB'1 becomes 'AB''1'. The date
    ''' clause always comes first.
    ''' </summary>
    Function GenerateFilterExpression() As String
        FilterExpression = ""


        DatewiseFiltering()


        ' When unchecked, the code may appear anywhere inside EmployeeCode, through Like with % on
        ' both sides. When checked, EmployeeCode must equal the trimmed text.
        If (chk_IsEmpExact.Checked = False) Then

            If (Trim(txt_EmployeeCode.Text) <> "") Then
                FilterExpression = FilterExpression & " EmployeeCode Like '%" & txt_EmployeeCode.Text.Replace("'", "''") & "%' and "
            End If
        Else
            If (Trim(txt_EmployeeCode.Text) <> "") Then
                FilterExpression = FilterExpression & " EmployeeCode = '" & Trim(txt_EmployeeCode.Text).Replace("'", "''") & "' and "
            End If
        End If


        If (Trim(txt_EmployeeName.Text) <> "") Then
            FilterExpression = FilterExpression & " EmployeeName Like '%" & txt_EmployeeName.Text.Replace("'", "''") & "%' and "
        End If

        Dim status As Integer
        ' Joins the selected department ids with commas. For example, ids 3, 7 and 9 build
        ' "3,7,9,", and the Substring drops the last comma to give DepartmentId In(3,7,9). status
        ' is the loop index and starts at the Integer default of 0.
        If (Me.lst_Department.SelectedItems.Count <> 0) Then
            Dim StrDep As String = ""

            While (status < Me.lst_Department.SelectedItems.Count)
                StrDep = StrDep & "" & (CType(Me.lst_Department.SelectedItems.Item(status), eTimeTrackLiteLibrary.Data.Common.RecordList).Id) & ","
                status = status + 1
            End While
            StrDep = StrDep.Substring(0, StrDep.Length - 1)

            FilterExpression = FilterExpression & " DepartmentId In(" & StrDep & ") and "

        End If

        ' SelectedItem is cast to RecordList, so LoadLeaveType must have bound the list before
        ' this runs. The leave type's name, not its id, goes into the filter.
        Dim objLeave As eTimeTrackLiteLibrary.Data.Common.RecordList = CType(drp_LeaveType.SelectedItem, eTimeTrackLiteLibrary.Data.Common.RecordList)

        If (objLeave.Id <> 0) Then

            FilterExpression = FilterExpression & "LeaveTypeSName= '" & drp_LeaveType.Text.ToString.Replace("'", "''") & "' and "

        End If
        ' Company is tested by SelectedValue, the numeric Id, which goes into the filter unquoted.
        ' Category also tests for Id 0 but filters on the displayed name.
        If (drp_Company.SelectedValue <> 0) Then
            FilterExpression = FilterExpression & " CompanyId=" & drp_Company.SelectedValue & " and "
        End If


        If (drp_category.SelectedValue <> 0) Then
            FilterExpression = FilterExpression & "  CategorySName= '" & drp_category.Text.ToString.Replace("'", "''") & "' and "
        End If

        ' The employment type and designation lists hold strings, so "All" is detected by its
        ' text.
        If (drp_EmploymentType.SelectedItem <> "All") Then
            FilterExpression = FilterExpression & " EmployementType = '" + Replace(CStr(drp_EmploymentType.SelectedItem), "'", "''") + "' And "
        End If

        If (drp_designation.Text <> "All") Then
            FilterExpression = FilterExpression & " Designation = '" & drp_designation.Text.Replace("'", "''") & "' And "
        End If

        If (drp_status.SelectedItem <> "All") Then
            FilterExpression = FilterExpression & " EmployeesStatus = '" + drp_status.SelectedItem + "' And "
        End If
        ' Appended last, so the expression never ends in a dangling "and". With no other filters,
        ' the result is just the date clause followed by this condition.
        FilterExpression += " LeaveEntryId >0 "

        Return FilterExpression
    End Function

    ''' <summary>
    ''' Keeps an entry when its dates overlap the picked range: it starts inside the range, ends
    ''' inside it, or covers all of it. With a picked range of days 10 to 20, an entry for days 15
    ''' to 25 passes the first test, 5 to 12 the second, and 1 to 30 the third. The dates are taken
    ''' from the pickers' Value and written as #yyyy-MM-dd# literals.
    ''' </summary>
    Private Sub DatewiseFiltering()

        FilterExpression = FilterExpression & " ((FromDate >= #" & dtp_FromDate.Value.ToString("yyyy-MM-dd") & "# and "
        FilterExpression = FilterExpression & " FromDate <= #" & dtp_ToDate.Value.ToString("yyyy-MM-dd") & "#) or "

        FilterExpression = FilterExpression & " (ToDate >= #" & dtp_FromDate.Value.ToString("yyyy-MM-dd") & "# and "
        FilterExpression = FilterExpression & " ToDate <= #" & dtp_ToDate.Value.ToString("yyyy-MM-dd") & "# ) or "

        FilterExpression = FilterExpression & " (FromDate <= #" & dtp_FromDate.Value.ToString("yyyy-MM-dd") & "# and "
        FilterExpression = FilterExpression & " ToDate >= #" & dtp_ToDate.Value.ToString("yyyy-MM-dd") & "# )) and "

    End Sub

#End Region

    ''' <summary>
    ''' Only the EmployeeCode header sorts the grid, and other headers do nothing here. The
    ''' direction flips before the reload, so the first click sorts descending.
    ''' </summary>
    Private Sub Dg_LeaveEntry_ColumnHeaderMouseClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Dg_LeaveEntry.ColumnHeaderMouseClick
        If (Dg_LeaveEntry.Columns(e.ColumnIndex).Name = "EmployeeCode") Then
            If AscDssc = " ASC" Then
                AscDssc = " DESC"
            Else
                AscDssc = " ASC"
            End If
            PopulateDatagrid()
        End If
    End Sub
End Class
