' Shows, for employees matching the filter controls, one grid column per leave type holding the
' days taken in the chosen year, the current balance or the balance at year begin. It also exports
' the grid to CSV and opens dialogs to import or edit year-begin balances. Loading fills the
' combos and leave-type columns before InitialgridCallFlag is set, so change events raised
' meanwhile do nothing. Every rebuild runs through PopulateDataGrid: GenerateFilterExpression
' builds the filter, the employee view gets a zeroed column per leave type, LoadLeavesTaken sums
' the days taken, and a balance method may then turn those sums into balances before binding.
Imports eTimeTrackLiteLibrary.Data
Imports System.Data
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Utilities
Imports eTimeTrackLiteLibrary.Manage
Imports System.Text
Imports System.IO
Public Class frmleaveSummary
    ''' <summary>
    ''' Shared error holder: each loader replaces it with a new ErrorObj before a library call and
    ''' treats a non-empty Message as failure. PopulateDataGrid reads it after the balance methods
    ''' to decide whether to bind.
    ''' </summary>
    Dim objError As New ErrorObj
    ''' <summary>
    ''' Built by GenerateFilterExpression, which appends to it, so PopulateDataGrid clears it first.
    ''' The same text filters both the employee view and the leave entries read in LoadLeavesTaken.
    ''' </summary>
    Dim FilterExpression As String = ""
    ''' <summary>
    ''' Stays False until Load has filled every control, so PopulateDataGrid ignores the
    ''' SelectedIndexChanged events raised while the combos receive their data sources.
    ''' </summary>
    Dim InitialgridCallFlag As Boolean = False
    Dim Check As Boolean = True
    ''' <summary>
    ''' RecordList items naming each leave type. Their Name values become both the grid column names
    ''' and the DataTable column names, which is what links the two.
    ''' </summary>
    Dim objLeaveTypeList As New ArrayList
    ''' <summary>
    ''' Leave type rows, read through the columns LeaveTypeSName, LeaveTypeId, YearlyLimit and
    ''' Gender; fetched again on every grid rebuild.
    ''' </summary>
    Dim objLeaveTypeListView As DataView
    ''' <summary>
    ''' Row and column indexes of the cells sent for editing, kept as parallel lists so the same
    ''' cells can be reselected after the grid reloads.
    ''' </summary>
    Dim SelectcellsrowIndex As New ArrayList
    Dim SelectcellsColumnIndex As New ArrayList
    ''' <summary>
    ''' Sort direction passed to the employee query; the leading space lets it be appended straight
    ''' after a column name.
    ''' </summary>
    Dim AscDssc As String = " ASC"
    Private Sub frmleaveSummary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Columns are not generated from the data, so only the designer columns and the leave-type
        ' columns added by LoadLeaveType appear, and any other table fields stay hidden.
        dg_LeaveSummary.AutoGenerateColumns = False
        LoadLeaveType()
        LoadCompany()
        LoadCategory()
        LoadDepartment()
        LoadDesignation()
        LoadLocation()
        LoadStatus()
        LoadEmployementType()
        CommonFunctions.LoadYearsDropDown(drp_Year)
        loadDefaults()

        ' Fetched here so the view exists before any grid event can use it; PopulateDataGrid
        ' fetches it again on each pass.
        LeaveTypeManagement.GetLeaveTypeDetails(objLeaveTypeListView, objError)
        ' Set only after the defaults are applied, so the first real rebuild is the explicit call
        ' below.
        InitialgridCallFlag = True
        PopulateDataGrid()
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from scratch on every call and does nothing before Load sets
    ''' InitialgridCallFlag. After a library error it returns without rebinding, so the grid keeps
    ''' its previous data.
    ''' </summary>
    Private Sub PopulateDataGrid()
        Dim objDataView As New DataView
        Dim k As Integer
        objError = New ErrorObj

        If InitialgridCallFlag = True Then
            FilterExpression = ""
            FilterExpression = GenerateFilterExpression()
            ' Employee rows come back sorted by AscDssc and limited by the logged-in user's
            ' company ids and invisible-access flag.
            EmployeeManagement.GetEmployeeDetailsWithFilterExperession(objDataView, objLoginUser.CompanyIdList, objLoginUser.AccessInvisible, FilterExpression, objError, AscDssc)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            k = 0
            ' Adds a column per leave type, named exactly as the matching grid column's
            ' DataPropertyName, and sets it to 0 in every row so later code can cast and add to
            ' it.
            While objLeaveTypeList.Count <> k
                objDataView.Table.Columns.Add(CType(objLeaveTypeList(k), RecordList).Name)
                For i As Integer = 0 To objDataView.Count - 1
                    objDataView(i)(objDataView.Table.Columns.IndexOf(CType(objLeaveTypeList(k), RecordList).Name)) = 0

                Next
                k += 1
            End While

            objError = New ErrorObj
            LeaveTypeManagement.GetLeaveTypeDetails(objLeaveTypeListView, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Runs in every mode and fills the leave-type columns with days taken. Both balance
            ' methods then read or overwrite these sums; with neither balance option checked, the
            ' sums themselves are shown.
            LoadLeavesTaken(objDataView, FilterExpression)

            ' The current balance subtracts the taken sums from the allowance, while the
            ' year-begin view replaces them with the allowance alone.
            If rbtn_LeavecurrentBalance.Checked = True Then
                LoadLeaveCurrentBalance(objDataView)
                If objError.Message <> "" Then
                    Exit Sub
                End If
            ElseIf rbtn_LeaveBalanceAtYearBegin.Checked = True Then
                LoadLeaveBalanceAtStartYear(objDataView)
                If objError.Message <> "" Then
                    Exit Sub
                End If
            End If

            dg_LeaveSummary.DataSource = objDataView
            lbl_TotalRecords.Text = "Total Records :  " & objDataView.Count
        End If
    End Sub

    ''' <summary>
    ''' The list starts with the literal All, which GenerateFilterExpression treats as no
    ''' designation clause; the library call appends its values after it. On error the combo gets no
    ''' data source.
    ''' </summary>
    Private Sub LoadDesignation()
        objError = New ErrorObj
        Dim objDesignationList As New ArrayList
        objDesignationList.Add("All")
        EmployeeManagement.GetDesignationFromEmployee(objDesignationList, objError)
        If Not objError.Message = "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        drp_designation.DataSource = objDesignationList
    End Sub

    ''' <summary>
    ''' Same pattern as LoadDesignation: an All first entry means no location clause.
    ''' </summary>
    Private Sub LoadLocation()
        objError = New ErrorObj
        Dim objLocationList As New ArrayList
        objLocationList.Add("All")
        EmployeeManagement.GetLocationFromEmployee(objLocationList, objError)
        If Not objError.Message = "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        drp_Location.DataSource = objLocationList
    End Sub
    ''' <summary>
    ''' Adds one text column per leave type to the grid. DataPropertyName equals the column name, so
    ''' binding a view that holds a column of that name fills it. On error no leave columns are
    ''' added.
    ''' </summary>
    Private Sub LoadLeaveType()
        objLeaveTypeList = New ArrayList
        objError = New ErrorObj
        LeaveTypeManagement.GetLeaveTypeNamesList(objLeaveTypeList, objError)
        If objError.Message = "" Then

            Dim i As Integer = 0
            While objLeaveTypeList.Count <> i
                Dim dgvcol As New DataGridViewColumn()
                Dim dgcoltemp As DataGridViewCell
                dgvcol.Name = CType(objLeaveTypeList(i), RecordList).Name
                dgcoltemp = New DataGridViewTextBoxCell
                dgvcol.CellTemplate = dgcoltemp
                dgvcol.DataPropertyName = dgvcol.Name
                dg_LeaveSummary.Columns.Add(dgvcol)
                i += 1
            End While

        Else
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' The entry with Id 0, named All, is added first; loadDefaults and GenerateFilterExpression
    ''' use value 0 to mean every company. The list is limited by the logged-in user's company ids
    ''' and invisible-access flag.
    ''' </summary>
    Private Sub LoadCompany()
        objError = New ErrorObj
        Dim objCompList As New ArrayList
        Dim objComp As New RecordList
        objComp.Id = 0
        objComp.Name = "All"
        objCompList.Add(objComp)
        CompanyManagement.GetCompanyNamesList(objCompList, objLoginUser.AccessInvisible, objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If objCompList.Count > 0 Then
                drp_Company.DataSource = objCompList
                drp_Company.ValueMember = "Id"
                drp_Company.DisplayMember = "Name"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same scheme as LoadCompany: Id 0 is All and skips the category clause.
    ''' </summary>
    Private Sub LoadCategory()
        objError = New ErrorObj
        Dim objCatList As New ArrayList
        Dim objCat As New RecordList
        objCat.Id = 0
        objCat.Name = "All"
        objCatList.Add(objCat)
        CategoryManagement.GetCategoryNamesList(objCatList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If objCatList.Count > 0 Then
                drp_category.DataSource = objCatList
                drp_category.ValueMember = "Id"
                drp_category.DisplayMember = "Name"
            End If
        End If
    End Sub

    'To load employement type combobox
    Private Sub LoadEmployementType()
        Dim objEmployementList As New ArrayList
        objEmployementList.Add("All")
        ' Reuses the ErrorObj left by the previous loader rather than creating one here.
        EmployeeManagement.GetEmployeementTypeFromEmployee(objEmployementList, objError)
        If Not objError.Message = "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        drp_EmploymentType.DataSource = objEmployementList
    End Sub
    ''' <summary>
    ''' Departments have no All entry. Instead, loadDefaults selects every item, and
    ''' GenerateFilterExpression turns the selection into an IN list.
    ''' </summary>
    Private Sub LoadDepartment()
        objError = New ErrorObj
        Dim objDListList As New ArrayList

        DepartmentManagement.GetDepartmentNamesList(objDListList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If objDListList.Count > 0 Then
                lst_Department.DataSource = objDListList
                lst_Department.ValueMember = "Id"
                lst_Department.DisplayMember = "Name"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only Working and Resigned are offered, so the comparison with All in
    ''' GenerateFilterExpression never matches and a status clause is always added.
    ''' </summary>
    Private Sub LoadStatus()
        Dim arrStatus() As String = New String() {"Working", "Resigned"}
        drp_status.DataSource = arrStatus
    End Sub


    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click
        PopulateDataGrid()
    End Sub
    Private Sub btn_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_reset.Click
        loadDefaults()
        PopulateDataGrid()
    End Sub
    ''' <summary>
    ''' Puts the code, name, category, company, designation and employment type filters back to
    ''' their widest setting; status and location keep their current selection. Assignments here can
    ''' raise change events, which do nothing during Load because InitialgridCallFlag is still
    ''' False.
    ''' </summary>
    Sub loadDefaults()
        Dim i As Integer

        For i = 0 To lst_Department.Items.Count - 1
            ' Selecting every department fills SelectedItems, which yields an IN list of all
            ' department ids.
            lst_Department.SetSelected(i, True)
        Next

        txt_EmployeeCode.Text = ""
        txt_EmployeeName.Text = ""
        drp_category.SelectedValue = 0
        drp_Company.SelectedValue = 0
        drp_designation.SelectedItem = "All"
        drp_EmploymentType.SelectedItem = "All"
    End Sub
    ''' <summary>
    ''' Appends one clause per active filter, each ending in and, then closes with EmployeeId &gt;0
    ''' so the text never ends in a dangling and. Single quotes in typed or selected text are
    ''' doubled to stay inside the quoted literal. Example: code A'1 with exact match checked starts
    ''' the filter with EmployeeCode = 'A''1' and.
    ''' </summary>
    Function GenerateFilterExpression() As String

        ' With exact match unchecked, a LIKE runs on the untrimmed text; with it checked, an
        ' equality runs on the trimmed text.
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


        If lst_Department.SelectedItems.Count <> 0 Then
            Dim DepartmentId As String = ""
            Dim i As Integer
            ' Joins the ids with commas: selected departments 1, 3 and 7 give 1,3,7 once the
            ' trailing comma is cut below.
            While lst_Department.SelectedItems.Count > i
                DepartmentId = DepartmentId & "" & CType(lst_Department.SelectedItems(i), RecordList).Id & ","
                i += 1
            End While
            DepartmentId = DepartmentId.Substring(0, DepartmentId.Length - 1)
            FilterExpression = FilterExpression & " DepartmentId In(" & DepartmentId & ") and "
        End If


        ' 0 is the All entry's value, so any other selection adds a numeric company clause.
        If drp_Company.SelectedValue <> 0 Then
            FilterExpression = FilterExpression & " CompanyId=" & drp_Company.SelectedValue & " and  "
        End If

        If drp_category.SelectedValue <> 0 Then
            ' The category is matched by its displayed name against CategorySName, not by the id
            ' that SelectedValue holds.
            FilterExpression = FilterExpression & "  CategorySName= '" & drp_category.Text.ToString().Replace("'", "''") & "' and  "
        End If

        If drp_status.SelectedItem <> "All" Then
            FilterExpression = FilterExpression & " EmployeesStatus = '" + drp_status.SelectedItem + "' and  "

        End If

        If drp_EmploymentType.SelectedItem <> "All" Then
            FilterExpression = FilterExpression & " EmployementType = '" + Replace(CStr(drp_EmploymentType.SelectedItem), "'", "''") + "' and  "
        End If
        If drp_designation.Text <> "All" Then
            FilterExpression = FilterExpression & " Designation = '" & drp_designation.Text.Replace("'", "''") & "'And  "
        End If

        If drp_Location.Text <> "All" Then
            FilterExpression = FilterExpression & " Location = '" & drp_Location.Text.Replace("'", "''") & "' And "
        End If
        FilterExpression = FilterExpression + " EmployeeId >0 "
        Return FilterExpression
    End Function

    ''' <summary>
    ''' Every filter combo rebuilds the grid at once. The year also changes which leave entries and
    ''' allowances are read.
    ''' </summary>
    Private Sub drp_Year_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Year.SelectedIndexChanged
        PopulateDataGrid()
    End Sub

    Private Sub drp_category_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_category.SelectedIndexChanged
        PopulateDataGrid()
    End Sub

    Private Sub drp_status_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_status.SelectedIndexChanged
        PopulateDataGrid()
    End Sub

    Private Sub drp_designation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_designation.SelectedIndexChanged
        PopulateDataGrid()
    End Sub

    Private Sub drp_Company_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Company.SelectedIndexChanged
        PopulateDataGrid()
    End Sub

    Private Sub drp_EmploymentType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_EmploymentType.SelectedIndexChanged
        PopulateDataGrid()
    End Sub
    ''' <summary>
    ''' Adds the days of each leave entry for the selected year to the matching employee row and
    ''' leave-type column. Entries come through the same filter as the employee view. The row is
    ''' found by a linear scan on EmployeeId and the column by the entry's LeaveTypeSName, so the
    ''' work grows with entries times employees.
    ''' </summary>
    Private Sub LoadLeavesTaken(ByRef objDataView As DataView, ByVal FilterExpression As String)
        objError = New ErrorObj
        Dim valIndex As Integer
        Dim EmployeeRowIndex As Integer = -1
        Dim noofDaystaken As Double

        Dim Index1 As Integer = 0
        Dim j As Integer = 0
        Dim leaveSummaryDv As New DataView
        LeaveEntryManagement.GetLeaveSummary(drp_Year.SelectedValue, leaveSummaryDv, objLoginUser.CompanyIdList, FilterExpression, objLoginUser.AccessInvisible, objError)
        If Not objError.Message = "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        While leaveSummaryDv.Count <> Index1
            Dim empId As Integer = leaveSummaryDv(Index1)("EmployeeId")
            j = 0
            While objDataView.Count <> j
                If empId = objDataView(j)("EmployeeId") Then
                    EmployeeRowIndex = j
                    Exit While
                End If
                j += 1
            End While

            valIndex = objDataView.Table.Columns.IndexOf(leaveSummaryDv(Index1)("LeaveTypeSName"))
            ' Gives an inclusive day count with partial-day scaling. An entry from the 3rd to the
            ' 5th counts 3 days; HalfDay makes that 1.5, QuarterDay 0.75 and 3/4Day 2.25, and any
            ' other status keeps the full count.
            noofDaystaken = DateDiff(DateInterval.Day, CType(leaveSummaryDv(Index1)("FromDate"), Date), CType(leaveSummaryDv(Index1)("ToDate"), Date)) + 1
            If leaveSummaryDv(Index1)("LeaveStatus") = "HalfDay" Then
                noofDaystaken = noofDaystaken / 2
            ElseIf leaveSummaryDv(Index1)("LeaveStatus") = "QuarterDay" Then
                noofDaystaken = noofDaystaken / 4
            ElseIf leaveSummaryDv(Index1)("LeaveStatus") = "3/4Day" Then
                noofDaystaken = noofDaystaken * 0.75
            End If

            ' Accumulates, because one employee can have several entries of the same type; the
            ' starting 0 was set in PopulateDataGrid.
            objDataView(EmployeeRowIndex)(valIndex) = CType(objDataView(EmployeeRowIndex)(valIndex), Double) + noofDaystaken

            Index1 += 1
        End While


    End Sub
    ''' <summary>
    ''' For every employee row and leave type, replaces the taken sum with allowance minus taken,
    ''' which can go negative. The allowance is the employee's own AllowedLeaves when a summary row
    ''' exists for that type, otherwise the type's YearlyLimit. It makes one library call per
    ''' employee and stops at the first error, leaving the message in objError for PopulateDataGrid.
    ''' </summary>
    Private Sub LoadLeaveCurrentBalance(ByRef objdataview As DataView)
        objError = New ErrorObj

        For i As Integer = 0 To objdataview.Count - 1

            Dim empGender As String = objdataview(i)("Gender")
            Dim objemployeeLeaveSummary As New DataView
            EmployeeLeaveManagement.GetEmployeeLeaveSummary(CType(objdataview(i)("EmployeeId"), Integer), drp_Year.SelectedValue.ToString, objemployeeLeaveSummary, objError, "")
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If


            Dim k As Integer = 0
            While objLeaveTypeListView.Count > k
                Dim columnIndex As Integer
                columnIndex = objdataview.Table.Columns.IndexOf(objLeaveTypeListView(k)("LeaveTypeSName"))
                If objemployeeLeaveSummary.Count > 0 Then

                    Dim j As Integer = 0
                    While objemployeeLeaveSummary.Count > j
                        If objLeaveTypeListView(k)("LeaveTypeId") = objemployeeLeaveSummary(j)("LeaveTypeId") Then

                            ' Example: AllowedLeaves 12 with 2.5 days taken gives 9.5.
                            objdataview(i)(columnIndex) = CType(objemployeeLeaveSummary(j)("AllowedLeaves"), Double) - CType(objdataview(i)(columnIndex), Double)

                            Exit While
                        End If
                        j += 1
                    End While
                    ' j reaches Count only when the scan found no row for this type, since a match
                    ' exits the loop with j below Count.
                    If objemployeeLeaveSummary.Count = j Then
                        objdataview(i)(columnIndex) = CType(objLeaveTypeListView(k)("YearlyLimit"), Double) - CType(objdataview(i)(columnIndex), Double)
                    End If
                Else
                    ' A type limited to the other gender has no allowance, as at year begin, so
                    ' the balance is 0 minus the leaves taken.
                    If Not (empGender = objLeaveTypeListView(k)("Gender") Or objLeaveTypeListView(k)("Gender") = "All") Then
                        objdataview(i)(columnIndex) = 0 - CType(objdataview(i)(columnIndex), Double)
                    Else
                        objdataview(i)(columnIndex) = CType(objLeaveTypeListView(k)("YearlyLimit"), Double) - CType(objdataview(i)(columnIndex), Double)
                    End If
                End If
                k += 1
            End While
        Next

    End Sub

    ''' <summary>
    ''' Uses the same lookup as LoadLeaveCurrentBalance but writes the allowance itself, discarding
    ''' the taken sums. The gender rule applies only when the employee has no summary rows at all;
    ''' with some rows present, a type without a row falls back to YearlyLimit whatever its gender.
    ''' </summary>
    Private Sub LoadLeaveBalanceAtStartYear(ByRef objdataview As DataView)
        objError = New ErrorObj

        For i As Integer = 0 To objdataview.Count - 1

            Dim empGender As String = objdataview(i)("Gender")
            Dim objemployeeLeaveSummary As New DataView
            EmployeeLeaveManagement.GetEmployeeLeaveSummary(CType(objdataview(i)("EmployeeId"), Integer), drp_Year.SelectedValue.ToString, objemployeeLeaveSummary, objError, "")
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If


            Dim k As Integer = 0
            While objLeaveTypeListView.Count > k
                Dim columnIndex As Integer
                columnIndex = objdataview.Table.Columns.IndexOf(objLeaveTypeListView(k)("LeaveTypeSName"))
                If objemployeeLeaveSummary.Count > 0 Then

                    Dim j As Integer = 0
                    While objemployeeLeaveSummary.Count > j
                        If objLeaveTypeListView(k)("LeaveTypeId") = objemployeeLeaveSummary(j)("LeaveTypeId") Then

                            objdataview(i)(columnIndex) = objemployeeLeaveSummary(j)("AllowedLeaves")
                            Exit While
                        End If
                        j += 1
                    End While
                    If objemployeeLeaveSummary.Count = j Then
                        objdataview(i)(columnIndex) = objLeaveTypeListView(k)("YearlyLimit")
                    End If
                Else
                    objdataview(i)(columnIndex) = objLeaveTypeListView(k)("YearlyLimit")

                    ' A type whose Gender is neither All nor the employee's gender gets a 0
                    ' allowance.
                    If Not (empGender = objLeaveTypeListView(k)("Gender") Or objLeaveTypeListView(k)("Gender") = "All") Then
                        objdataview(i)(columnIndex) = 0
                    End If
                End If
                k += 1
            End While
        Next

    End Sub

    ''' <summary>
    ''' Copies the visible grid columns into a DataTable of strings, picks a file name from the view
    ''' mode and year, and writes a CSV, asking before it replaces an existing file. Cancelling the
    ''' folder dialog aborts.
    ''' </summary>
    Private Sub btn_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Export.Click
        Dim path As String = ""
        If fbd.ShowDialog() = DialogResult.OK Then
            If Not fbd.SelectedPath = "" Then
                path = fbd.SelectedPath
            End If
        Else
            Exit Sub
        End If

        Dim i, j As Integer
        Dim dt As New DataTable
        i = 0
        ' Each column keeps the grid column's Name, which becomes the CSV header; HeaderText goes
        ' only into Caption.
        While dg_LeaveSummary.ColumnCount <> i
            If dg_LeaveSummary.Columns.Item(i).Visible = True Then
                Dim dgColumn As New DataColumn
                dgColumn.Caption = dg_LeaveSummary.Columns.Item(i).HeaderText
                dgColumn.ColumnName = dg_LeaveSummary.Columns.Item(i).Name
                dt.Columns.Add(dgColumn)
            End If
            i += 1
        End While

        j = 0

        While dg_LeaveSummary.RowCount <> j
            Dim dr As DataRow
            dr = dt.NewRow()
            Dim k As Integer = 0
            While dg_LeaveSummary.Columns.Count <> k
                ' Hidden grid columns were never added to dt, so Contains skips them.
                If dt.Columns.Contains(dg_LeaveSummary.Columns.Item(k).Name) Then
                    dr.Item(dg_LeaveSummary.Columns.Item(k).Name) = CType(dg_LeaveSummary.Rows(j).Cells(k).Value, String)
                End If
                k += 1
            End While
            dt.Rows.Add(dr)
            j += 1
        End While

        ' Example: Leave Taken mode with year text Y writes LeaveTakenSummary_ Y.csv in the chosen
        ' folder; the space after the underscore comes from the literal.
        If rbtn_LeaveBalanceAtYearBegin.Checked = True Then
            path = path & "\LeaveSummaryAtYearBegin_ " & drp_Year.Text & ".csv"
        ElseIf rbtn_LeavecurrentBalance.Checked = True Then
            path = path & "\CuurentLeaveSummaryBalance_ " & drp_Year.Text & ".csv"
        ElseIf rbtn_LeaveTaken.Checked Then
            path = path & "\LeaveTakenSummary_ " & drp_Year.Text & ".csv"
        End If

        If File.Exists(path) Then
            If MessageBox.Show("File Already exists.Do you want to replace?", "Export", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Export(path, dt)
                MessageBox.Show("LeaveSummary Details Exported Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            Export(path, dt)
            MessageBox.Show("LeaveSummary Details Exported Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If


    End Sub
    ''' <summary>
    ''' Overwrites the file in the system default encoding with a header of column names, then one
    ''' line per row. String cells are quoted with inner quotes doubled, so x,"y becomes "x,""y" as
    ''' one field; other values are written unquoted by their own text form.
    ''' </summary>
    Sub Export(ByVal path As String, ByVal table As System.Data.DataTable)
        Dim sw As StreamWriter = New StreamWriter(path, False, System.Text.Encoding.Default)

        Dim strRow As String = ""
        ' strRow is empty before the first field and a comma after it, so separators fall only
        ' between fields.
        For Each col As DataColumn In table.Columns
            sw.Write(strRow)
            sw.Write(col.ColumnName)
            strRow = ","
        Next
        sw.WriteLine()
        For Each col As DataRow In table.Rows
            strRow = ""
            For Each cellData As Object In col.ItemArray
                sw.Write(strRow)
                If TypeOf (cellData) Is String Then
                    sw.Write(""""c)
                    sw.Write(CStr(cellData).Replace("""", """"""))
                    sw.Write(""""c)
                Else
                    sw.Write(cellData)
                End If
                strRow = ","
            Next
            sw.WriteLine()
        Next
        sw.Close()
    End Sub
    Private Sub dg_LeaveSummary_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dg_LeaveSummary.ColumnHeaderMouseClick
        ' AscDssc is toggled before the grid reloads, so each click applies the new direction.
        If dg_LeaveSummary.Columns(e.ColumnIndex).Name = "EmployeeCode" Then
            If AscDssc = " ASC" Then
                AscDssc = " DESC"
            Else
                AscDssc = " ASC"
            End If
            PopulateDataGrid()
        End If
    End Sub
    ''' <summary>
    ''' CheckedChanged fires both for the button losing the check and for the one gaining it, so
    ''' testing Checked makes a mode switch rebuild once rather than twice.
    ''' </summary>
    Private Sub rbtn_LeavecurrentBalance_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_LeavecurrentBalance.CheckedChanged
        If rbtn_LeavecurrentBalance.Checked = True Then
            PopulateDataGrid()
        End If
    End Sub

    Private Sub rbtn_LeaveBalanceAtYearBegin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_LeaveBalanceAtYearBegin.CheckedChanged
        If rbtn_LeaveBalanceAtYearBegin.Checked = True Then
            PopulateDataGrid()
        End If
    End Sub

    Private Sub rbtn_LeaveTaken_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn_LeaveTaken.CheckedChanged
        If rbtn_LeaveTaken.Checked = True Then
            PopulateDataGrid()
        End If
    End Sub

    ''' <summary>
    ''' The edit menu is enabled only in year-begin mode, and only when at least one selected cell
    ''' has a value and lies beyond column index 4; the scan stops at the first such cell.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        If rbtn_LeaveBalanceAtYearBegin.Checked = True Then
            Dim i As Integer = 0
            If dg_LeaveSummary.SelectedCells.Count > 0 Then
                While Not dg_LeaveSummary.SelectedCells.Count = i
                    If dg_LeaveSummary.SelectedCells(i).Value = Nothing Or dg_LeaveSummary.SelectedCells(i).ColumnIndex <= 4 Then
                        Me.ContextMenuStrip1.Enabled = False
                        i += 1
                    Else
                        Me.ContextMenuStrip1.Enabled = True
                        Exit While
                    End If
                End While
            Else
                Me.ContextMenuStrip1.Enabled = False
            End If
        Else
            Me.ContextMenuStrip1.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' For each selected cell beyond column index 4, collects the employee id from the row's Id
    ''' cell and the leave type id whose LeaveTypeSName equals the column name, as two parallel
    ''' lists for the edit dialog. After the dialog closes, the grid is rebuilt and the same cells
    ''' are reselected by their saved indexes.
    ''' </summary>
    Private Sub EditLeaveAtStartYearToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditLeaveAtStartYearToolStripMenuItem.Click
        Dim i As Integer = 0
        Dim objError As New ErrorObj
        Dim arrListEmployeeId As New ArrayList
        Dim arrListLtype As New ArrayList
        SelectcellsrowIndex.Clear()
        SelectcellsColumnIndex.Clear()
        While dg_LeaveSummary.SelectedCells.Count > i
            If dg_LeaveSummary.SelectedCells(i).ColumnIndex > 4 Then
                arrListEmployeeId.Add(CType(dg_LeaveSummary.Rows(dg_LeaveSummary.SelectedCells(i).RowIndex).Cells("Id").Value, Integer))
                Dim j As Integer
                Dim tempLeaveTypeSName As String = dg_LeaveSummary.Columns(dg_LeaveSummary.SelectedCells(i).ColumnIndex).Name
                j = 0
                While objLeaveTypeListView.Count > j
                    If objLeaveTypeListView(j)("LeaveTypeSName") = tempLeaveTypeSName Then
                        arrListLtype.Add(objLeaveTypeListView(j)("LeaveTypeId"))
                        Exit While
                    End If
                    j += 1
                End While
                If objError.Message <> "" Then
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                SelectcellsrowIndex.Add(dg_LeaveSummary.SelectedCells(i).RowIndex)
                SelectcellsColumnIndex.Add(dg_LeaveSummary.SelectedCells(i).ColumnIndex)
            End If
            i += 1
        End While

        Dim frmEmployeeLeaveSummary As New frmEmployeeLeaveDetails
        frmEmployeeLeaveSummary.EmployeeId = 0
        frmEmployeeLeaveSummary.arrEmployeeId = arrListEmployeeId
        frmEmployeeLeaveSummary.arrLeaveTypeId = arrListLtype

        frmEmployeeLeaveSummary.Year = drp_Year.SelectedValue.ToString
        frmEmployeeLeaveSummary.ShowDialog()
        PopulateDataGrid()
        i = 0
        ' The saved indexes point to the same cells only if the rebuilt grid has the same rows and
        ' columns in the same order as before the dialog.
        dg_LeaveSummary.ClearSelection()
        While SelectcellsrowIndex.Count > i
            dg_LeaveSummary.Rows(CType(SelectcellsrowIndex(i), Integer)).Cells(SelectcellsColumnIndex(i)).Selected = True
            i += 1
        End While
    End Sub

    ''' <summary>
    ''' Passes the year text to the import dialog, then rebuilds the grid after the dialog closes so
    ''' the imported balances show.
    ''' </summary>
    Private Sub btn_import_Click(sender As System.Object, e As System.EventArgs) Handles btn_import.Click
        Dim objfrmImportLeaveBalance As New frmImportLeaveBalance
        objfrmImportLeaveBalance.Owner = Me
        objfrmImportLeaveBalance.ImportLeaveYear = drp_Year.Text
        objfrmImportLeaveBalance.ShowDialog()
        PopulateDataGrid()
    End Sub

    Private Sub drp_Location_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles drp_Location.SelectedIndexChanged
        PopulateDataGrid()
    End Sub
End Class
