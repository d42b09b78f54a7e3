' Shows an overtime register with one row per employee and one column per day of the chosen month,
' limited by the filter controls on the form. PopulateDataGrid builds one filter string and uses
' it for two queries: one for the employee list and one for the month's attendance.
' GeneratColumnAccordingTodate then adds a blank day column for every day, and LoadOverTime writes
' each attendance record's overtime into the matching cell. The Month and Year fields keep the
' period the grid was last loaded with. The context-menu handlers turn selected cells back into
' attendance log ids from that period, then update or delete the preserved overtime and reselect
' the same cells. Export writes the visible grid to a CSV file.
Imports eTimeTrackLiteLibrary
Public Class frmOTRegister

    ''' <summary>
    ''' Holds the error result of the latest library call. A non-empty Message means the call
    ''' failed; the caller shows it and stops.
    ''' </summary>
    Private objError As New Data.Common.ErrorObj
    Private FilterExpression As String = ""
    ''' <summary>
    ''' Stays False until Load has filled every filter control. Assigning a DataSource can raise the
    ''' SelectedIndexChanged handlers below, and this flag keeps them from querying the grid too
    ''' early.
    ''' </summary>
    Private InitialgridCallFlag As Boolean = False
    Private FilterFlag As Boolean = False
    ''' <summary>
    ''' Month and Year hold the drop-down values the grid was last loaded with. The cell handlers
    ''' build attendance dates from these, not from the current drop-down selection.
    ''' </summary>
    Private Month As String
    Private Year As String
    ''' <summary>
    ''' Sort suffix passed to the employee query. The EmployeeCode header click flips it between "
    ''' ASC" and " DESC".
    ''' </summary>
    Private AscDssc As String = " ASC"
    ''' <summary>
    ''' Parallel lists of the row and column indexes of the cells picked for an overtime action.
    ''' They are kept so the same cells can be reselected after the grid reloads.
    ''' </summary>
    Private SelectcellsrowIndex As New Collections.ArrayList
    Private SelectcellsColumnIndex As New Collections.ArrayList

    Private Sub frmOTRegister_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the grid's predefined columns are shown; the day columns the table gains on each
        ' load do not create new grid columns.
        dg_EmployeeOTRegister.AutoGenerateColumns = False
        Call LoadMonth()
        Call LoadYear()
        Month = drp_Month.SelectedValue
        Year = drp_Year.SelectedValue
        LoadCompany()
        Call LoadCategory()
        Call LoadDepartment()
        Call LoadDesignation()
        Call LoadLocation()
        Call LoadStatus()
        Call LoadEmployementType()
        ' Selects every department and clears the name and code boxes, so the first load covers
        ' all listed departments.
        loadDefaults()
        ' Set only after every control is filled; any earlier PopulateDataGrid call returns at
        ' once.
        InitialgridCallFlag = True
        Call PopulateDataGrid()

    End Sub

    Private Sub btn_Go_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Go.Click
        Month = drp_Month.SelectedValue
        Year = drp_Year.SelectedValue
        Call PopulateDataGrid()
    End Sub

    Sub PopulateDataGrid()
        If InitialgridCallFlag = False Then Exit Sub
        objError = New Data.Common.ErrorObj
        Dim ObjDataView As New DataView
        ' The same filter string feeds both the employee query and the attendance query in
        ' LoadOverTime, so attendance is fetched only for employees who can appear in the grid.
        FilterExpression = GenerateFilterExpression()
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeeDetailsWithFilterExperession(ObjDataView, Main.objLoginUser.CompanyIdList, _
                                                                  Main.objLoginUser.AccessInvisible, FilterExpression, objError, AscDssc)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The day columns must exist before LoadOverTime looks them up by name and writes into
        ' them.
        GeneratColumnAccordingTodate(DateTime.DaysInMonth(drp_Year.SelectedValue, drp_Month.SelectedValue), ObjDataView)
        LoadOverTime(ObjDataView, FilterExpression)
        dg_EmployeeOTRegister.DataSource = ObjDataView
        ' Snapshot of the period now shown; the update and delete handlers turn a column index
        ' into a date using these values.
        Month = drp_Month.SelectedValue
        Year = drp_Year.SelectedValue

        lbl_TotalRecords.Text = "Total Records :  " & ObjDataView.Count
    End Sub

    ''' <summary>
    ''' Adds columns d0 through dTotalDaysInDate, inclusive, to the view's underlying table and sets
    ''' each one to an empty string for every row. For a 30-day month that is d0..d30, 31 columns,
    ''' so day N is always found as "dN".
    ''' </summary>
    Sub GeneratColumnAccordingTodate(ByVal TotalDaysInDate As Integer, ByRef ObjDataView As DataView)
        Dim Counter As Integer = 0
        Dim Recordcounter As Integer = 0
        While TotalDaysInDate >= Counter
            ObjDataView.Table.Columns.Add("d" & Counter)
            Recordcounter = 0
            While ObjDataView.Count <> Recordcounter
                ObjDataView.Table.Rows(Recordcounter).Item("d" & Counter) = ""
                Recordcounter = Recordcounter + 1
            End While
            Counter = Counter + 1
        End While

    End Sub

    Sub LoadMonth()
        LoadMonthsDropDown(drp_Month)
    End Sub
    Sub LoadYear()
        LoadYearsDropDown(drp_Year)
    End Sub

    ''' <summary>
    ''' Shades the grid columns for Saturdays and Sundays light gray and other days white, taking
    ''' day i+1 to be grid column i+4. It then sets the visibility of the last three day columns for
    ''' the month's length.
    ''' </summary>
    Sub LoadWeeklyOffInDatagrid(ByRef dg As DataGridView)

        ' saturday and sunday, weekly off
        Dim tempDate As String
        Dim i As Int32 = 0
        For i = 0 To 30
            ' Builds year-month-day text for days 1 to 31. For a day past the month's end, such as
            ' day 30 of month 2, CDate throws and the empty Catch skips that column.
            tempDate = drp_Year.SelectedValue & "-" & drp_Month.SelectedValue & "-" & i + 1
            Try
                If CDate(tempDate).DayOfWeek = DayOfWeek.Saturday Or CDate(tempDate).DayOfWeek = DayOfWeek.Sunday Then
                    dg.Columns(i + 4).CellTemplate.Style.BackColor = Color.LightGray
                Else
                    dg.Columns(i + 4).CellTemplate.Style.BackColor = Color.White
                End If
            Catch ex As Exception
            End Try

        Next
        Call HideColumnAccordingTodate(DateTime.DaysInMonth(drp_Year.SelectedValue, drp_Month.SelectedValue))

    End Sub

    ''' <summary>
    ''' Only Column29 to Column31 change. 28 days hides all three, 29 shows only Column29, 30 shows
    ''' Column29 and Column30, and 31 shows all three. Any other count leaves them as they are.
    ''' </summary>
    Sub HideColumnAccordingTodate(ByVal TotalDaysInDate As Integer)
        Select Case TotalDaysInDate
            Case 30
                dg_EmployeeOTRegister.Columns("Column31").Visible = False
                dg_EmployeeOTRegister.Columns("Column29").Visible = True
                dg_EmployeeOTRegister.Columns("Column30").Visible = True

            Case 28
                dg_EmployeeOTRegister.Columns("Column29").Visible = False
                dg_EmployeeOTRegister.Columns("Column30").Visible = False
                dg_EmployeeOTRegister.Columns("Column31").Visible = False

            Case 29
                dg_EmployeeOTRegister.Columns("Column29").Visible = True
                dg_EmployeeOTRegister.Columns("Column30").Visible = False
                dg_EmployeeOTRegister.Columns("Column31").Visible = False

            Case 31
                dg_EmployeeOTRegister.Columns("Column29").Visible = True
                dg_EmployeeOTRegister.Columns("Column30").Visible = True
                dg_EmployeeOTRegister.Columns("Column31").Visible = True

        End Select
    End Sub

    ''' <summary>
    ''' Binds Id 1 to 12 with names Jan to Dec and preselects the current month. SelectedValue is
    ''' therefore the month number used in the date strings and in DaysInMonth.
    ''' </summary>
    Public Shared Sub LoadMonthsDropDown(ByRef objDrp As ComboBox)
        Dim objRecordList As New Data.Common.RecordList, aList As New ArrayList
        Dim dispMember() As String = {"Jan", "Feb", "Mar", "Apr", "May", "Jun", "Jul", "Aug", "Sep", "Oct", "Nov", "Dec"}
        Dim valueMember() As String = {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"}
        objDrp.ValueMember = "Id"
        objDrp.DisplayMember = "Name"

        For i As Integer = 0 To dispMember.Length - 1
            objRecordList = New Data.Common.RecordList      ' new object has to be created after adding in arraylist
            objRecordList.Id = CInt(valueMember.GetValue(i))
            objRecordList.Name = dispMember.GetValue(i).ToString
            aList.Add(objRecordList)
            objRecordList = Nothing
        Next
        objDrp.DataSource = aList
        objDrp.SelectedValue = Now.Month
    End Sub

    ''' <summary>
    ''' Lists 40 years, from 20 before the current year to 19 after it, with Id and Name both set to
    ''' the year number. The current year is preselected.
    ''' </summary>
    Public Shared Sub LoadYearsDropDown(ByRef objDrp As ComboBox)
        Dim aList As New ArrayList, i As Integer = 0
        While (i < 40)
            Dim Year As New Data.Common.RecordList
            Year.Id = Now.Year - 20 + i
            Year.Name = Now.Year - 20 + i
            aList.Add(Year)
            i = i + 1
        End While
        objDrp.DisplayMember = "Name"
        objDrp.ValueMember = "Id"
        objDrp.DataSource = aList
        objDrp.SelectedValue = Now.Year
    End Sub

    ''' <summary>
    ''' "All" goes first so GenerateFilterExpression can skip the designation clause; the library
    ''' call adds the designations after it.
    ''' </summary>
    Private Sub LoadDesignation()
        Dim lst As New ArrayList
        lst.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetDesignationFromEmployee(lst, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        drp_designation.DataSource = lst
    End Sub
    Private Sub LoadLocation()
        objError = New Data.Common.ErrorObj
        Dim lst As New ArrayList
        lst.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetLocationFromEmployee(lst, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        drp_Location.DataSource = lst

    End Sub
    ''' <summary>
    ''' The first entry has Id 0 and the name "All", and GenerateFilterExpression treats
    ''' SelectedValue 0 as no company filter. The login user's company id list and access flag are
    ''' passed through to the library call.
    ''' </summary>
    Private Sub LoadCompany()
        Dim aList As New ArrayList
        Dim objRecord As New Data.Common.RecordList

        objRecord.Id = 0
        objRecord.Name = "All"

        aList.Add(objRecord)
        eTimeTrackLiteLibrary.Manage.CompanyManagement.GetCompanyNamesList(aList, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If aList.Count > 0 Then
                drp_Company.DataSource = aList
                drp_Company.ValueMember = "Id"
                drp_Company.DisplayMember = "Name"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Id 0 "All" leads here as well. A non-zero selection is later matched by its displayed name,
    ''' not by its Id.
    ''' </summary>
    Private Sub LoadCategory()
        Dim aList As New ArrayList
        Dim objRecord As New Data.Common.RecordList

        objRecord.Id = 0
        objRecord.Name = "All"

        aList.Add(objRecord)
        eTimeTrackLiteLibrary.Manage.CategoryManagement.GetCategoryNamesList(aList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If aList.Count > 0 Then
                drp_category.DataSource = aList
                drp_category.ValueMember = "Id"
                drp_category.DisplayMember = "Name"
            End If

        End If
    End Sub

    Private Sub LoadEmployementType()
        Dim aList As New ArrayList

        ' Plain strings with "All" first; the filter compares SelectedItem with "All" to decide
        ' whether to add a clause.
        aList.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeementTypeFromEmployee(aList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            drp_EmploymentType.DataSource = aList
        End If

    End Sub

    ''' <summary>
    ''' Loads all available departments
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadDepartment()
        ' No "All" entry here. loadDefaults selects every item instead, and the filter builds an
        ' In list from whatever is selected.
        Dim aList As New ArrayList
        eTimeTrackLiteLibrary.Manage.DepartmentManagement.GetDepartmentNamesList(aList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If aList.Count > 0 Then
                lst_Department.DataSource = aList
                lst_Department.ValueMember = "Id"
                lst_Department.DisplayMember = "Name"
            End If

        End If
    End Sub

    Private Sub LoadStatus()

        ' The list holds only these two values and no "All", so GenerateFilterExpression adds a
        ' status clause whenever an item is selected.
        Dim data() As String = {"Working", "Resigned"}
        drp_status.DataSource = data
    End Sub
    ''' <summary>
    ''' Filteres the data grid with the advance filter
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click
        Call PopulateDataGrid()
    End Sub

    ''' <summary>
    ''' Resets the filters 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_reset.Click
        ' Only the name, code and department selections go back to their defaults; the drop-downs
        ' keep their current choices.
        loadDefaults()
        Call PopulateDataGrid()

    End Sub

    Sub loadDefaults()
        Dim counter As Int32 = 0
        While lst_Department.Items.Count > counter
            lst_Department.SetSelected(counter, True)
            counter = counter + 1
        End While
        txt_EmployeeName.Text = ""
        txt_EmployeeCode.Text = ""
    End Sub
    ''' <summary>
    ''' Appends one clause per active filter, each ending in "and", then closes the chain with "
    ''' EmployeeId &gt;0 " so it never ends on a dangling "and". With no filters active, the result
    ''' is just that last clause.
    ''' </summary>
    Function GenerateFilterExpression() As String
        FilterExpression = ""
        ' Unchecked matches any code containing the typed text. Checked matches the trimmed code
        ' exactly. Single quotes are doubled in both cases, so "O'K" becomes 'O''K'.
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

        If lst_Department.SelectedItems.Count <> 0 Then
            Dim i As Int32 = 0
            Dim DepartMent As String = ""
            While lst_Department.SelectedItems.Count > i
                DepartMent = DepartMent & "" & DirectCast(lst_Department.SelectedItems(i), Data.Common.RecordList).Id & ","
                i = i + 1
            End While
            ' Drops the trailing comma: Ids 3 and 5 give "3,5," and then "3,5", producing the
            ' clause "DepartmentId In(3,5)".
            DepartMent = DepartMent.Substring(0, DepartMent.Length - 1)
            FilterExpression = FilterExpression & " DepartmentId In(" & DepartMent & ") and "

        End If
        If drp_Company.SelectedValue <> 0 Then
            FilterExpression = FilterExpression & " CompanyId=" & drp_Company.SelectedValue & " and "
        End If
        If drp_category.SelectedValue <> 0 Then
            FilterExpression = FilterExpression & "  CategorySName= '" & Replace(drp_category.Text.ToString, "'", "''") & "' and "
        End If
        If drp_status.SelectedItem <> "All" Then
            FilterExpression = FilterExpression & " EmployeesStatus = '" + drp_status.SelectedItem + "'And "
        End If
        If drp_EmploymentType.SelectedItem <> "All" Then
            FilterExpression = FilterExpression & " EmployementType = '" & Replace(CStr(drp_EmploymentType.SelectedItem), "'", "''") & "'And "
        End If
        If drp_designation.Text <> "All" Then
            FilterExpression = FilterExpression & " Designation = '" & Replace(drp_designation.Text, "'", "''") & "'And "
        End If
        If drp_Location.Text <> "All" Then
            FilterExpression = FilterExpression & " Location = '" & Replace(drp_Location.Text, "'", "''") & "' And "
        End If
        ' Closing clause that every expression ends with.
        FilterExpression = FilterExpression + " EmployeeId >0 "
        GenerateFilterExpression = FilterExpression

    End Function


    Private Sub drp_category_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_category.SelectedIndexChanged
        Call PopulateDataGrid()
    End Sub

    Private Sub drp_status_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_status.SelectedIndexChanged
        Call PopulateDataGrid()
    End Sub

    Private Sub drp_designation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_designation.SelectedIndexChanged
        Call PopulateDataGrid()
    End Sub

    Private Sub drp_Company_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Company.SelectedIndexChanged
        Call PopulateDataGrid()
    End Sub

    Private Sub drp_EmploymentType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_EmploymentType.SelectedIndexChanged
        Call PopulateDataGrid()
    End Sub

    ''' <summary>
    ''' For each attendance row, finds the employee's grid row by a linear search on EmployeeId and
    ''' turns the attendance day into the column "dN". It writes the OverTime value into that cell
    ''' and appends "¹" when OverTimeE is not -1.
    ''' </summary>
    Private Sub LoadOverTime(ByRef ObjDataView As DataView, ByVal FilterExpression As String)
        Dim rowId As Integer = 0
        objError = New Data.Common.ErrorObj

        Dim ColumnIndex As Integer, Counter As Int32 = 0
        Dim EmployeeIndex As Integer = 0
        Dim objdvEmployeeAttendence As New DataView
        Dim AttStartDate As DateTime = CDate(drp_Year.SelectedValue & " " & drp_Month.SelectedValue & " 1")
        ' The end date uses the month's last day, for example day 31 for month 1, so the query
        ' covers the whole month.
        Dim AttEndDate As DateTime = CDate(drp_Year.SelectedValue & " " & drp_Month.SelectedValue & " " & DateTime.DaysInMonth(drp_Year.SelectedValue, drp_Month.SelectedValue))
        Call Manage.AttendenceManagement.GetEmployeeAttendenceDetails(AttStartDate, AttEndDate, objdvEmployeeAttendence, Main.objLoginUser.CompanyIdList, _
            FilterExpression, Main.objLoginUser.AccessInvisible, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If


        While objdvEmployeeAttendence.Count <> Counter
            Dim EmployeeId As Integer = CInt(objdvEmployeeAttendence(Counter).Item("EmployeeId"))

            EmployeeIndex = 0
            While ObjDataView.Count <> EmployeeIndex
                ' If no grid row matches, rowId keeps its value from the previous attendance row.
                If EmployeeId = CInt(ObjDataView.Item(EmployeeIndex).Item("EmployeeId")) Then
                    rowId = EmployeeIndex
                    Exit While
                End If
                EmployeeIndex = EmployeeIndex + 1
            End While
            ' The day comes from formatting the date with "dd" and converting to an integer, so
            ' "07" becomes 7 and selects "d7". IndexOf returns -1 when no such column exists.
            ColumnIndex = ObjDataView.Table.Columns.IndexOf("d" & CInt(CDate(objdvEmployeeAttendence(Counter).Item("AttendanceDate")).ToString("dd")))

            ObjDataView(rowId)(ColumnIndex) = objdvEmployeeAttendence(Counter).Item("OverTime")
            If objdvEmployeeAttendence(Counter).Item("OverTimeE") <> -1 Then
                ObjDataView(rowId)(ColumnIndex) = ObjDataView(rowId)(ColumnIndex) & "¹"
            End If
            Counter = Counter + 1
        End While

    End Sub

    ''' <summary>
    ''' Collects the attendance log ids of the selected non-empty day cells and opens
    ''' frmUpdateOverTime modally with them. If the dialog reports IsDirty, it reloads the grid and
    ''' reselects the same cells.
    ''' </summary>
    Private Sub UpdateOverTimeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateOverTimeToolStripMenuItem.Click
        Dim counter As Int32 = 0
        Dim objError As New Data.Common.ErrorObj
        Dim AttLogId As Int32
        SelectcellsrowIndex = New Collections.ArrayList
        SelectcellsColumnIndex = New Collections.ArrayList
        Dim aList As New Collections.ArrayList
        While dg_EmployeeOTRegister.SelectedCells.Count > counter
            ' Columns 0 to 2 are not day columns; only indexes above 2 map to dates.
            If dg_EmployeeOTRegister.SelectedCells(counter).ColumnIndex > 2 Then

                ' Empty day cells are skipped for the lookup, but their positions are still
                ' recorded below for reselection.
                If dg_EmployeeOTRegister.SelectedCells(counter).Value <> Nothing Then
                    Dim AttDate As DateTime
                    Dim EmpId As Int32 = CInt(dg_EmployeeOTRegister.Rows(dg_EmployeeOTRegister.SelectedCells(counter).RowIndex).Cells("Id").Value)
                    ' The grid column index minus 2 is the day of month, e.g. column 3 is day 1
                    ' and column 17 is day 15. Year and Month hold the values the grid was last
                    ' loaded with, not the current drop-down selection.
                    Dim attendenceDate As String = Year & "-" & Month & "-" & dg_EmployeeOTRegister.SelectedCells(counter).ColumnIndex - 2
                    AttDate = CDate(attendenceDate)
                    ' Any lookup error ends the whole action before the dialog opens.
                    AttLogId = Manage.AttendenceManagement.GetAttLogIdByEmployeeIdAndAttDate(EmpId, AttDate, objError)
                    If objError.Message <> "" Then
                        MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    ' Comparing an Int32 with Nothing means comparing with 0, so a lookup that
                    ' returns 0 adds no id.
                    If AttLogId <> Nothing Then
                        aList.Add(AttLogId)
                    End If
                End If
                SelectcellsrowIndex.Add(dg_EmployeeOTRegister.SelectedCells(counter).RowIndex)
                SelectcellsColumnIndex.Add(dg_EmployeeOTRegister.SelectedCells(counter).ColumnIndex)
            End If
            counter = counter + 1
        End While
        ' With no id collected there is nothing to update, so the dialog is never shown.
        If aList.Count = 0 Then
            MessageBox.Show("No Records Are Available", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim obj As New frmUpdateOverTime
        obj.Owner = Me
        obj.arrAttendenceLogId = aList
        obj.ShowDialog()
        If obj.IsDirty Then
            Call PopulateDataGrid()
            counter = 0
            dg_EmployeeOTRegister.ClearSelection()
            While SelectcellsrowIndex.Count > counter
                ' Reselects cells by their stored indexes. This points at the same cells only if
                ' the reload returns the rows in the same order.
                dg_EmployeeOTRegister.Rows(CInt(SelectcellsrowIndex(counter))).Cells(SelectcellsColumnIndex(counter)).Selected = True
                counter = counter + 1
            End While
        End If

    End Sub

    Private Sub btn_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Export.Click

        Dim strFolderPath As String = ""
        If Not fbd.ShowDialog() = DialogResult.OK Then
            Exit Sub
        End If
        If fbd.SelectedPath <> "" Then
            strFolderPath = fbd.SelectedPath
        End If

        Dim i, j As Int32
        Dim dtSourceNew As New DataTable
        ' Only visible grid columns become table columns, so day columns hidden for a short month
        ' are left out.
        For i = 0 To dg_EmployeeOTRegister.ColumnCount - 1
            If dg_EmployeeOTRegister.Columns(i).Visible = True Then
                Dim dc As New DataColumn
                dc.Caption = dg_EmployeeOTRegister.Columns(i).HeaderText
                dc.ColumnName = dg_EmployeeOTRegister.Columns(i).Name
                dtSourceNew.Columns.Add(dc)
            End If
        Next
        For j = 0 To dg_EmployeeOTRegister.RowCount - 1
            Dim dr As DataRow
            dr = dtSourceNew.NewRow()
            For i = 0 To dg_EmployeeOTRegister.Columns.Count - 1

                If dtSourceNew.Columns.Contains(dg_EmployeeOTRegister.Columns(i).Name) Then
                    ' Cells are copied by column name, skipping any grid column that was not added
                    ' above.
                    dr(dg_EmployeeOTRegister.Columns(i).Name) = dg_EmployeeOTRegister.Rows(j).Cells(i).Value
                End If
            Next
            dtSourceNew.Rows.Add(dr)
        Next

        ' The file name is "OTRegister_ " followed by the month's display text, for example
        ' "OTRegister_ Mar.csv". If the user declines to replace an existing file, nothing is
        ' written.
        If System.IO.File.Exists(strFolderPath & "\OTRegister_ " & drp_Month.Text & ".csv") Then
            If MessageBox.Show("OTRegister.csv Already exists.Do you want to replace?", "Export", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                Export(strFolderPath & "\OTRegister_ " & drp_Month.Text & ".csv", dtSourceNew)
                MessageBox.Show("OT Register Details Exported Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            Export(strFolderPath & "\OTRegister_ " & drp_Month.Text & ".csv", dtSourceNew)
            MessageBox.Show("OT Register Details Exported Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' Writes the header as unquoted column names joined by commas, then one line per row. The file
    ''' is overwritten, not appended to, and uses the system's default encoding.
    ''' </summary>
    Public Sub Export(ByVal path As String, ByVal table As DataTable)

        '/// Open the file
        Dim writer As New System.IO.StreamWriter(path, False, System.Text.Encoding.[Default])

        '/// Write the column titles
        Dim delimiter As String = ""
        For Each column As DataColumn In table.Columns
            writer.Write(delimiter)
            writer.Write(column.ColumnName)
            delimiter = ","
        Next
        writer.WriteLine()

        '/// Write the data
        For Each row As DataRow In table.Rows
            delimiter = ""
            For Each value As Object In row.ItemArray
                writer.Write(delimiter)
                ' String values are wrapped in quotes with any inner quote doubled, so the text
                ' a"b is written as "a""b". Other values are written as their plain text.
                If TypeOf value Is String Then
                    writer.Write(""""c)
                    writer.Write(CStr(value).Replace("""", """"""))
                    writer.Write(""""c)
                Else
                    writer.Write(value)
                End If
                delimiter = ","
            Next
            writer.WriteLine()
        Next

        '/// Close the file
        writer.Close()

    End Sub 'CSV

    ''' <summary>
    ''' Only the EmployeeCode header changes the sort; clicks on any other header do nothing here.
    ''' </summary>
    Private Sub dg_EmployeeOTRegister_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dg_EmployeeOTRegister.ColumnHeaderMouseClick
        ' AscDssc is toggled before PopulateDataGrid runs, so each click loads with the order it
        ' has just chosen.
        If dg_EmployeeOTRegister.Columns(e.ColumnIndex).Name = "EmployeeCode" Then
            If AscDssc = " ASC" Then
                AscDssc = " DESC"
            Else
                AscDssc = " ASC"
            End If
            PopulateDataGrid()

        End If

    End Sub

    ''' <summary>
    ''' Enables the menu as soon as one selected cell is a non-empty day cell (column index above
    ''' 2). It stays disabled when every selected cell is empty or in the first three columns, or
    ''' when nothing is selected.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        Dim counter As Integer = 0
        If dg_EmployeeOTRegister.SelectedCells.Count() > 0 Then
            While dg_EmployeeOTRegister.SelectedCells.Count() <> counter
                If dg_EmployeeOTRegister.SelectedCells(counter).Value = Nothing Or dg_EmployeeOTRegister.SelectedCells(counter).ColumnIndex <= 2 Then
                    ContextMenuStrip1.Enabled = False
                    counter = counter + 1
                Else
                    ContextMenuStrip1.Enabled = True
                    Exit While
                End If
            End While
        Else
            ContextMenuStrip1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Collects ids exactly as the update handler does, then passes them straight to
    ''' DeletePreservedOverTime without a dialog. On success it reloads the grid and reselects the
    ''' same cells.
    ''' </summary>
    Private Sub DeOverTimeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeOverTimeToolStripMenuItem.Click
        Dim counter As Int32 = 0
        SelectcellsrowIndex = New Collections.ArrayList
        SelectcellsColumnIndex = New Collections.ArrayList
        Dim objError As New Data.Common.ErrorObj
        Dim AttLogId As Int32
        Dim aList As New Collections.ArrayList
        While dg_EmployeeOTRegister.SelectedCells.Count > counter
            If dg_EmployeeOTRegister.SelectedCells(counter).ColumnIndex > 2 Then

                If dg_EmployeeOTRegister.SelectedCells(counter).Value <> Nothing Then
                    Dim AttDate As DateTime
                    Dim EmpId As Int32 = CInt(dg_EmployeeOTRegister.Rows(dg_EmployeeOTRegister.SelectedCells(counter).RowIndex).Cells("Id").Value)
                    ' The same mapping as in the update handler: column index minus 2 is the day
                    ' within the Year and Month last loaded.
                    Dim attendenceDate As String = Year & "-" & Month & "-" & dg_EmployeeOTRegister.SelectedCells(counter).ColumnIndex - 2
                    AttDate = CDate(attendenceDate)
                    AttLogId = Manage.AttendenceManagement.GetAttLogIdByEmployeeIdAndAttDate(EmpId, AttDate, objError)
                    If objError.Message <> "" Then
                        MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    If AttLogId <> Nothing Then
                        aList.Add(AttLogId)
                    End If
                End If
                SelectcellsrowIndex.Add(dg_EmployeeOTRegister.SelectedCells(counter).RowIndex)
                SelectcellsColumnIndex.Add(dg_EmployeeOTRegister.SelectedCells(counter).ColumnIndex)
            End If
            counter = counter + 1
        End While
        If aList.Count = 0 Then
            MessageBox.Show("No Records Are Available", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' A fresh error object, so a message left over from the lookups is not read as a delete
        ' failure.
        objError = New Data.Common.ErrorObj

        Call Manage.AttendenceManagement.DeletePreservedOverTime(aList, objError)
        If objError.Message = "" Then
            Call PopulateDataGrid()
            counter = 0
            dg_EmployeeOTRegister.ClearSelection()
            While SelectcellsrowIndex.Count > counter
                dg_EmployeeOTRegister.Rows(CInt(SelectcellsrowIndex(counter))).Cells(SelectcellsColumnIndex(counter)).Selected = True
                counter = counter + 1
            End While

        Else
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' A location change reloads the grid at once, like the other drop-downs; the department list
    ''' and text boxes take effect only through the Filter or Go buttons.
    ''' </summary>
    Private Sub drp_Location_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Location.SelectedIndexChanged
        Call PopulateDataGrid()
    End Sub
End Class
