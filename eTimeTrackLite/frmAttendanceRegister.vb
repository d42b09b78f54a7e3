' Builds a monthly attendance register, with one grid row per employee that matches the filter
' controls and one column per day of the chosen month holding that day's status code. On load the
' form fills the month, year and filter lists, selects every department, and only then sets
' InitialgridCallFlag. Until that flag is set, PopulateDataGrid does nothing, so change events
' raised while the lists bind are ignored. PopulateDataGrid gets a filter string from
' GenerateFilterExpression and fetches employees into a DataView. It then adds d1..dN day columns
' and calls LoadAttendence, which writes each attendance status into the matching employee row and
' day column. Export copies the visible grid columns into a DataTable and writes it as a CSV file.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Utilities
Public Class frmAttendanceRegister
    ''' <summary>
    ''' Shared error holder: after each library call the code checks its Message and stops, showing
    ''' a message box, when the text is not empty.
    ''' </summary>
    Dim objError As ErrorObj = New ErrorObj
    ''' <summary>
    ''' GenerateFilterExpression appends to this field instead of a local, so PopulateDataGrid must
    ''' clear it first or conditions from earlier refreshes would pile up.
    ''' </summary>
    Dim FilterExpression As String = ""
    ''' <summary>
    ''' Stays False until Load has bound every list, so PopulateDataGrid ignores the
    ''' SelectedIndexChanged events that binding raises.
    ''' </summary>
    Dim InitialgridCallFlag As Boolean = False
    Dim FilterFlag As Boolean = False
    ''' <summary>
    ''' Sort direction handed to the employee query, switched between " ASC" and " DESC" by clicking
    ''' the EmployeeCode header.
    ''' </summary>
    Dim AscDssc As String = " ASC"


    ''' <summary>
    ''' Order matters: month and year must be filled before PopulateDataGrid reads them, and
    ''' loadDefaults must run after LoadDepartment so there are departments to select. The flag is
    ''' set last, so only the final call here builds the grid.
    ''' </summary>
    Private Sub frmAttendanceRegister_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        dg_EmployeeAttendeanceRegister.AutoGenerateColumns = False

        LoadMonth()
        LoadYear()

        LoadCompany()
        LoadCategory()
        LoadDepartment()
        LoadStatus()
        LoadDesignation()
        LoadLocation()
        LoadEmployementType()

        loadDefaults()
        InitialgridCallFlag = True

        PopulateDataGrid()

    End Sub

    Private Sub btn_Go_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Go.Click
        PopulateDataGrid()
    End Sub

    Public Sub PopulateDataGrid()

        If InitialgridCallFlag Then

            objError = New ErrorObj
            Dim ObjDataView As New DataView
            FilterExpression = ""

            FilterExpression = GenerateFilterExpression()

            ' The library fills ObjDataView with employees that match the filter, limited to the
            ' user's company list and visibility setting, and passes along the current sort
            ' direction.
            EmployeeManagement.GetEmployeeDetailsWithFilterExperession(ObjDataView, Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, FilterExpression, objError, AscDssc)

            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If


            ' Day columns must exist before LoadAttendence writes into them; for example, year
            ' 2024 and month 2 give DaysInMonth 29, which adds d1 through d29.
            GeneratColumnAccordingTodate(DateTime.DaysInMonth(drp_Year.SelectedValue, drp_Month.SelectedValue), ObjDataView)
            LoadAttendence(ObjDataView, FilterExpression)

            dg_EmployeeAttendeanceRegister.DataSource = ObjDataView

            ' The count is taken from the employee view, so it counts employees, not attendance
            ' entries.
            lbl_TotalRecords.Text = "Total Records :  " & ObjDataView.Count
        End If

    End Sub

    ''' <summary>
    ''' "All" goes first as a plain string; GenerateFilterExpression compares the combo text with
    ''' "All" to skip the location condition.
    ''' </summary>
    Private Sub LoadLocation()
        objError = New ErrorObj

        Dim arrayList As New ArrayList
        arrayList.Add("All")
        Manage.EmployeeManagement.GetLocationFromEmployee(arrayList, objError)

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        drp_Location.DataSource = arrayList

    End Sub

    Public Sub LoadMonth()
        CommonFunctions.LoadMonthsDropDown(drp_Month)
    End Sub

    Public Sub LoadYear()
        CommonFunctions.LoadYearsDropDown(drp_Year)
    End Sub

    ''' <summary>
    ''' Tries days 1 to 31 as "year-month-day" strings. An impossible date such as day 30 in
    ''' February makes CDate throw, and the empty Catch skips that day. Day i+1 is colored in grid
    ''' column i+4. Saturdays and Sundays get light gray and other days white, and then the surplus
    ''' day columns are hidden.
    ''' </summary>
    Public Sub LoadWeeklyOffInDatagrid(ByRef dg As DataGridView)

        Dim TodayDate As String

        For i As Integer = 0 To 30
            TodayDate = drp_Year.SelectedValue & "-" & drp_Month.SelectedValue & "-" & i + 1
            Try
                If CDate(TodayDate).DayOfWeek = DayOfWeek.Saturday Or CDate(TodayDate).DayOfWeek = DayOfWeek.Sunday Then
                    dg.Columns(i + 4).CellTemplate.Style.BackColor = Color.LightGray
                Else
                    dg.Columns(i + 4).CellTemplate.Style.BackColor = System.Drawing.Color.White
                End If
            Catch ex As Exception

            End Try
        Next
        HideColumnAccordingTodate(DateTime.DaysInMonth(drp_Year.SelectedValue, drp_Month.SelectedValue))

    End Sub

    ''' <summary>
    ''' Columns for days 1 to 28 are never touched; only Column29 to Column31 are toggled. For 30
    ''' days, Column29 and Column30 are shown and Column31 is hidden. A value outside 28 to 31
    ''' changes nothing.
    ''' </summary>
    Public Sub HideColumnAccordingTodate(ByVal TotalDaysInDate As Integer)

        Select Case TotalDaysInDate
            Case 30
                dg_EmployeeAttendeanceRegister.Columns("Column31").Visible = False
                dg_EmployeeAttendeanceRegister.Columns("Column29").Visible = True
                dg_EmployeeAttendeanceRegister.Columns("Column30").Visible = True
            Case 28
                dg_EmployeeAttendeanceRegister.Columns("Column29").Visible = False
                dg_EmployeeAttendeanceRegister.Columns("Column30").Visible = False
                dg_EmployeeAttendeanceRegister.Columns("Column31").Visible = False
            Case 29
                dg_EmployeeAttendeanceRegister.Columns("Column29").Visible = True
                dg_EmployeeAttendeanceRegister.Columns("Column30").Visible = False
                dg_EmployeeAttendeanceRegister.Columns("Column31").Visible = False
            Case 31
                dg_EmployeeAttendeanceRegister.Columns("Column29").Visible = True
                dg_EmployeeAttendeanceRegister.Columns("Column30").Visible = True
                dg_EmployeeAttendeanceRegister.Columns("Column31").Visible = True

        End Select

    End Sub

    ''' <summary>
    ''' Columns are named "d" plus the day number; LoadAttendence finds its target cell by that
    ''' exact name.
    ''' </summary>
    Public Sub GeneratColumnAccordingTodate(ByVal TotalDaysInDate As Integer, ByRef ObjDataView As DataView)
        For i As Integer = 1 To TotalDaysInDate

            ObjDataView.Table.Columns.Add("d" & i)

        Next
    End Sub

    ''' <summary>
    ''' The first entry has Id 0 and reads "All"; GenerateFilterExpression treats a SelectedValue of
    ''' 0 as no company filter.
    ''' </summary>
    Private Sub LoadCompany()
        Dim arrayList1 As New ArrayList
        Dim obj As RecordList
        obj = New RecordList
        obj.Id = 0
        obj.Name = "All"
        arrayList1.Add(obj)

        Manage.CompanyManagement.GetCompanyNamesList(arrayList1, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If arrayList1.Count > 0 Then
                drp_Company.DataSource = arrayList1
                drp_Company.ValueMember = "Id"
                drp_Company.DisplayMember = "Name"
            End If
        End If
    End Sub

    ''' <summary>
    ''' As with companies, Id 0 stands for "All", and a nonzero choice filters by the category's
    ''' displayed name.
    ''' </summary>
    Private Sub LoadCategory()

        Dim arrayList1 As New ArrayList
        Dim obj As RecordList
        obj = New RecordList
        obj.Id = 0
        obj.Name = "All"
        arrayList1.Add(obj)

        Manage.CategoryManagement.GetCategoryNamesList(arrayList1, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If arrayList1.Count > 0 Then
                drp_category.DataSource = arrayList1
                drp_category.ValueMember = "Id"
                drp_category.DisplayMember = "Name"
            End If
        End If

    End Sub

    Private Sub LoadEmployementType()
        Dim arrayList As New ArrayList
        arrayList.Add("All")
        Manage.EmployeeManagement.GetEmployeementTypeFromEmployee(arrayList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        drp_EmploymentType.DataSource = arrayList
    End Sub

    Private Sub LoadDesignation()
        Dim arrayList As New ArrayList
        arrayList.Add("All")
        Manage.EmployeeManagement.GetDesignationFromEmployee(arrayList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        drp_designation.DataSource = arrayList
    End Sub

    ''' <summary>
    ''' There is no "All" entry here. loadDefaults selects every item instead, and the selected Ids
    ''' become an IN list in the filter.
    ''' </summary>
    Private Sub LoadDepartment()

        Dim arrayList1 As New ArrayList

        Manage.DepartmentManagement.GetDepartmentNamesList(arrayList1, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If arrayList1.Count > 0 Then
                lst_Department.DataSource = arrayList1
                lst_Department.ValueMember = "Id"
                lst_Department.DisplayMember = "Name"
            End If
        End If
    End Sub

    ''' <summary>
    ''' The list has no "All" item, so the status comparison in GenerateFilterExpression never
    ''' matches "All" and a status condition is always added.
    ''' </summary>
    Private Sub LoadStatus()
        Dim arrayStatus() As String = {"Working", "Resigned"}
        drp_status.DataSource = arrayStatus
    End Sub

    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click
        PopulateDataGrid()
    End Sub

    ''' <summary>
    ''' Reset only restores departments and clears the code and name boxes; the other drop-downs
    ''' keep their current choice.
    ''' </summary>
    Private Sub btn_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_reset.Click
        loadDefaults()
        PopulateDataGrid()
    End Sub

    Public Sub loadDefaults()

        For i As Integer = 0 To lst_Department.Items.Count - 1
            Me.lst_Department.SetSelected(i, True)
        Next

        Me.txt_EmployeeCode.Text = ""
        Me.txt_EmployeeName.Text = ""
    End Sub

    ''' <summary>
    ''' Each condition ends in "and", and the closing " EmployeeId &gt;0 " ends the chain so no
    ''' "and" is left dangling. For example, code A'1 (not exact), departments 3 and 5 and status
    ''' Working give " EmployeeCode Like '%A''1%' and  DepartmentId In(3,5) and  EmployeesStatus =
    ''' 'Working' And  EmployeeId &gt;0 ". Single quotes are doubled so names with apostrophes stay
    ''' inside the quoted literal.
    ''' </summary>
    Public Function GenerateFilterExpression() As String

        ' Exact mode trims the code and tests with =, while the default mode wraps the untrimmed
        ' text in % wildcards for Like.
        If chk_IsEmpExact.Checked = False Then
            If Trim(Me.txt_EmployeeCode.Text) <> "" Then
                FilterExpression += " EmployeeCode Like '%" + Me.txt_EmployeeCode.Text.Replace("'", "''") + "%' and "
            End If
        Else
            If Trim(Me.txt_EmployeeCode.Text) <> "" Then
                FilterExpression += " EmployeeCode = '" + Trim(Me.txt_EmployeeCode.Text).Replace("'", "''") + "' and "
            End If
        End If

        If Trim(Me.txt_EmployeeName.Text) <> "" Then
            FilterExpression += " EmployeeName Like '%" + Me.txt_EmployeeName.Text.Replace("'", "''") + "%' and "
        End If

        If Me.lst_Department.SelectedItems.Count <> 0 Then
            Dim arrDeptId As String = ""
            Dim i As Integer = 0
            ' Builds a comma-joined Id list; for Ids 3 and 5 it builds "3,5,", and the Substring
            ' below drops the trailing comma to give "3,5".
            While Me.lst_Department.SelectedItems.Count > i
                arrDeptId = arrDeptId & "" & DirectCast(Me.lst_Department.SelectedItems.Item(i), RecordList).Id & ","
                i += 1
            End While
            arrDeptId = arrDeptId.Substring(0, arrDeptId.Length - 1)
            FilterExpression += " DepartmentId In(" + arrDeptId + ") and "
        End If


        ' 0 is the Id of the "All" record added in LoadCompany.
        If drp_Company.SelectedValue <> 0 Then
            FilterExpression += " CompanyId=" & drp_Company.SelectedValue & " and "

        End If

        If drp_category.SelectedValue <> 0 Then
            ' Matches on the category's displayed name through CategorySName rather than its Id.
            FilterExpression += "  CategorySName= '" & drp_category.Text.ToString().Replace("'", "''") & "' and "
        End If

        If drp_status.SelectedItem <> "All" Then
            FilterExpression += " EmployeesStatus = '" + Replace(drp_status.SelectedItem, "'", "''") + "' And "
        End If

        If drp_EmploymentType.SelectedItem <> "All" Then
            FilterExpression += " EmployementType = '" + Replace(drp_EmploymentType.SelectedItem, "'", "''") + "' And "
        End If

        ' Designation and location use the combo text, because their lists are plain strings with
        ' no Id.
        If drp_designation.Text <> "All" Then
            FilterExpression += " Designation = '" + drp_designation.Text.Replace("'", "''") + "' And "
        End If

        If drp_Location.Text <> "All" Then
            FilterExpression += " Location = '" + drp_Location.Text.Replace("'", "''") + "' And "
        End If

        FilterExpression += " EmployeeId >0 "
        Return FilterExpression
    End Function

    ''' <summary>
    ''' Each filter drop-down rebuilds the grid as soon as its choice changes, relying on
    ''' InitialgridCallFlag to stay inactive during load.
    ''' </summary>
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
    ''' Fetches every attendance entry for the selected month with the same filter, then places each
    ''' one in the employee view. For each entry it scans the employee rows for a matching
    ''' EmployeeId (colIndex walks rows despite its name) and then picks the day column. The cost
    ''' grows with attendance entries times employees.
    ''' </summary>
    Private Sub LoadAttendence(ByRef ObjDataView As DataView, ByVal FilterExpression As String)
        objError = New ErrorObj
        Dim ObjDataView1 As DataView
        Dim rowIndex As Integer = 0
        Dim colIndex As Integer
        Dim dataGridRowIndex As Integer = 0
        Dim DatatgridColIndex As Integer = 0
        ObjDataView1 = New DataView
        ' The date is built from the text "year month 1", for example "2024 3 1", and converted to
        ' DateTime; Todate uses the month's last day in the same way.
        Dim FromDate As DateTime = drp_Year.SelectedValue & " " & drp_Month.SelectedValue & " 1"
        Dim Todate As DateTime = drp_Year.SelectedValue & " " & drp_Month.SelectedValue & " " & DateTime.DaysInMonth(drp_Year.SelectedValue, drp_Month.SelectedValue)
        AttendenceManagement.GetEmployeeAttendenceDetails(FromDate, Todate, ObjDataView1, Main.objLoginUser.CompanyIdList, FilterExpression, Main.objLoginUser.AccessInvisible, objError)

        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If


        While ObjDataView1.Count <> rowIndex
            Dim EmpId As Integer = ObjDataView1(rowIndex).Item("EmployeeId")
            colIndex = 0
            While ObjDataView.Count <> colIndex
                If EmpId = CInt(ObjDataView(colIndex)("EmployeeId")) Then
                    dataGridRowIndex = colIndex
                    Exit While
                End If
                colIndex = colIndex + 1
            End While

            ' The day of the month picks the column; for example, AttendanceDate 2024-03-07
            ' formats as "07", CInt makes 7, and the column is "d7".
            DatatgridColIndex = ObjDataView.Table.Columns.IndexOf("d" & CInt(CDate(ObjDataView1(rowIndex).Item("AttendanceDate")).ToString("dd")))
            ' The StatusCode is written into the employee row found above, in the view that the
            ' grid is then bound to.
            ObjDataView(dataGridRowIndex).Item(DatatgridColIndex) = ObjDataView1(rowIndex).Item("StatusCode")
            rowIndex = rowIndex + 1
        End While

    End Sub

    ''' <summary>
    ''' Only visible grid columns are exported, so day columns hidden for shorter months are left
    ''' out. The CSV header uses column names, not header text. The file is named "AttRegister_ "
    ''' plus the month text in the chosen folder.
    ''' </summary>
    Private Sub btn_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Export.Click
        Dim DialogResult As Windows.Forms.DialogResult
        Dim directoryPath As String = ""

        DialogResult = fbd.ShowDialog

        If DialogResult = Windows.Forms.DialogResult.OK Then

            If fbd.SelectedPath <> "" Then
                directoryPath = fbd.SelectedPath
            End If
            Dim i As Integer
            Dim j As Integer
            Dim dt As New DataTable
            For i = 0 To dg_EmployeeAttendeanceRegister.ColumnCount - 1
                If dg_EmployeeAttendeanceRegister.Columns(i).Visible = True Then
                    Dim dc As New DataColumn
                    dc.Caption = dg_EmployeeAttendeanceRegister.Columns(i).HeaderText
                    dc.ColumnName = dg_EmployeeAttendeanceRegister.Columns(i).Name
                    dt.Columns.Add(dc)
                End If
            Next

            For i = 0 To dg_EmployeeAttendeanceRegister.RowCount - 1
                Dim dr As DataRow = dt.NewRow
                For j = 0 To dg_EmployeeAttendeanceRegister.Columns.Count - 1
                    ' Cells are copied only for columns that made it into the table, which are the
                    ' visible ones.
                    If dt.Columns.Contains(dg_EmployeeAttendeanceRegister.Columns(j).Name) Then
                        dr(dg_EmployeeAttendeanceRegister.Columns(j).Name) = Me.dg_EmployeeAttendeanceRegister.Rows(i).Cells(j).Value
                    End If

                Next
                dt.Rows.Add(dr)
            Next

            'Checking File Exist
            If System.IO.File.Exists(directoryPath + "\AttRegister_ " + drp_Month.Text + ".csv") = True Then
                ' The prompt names AttRegister.csv, while the file checked and written includes
                ' the month text; choosing No leaves the existing file untouched.
                If MessageBox.Show("AttRegister.csv Already exists.Do you want to replace?", "Export", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Export(directoryPath + "\AttRegister_ " + drp_Month.Text + ".csv", dt)
                    MessageBox.Show("Attendance Register Details Exported Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    Exit Sub
                End If
            Else

                Export(directoryPath + "\AttRegister_ " + drp_Month.Text + ".csv", dt)
                MessageBox.Show("Attendance Register Details Exported Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

        End If
    End Sub

    ''' <summary>
    ''' Overwrites any existing file and uses the system default encoding. Only string values are
    ''' quoted, with embedded quotes doubled, so He said "x" becomes "He said ""x""". Other values
    ''' are written through their text form, so numbers and empty cells appear unquoted.
    ''' </summary>
    Sub Export(ByVal path As String, ByVal table As DataTable)
        Dim writer As New System.IO.StreamWriter(path, False, System.Text.Encoding.Default)
        Dim delimiter As String = ""
        For Each column As DataColumn In table.Columns
            writer.Write(delimiter)
            writer.Write(column.ColumnName)
            delimiter = ","
        Next
        writer.WriteLine()

        For Each row As DataRow In table.Rows
            delimiter = ""
            For Each item As Object In row.ItemArray
                writer.Write(delimiter)
                If TypeOf item Is String Then
                    writer.Write(""""c)
                    writer.Write(CStr(item).Replace("""", """"""))
                    writer.Write(""""c)
                Else
                    writer.Write(item)
                End If
                delimiter = ","
            Next
            writer.WriteLine()
        Next
        writer.Close()
    End Sub

    Private Sub dg_EmployeeOTRegister_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dg_EmployeeAttendeanceRegister.ColumnHeaderMouseClick
        If dg_EmployeeAttendeanceRegister.Columns.Item(e.ColumnIndex).Name = "EmployeeCode" Then


            ' The value in AscDssc is flipped first, and the refresh then uses the new direction.
            ' Only the EmployeeCode header triggers a sort.
            If AscDssc = " ASC" Then
                AscDssc = " DESC"
            Else
                AscDssc = " ASC"
            End If
            PopulateDataGrid()

        End If
    End Sub

    Private Sub drp_Location_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Location.SelectedIndexChanged
        PopulateDataGrid()
    End Sub
End Class
