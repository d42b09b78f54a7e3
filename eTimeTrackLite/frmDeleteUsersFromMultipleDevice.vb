Imports eTimeTrackLiteLibrary
''' <summary>
''' Form for removing the checked employees' enrollments from every checked device: the employee
''' grid is filtered from the combo boxes, and the device grid lists devices by location; btn_Delete
''' drives CreateDevice, which builds one AxCZKEM control per chosen device and hands off to
''' DeleteFromMultipleDevice.
''' </summary>
Public Class frmDeleteUsersFromMultipleDevice
    ''' <summary>
    ''' Running count of checked employee rows shown in lbl_TotalUsersCount; PopulateDatagrid resets
    ''' it to 0, select-all sets it to the row count or 0, and each checkbox click adds or subtracts
    ''' one.
    ''' </summary>
    Dim TotalSelectedUsers As Integer
    ''' <summary>
    ''' Percent the progress bar advances per deleted employee, set to 100 / number of checked
    ''' employees, so 8 employees give 12.5.
    ''' </summary>
    Dim ProgressBarIncrementValue As Double
    ''' <summary>
    ''' Accumulated percent kept as a Double so fractional steps such as 33.33 are not lost before
    ''' being rounded for the bar and label.
    ''' </summary>
    Dim ProgressBarValue As Double = 0
    ''' <summary>
    ''' Shared filter text; GenerateFilterExpression appends to whatever it already holds, so
    ''' PopulateDatagrid must clear it first.
    ''' </summary>
    Dim FilterExpression As String = ""
    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    ''' <summary>
    ''' PopulateDatagrid does nothing while this is False; it becomes True in Load only after every
    ''' combo is bound, so the change events fired by binding do not query with half-filled filters.
    ''' </summary>
    Dim InitialgridCallFlag As Boolean = False
    ''' <summary>
    ''' Sort direction suffix with its leading space, passed to the library query and toggled by
    ''' clicking the EmployeeCode header.
    ''' </summary>
    Dim AscDssc As String = " ASC"
    ''' <summary>
    ''' Index of the last control placed in eDataTransfer1; -1 means none have been created yet.
    ''' </summary>
    Dim eDatatransferNumber As Integer = 0
    Dim TotalDownloadLogsCount As Integer = 0
    Dim TotalDLogsInMachine As Integer = 0
    Dim objDownloadedDevicesList As New ArrayList()
    ''' <summary>
    ''' While True, CreateDevice's loop adds no device controls; DeleteFromMultipleDevice sets it
    ''' True at the end and CreateDevice sets it back to False afterwards.
    ''' </summary>
    Dim StopFlag As Boolean = False
    Dim AnyDeviceSelected As Boolean = False
    Dim DeviceNameRowIndex As Integer
    ''' <summary>
    ''' One device control per checked device row; each control's AccessibleName holds that row's
    ''' index in Dg_Devices so results can be written back to the right row.
    ''' </summary>
    Dim eDataTransfer1() As Axzkemkeeper.AxCZKEM
    Private Sub frmDeleteUsersFromMultipleDevice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadCompany()
        LoadCategory()
        LoadDepartment()
        LoadEmployementType()
        LoadStatus()
        LoadDesignation()
        LoadLocation()
        ' Set only after all filter combos are populated, so the single PopulateDatagrid call
        ' below is the first real employee query.
        InitialgridCallFlag = True
        PopulateDatagrid()

        ' Setting SelectedIndex to 0 inside LoadFilterLocation raises
        ' drp_FilterLocation_SelectedIndexChanged, which already fills the device grid, so the
        ' next call fills it a second time.
        LoadFilterLocation()
        PopulateDatagridDevice()
    End Sub
    Private Sub LoadLocation()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim ArraryLocationName As New ArrayList
        ' "All" is added first so it sits at index 0 and is the text GenerateFilterExpression
        ' treats as no location filter.
        ArraryLocationName.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetLocationFromEmployee(ArraryLocationName, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        Else
            drp_Location.DataSource = ArraryLocationName
        End If
    End Sub
    ''' <summary>
    ''' Fills Dg_Devices from the library, limited to the location chosen in drp_FilterLocation, and
    ''' drops the device row whose short name is Mobile before binding.
    ''' </summary>
    Private Sub PopulateDatagridDevice()
        'set datagridview with values
        Dg_Devices.AutoGenerateColumns = False
        Dim dsDetails As New DataView
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim FilterExp As String = ""
        'Appending filter Expression
        If drp_FilterLocation.Text <> "All" Then
            ' Single quotes are doubled so a location name containing an apostrophe stays a valid
            ' DataView filter literal.
            FilterExp = " DeviceLocation='" & drp_FilterLocation.Text.Replace("'", "''") & "'"
        End If
        eTimeTrackLiteLibrary.Manage.DeviceManagement.GetDeviceDetails(dsDetails, objError, "", FilterExp)
        Dim dtDevices As DataTable
        dtDevices = New DataTable()
        ' The view is copied into a standalone DataTable so a row can be removed without touching
        ' the library's view.
        dtDevices = dsDetails.ToTable()
        Try
            ' Select returns an array; when no Mobile row exists, indexing element 0 throws and
            ' the empty Catch below ignores it, leaving the table unchanged. Only the first match
            ' is removed.
            Dim dr As DataRow = dtDevices.Select("DeviceSName='Mobile'")(0)
            Dim index As Integer = dtDevices.Rows.IndexOf(dr)
            If index >= 0 Then
                dtDevices.Rows.RemoveAt(index)
            End If
        Catch ex As Exception

        End Try

        ' The error is checked only after the table is built; on error the grid keeps its previous
        ' data source.
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        Else
            Dg_Devices.DataSource = dtDevices
        End If
    End Sub
    ''' <summary>
    ''' Uses its own local objError; on a library error the combo is left without items and no
    ''' message is shown. Items are appended, so the list grows if called again.
    ''' </summary>
    Public Sub LoadFilterLocation()
        Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim objLocationList As New ArrayList
        eTimeTrackLiteLibrary.Manage.DeviceManagement.GetLocationlist(objLocationList, objError)
        If objError.Message = "" Then
            ' "All" is inserted at position 0 so PopulateDatagridDevice sees it as no location
            ' filter.
            drp_FilterLocation.Items.Insert(0, "All")
            Dim strLocation As String
            For Each strLocation In objLocationList
                drp_FilterLocation.Items.Add(strLocation)
            Next
            drp_FilterLocation.SelectedIndex = 0
        End If
    End Sub
    Private Sub LoadDesignation()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim ArraryEmployeeDesignation As New ArrayList
        ArraryEmployeeDesignation.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetDesignationFromEmployee(ArraryEmployeeDesignation, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        Else
            drp_designation.DataSource = ArraryEmployeeDesignation
        End If
    End Sub
    Private Sub LoadStatus()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        ' These literal values are compared directly in GenerateFilterExpression, and any choice
        ' other than "All" becomes a Status equality filter.
        Dim EmployeeStatus() As String = {"All", "Working", "Resigned"}
        drp_status.DataSource = EmployeeStatus
    End Sub
    Private Sub LoadCompany()

        Dim arrlCompanyName As New ArrayList
        Dim objRecordList As New eTimeTrackLiteLibrary.Data.Common.RecordList
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        ' Id 0 with name "All" is the sentinel row; GenerateFilterExpression skips the company
        ' filter whenever SelectedValue is 0.
        objRecordList.Id = 0
        objRecordList.Name = "All"
        arrlCompanyName.Add(objRecordList)
        ' The library appends companies after the sentinel, restricted by the logged-in user's
        ' company list and invisible-access setting.
        eTimeTrackLiteLibrary.Manage.CompanyManagement.GetCompanyNamesList(arrlCompanyName, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        ElseIf arrlCompanyName.Count > 0 Then
            drp_Company.DataSource = arrlCompanyName
            drp_Company.ValueMember = "Id"
            drp_Company.DisplayMember = "Name"
        End If
    End Sub
    Private Sub LoadEmployementType()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim ArrayEmployementType As New ArrayList
        ArrayEmployementType.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeementTypeFromEmployee(ArrayEmployementType, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        Else
            drp_EmployementType.DataSource = ArrayEmployementType
        End If
    End Sub
    Private Sub LoadCategory()

        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim arrlCatName As New ArrayList
        Dim objRecordList As New eTimeTrackLiteLibrary.Data.Common.RecordList
        ' Same Id 0 "All" sentinel as the company list, checked by GenerateFilterExpression.
        objRecordList.Id = 0
        objRecordList.Name = "All"
        arrlCatName.Add(objRecordList)
        eTimeTrackLiteLibrary.Manage.CategoryManagement.GetCategoryNamesList(arrlCatName, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        ElseIf arrlCatName.Count > 0 Then
            drp_category.DataSource = arrlCatName
            drp_category.ValueMember = "Id"
            drp_category.DisplayMember = "Name"
        End If

    End Sub
    Private Sub LoadDepartment()

        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim arrlDepName As New ArrayList
        Dim objRecordList As New eTimeTrackLiteLibrary.Data.Common.RecordList
        ' Same Id 0 "All" sentinel as the company list, checked by GenerateFilterExpression.
        objRecordList.Id = 0
        objRecordList.Name = "All"
        arrlDepName.Add(objRecordList)
        eTimeTrackLiteLibrary.Manage.DepartmentManagement.GetDepartmentNamesList(arrlDepName, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        ElseIf arrlDepName.Count > 0 Then
            drp_Department.DataSource = arrlDepName
            drp_Department.ValueMember = "Id"
            drp_Department.DisplayMember = "Name"
        End If

    End Sub
    ''' <summary>
    ''' Builds a DataView-style filter by appending one clause per active control, each ending in
    ''' "and", then closes with " EmployeeId &gt;0" so the last "and" always has an operand. With no
    ''' filters the result is just " EmployeeId &gt;0"; with code 12 and company 3 it becomes "
    ''' EmployeeCode Like '%12%' and  Employees.CompanyId=3 and  EmployeeId &gt;0".
    ''' </summary>
    Private Function GenerateFilterExpression() As String
        'Appending filter Expression
        If txt_EmployeeCode.Text <> "" Then
            FilterExpression = FilterExpression & " EmployeeCode Like '%" & txt_EmployeeCode.Text.Replace("'", "''") & "%' and "
        End If
        If txt_EmployeeName.Text <> "" Then
            FilterExpression = FilterExpression & " EmployeeName Like '%" & txt_EmployeeName.Text.Replace("'", "''") & "%' and "
        End If
        ' Compared with 0 because the "All" sentinel row has Id 0; any real company adds a numeric
        ' equality clause.
        If drp_Company.SelectedValue <> 0 Then
            FilterExpression = FilterExpression & " Employees.CompanyId=" & drp_Company.SelectedValue & " and "
        End If
        If drp_category.SelectedValue <> 0 Then
            ' Category is filtered by its displayed name, not by its Id.
            FilterExpression = FilterExpression & "  CategorySName= '" & drp_category.Text.ToString.Replace("'", "''") & "' and "
        End If
        If drp_Department.SelectedValue <> 0 Then
            FilterExpression = FilterExpression & "  Employees.DepartmentId= " & drp_Department.SelectedValue.ToString & " and "
        End If
        ' Status values come from the fixed list in LoadStatus, so they are inserted without quote
        ' doubling.
        If drp_status.SelectedItem <> "All" Then
            FilterExpression = FilterExpression + " Status = '" + drp_status.SelectedItem + "' And "
        End If
        If drp_designation.Text <> "All" Then
            FilterExpression = FilterExpression & " Designation = '" & drp_designation.Text.Replace("'", "''") & "'And "
        End If
        If drp_EmployementType.SelectedItem <> "All" Then
            FilterExpression = FilterExpression + " EmployementType = '" + Replace(CStr(drp_EmployementType.SelectedItem), "'", "''") + "'And "
        End If
        If drp_Location.Text <> "All" Then
            FilterExpression = FilterExpression & " Location = '" & drp_Location.Text.Replace("'", "''") & "' And "
        End If
        ' Terminating clause that consumes the trailing "and" of any earlier clause.
        FilterExpression = FilterExpression & " EmployeeId >0 "
        Return FilterExpression
    End Function
    ''' <summary>
    ''' Each combo change re-runs the employee query, but only once InitialgridCallFlag is True.
    ''' </summary>
    Private Sub drp_Company_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Company.SelectedIndexChanged
        'populate the datagrid and display the count
        PopulateDatagrid()
    End Sub
    Private Sub drp_category_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_category.SelectedIndexChanged
        PopulateDatagrid()

    End Sub
    Private Sub drp_Department_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Department.SelectedIndexChanged
        PopulateDatagrid()

    End Sub
    Private Sub drp_EmployementType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_EmployementType.SelectedIndexChanged
        PopulateDatagrid()
    End Sub
    Private Sub drp_designation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_designation.SelectedIndexChanged
        PopulateDatagrid()
    End Sub
    Private Sub drp_status_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_status.SelectedIndexChanged
        PopulateDatagrid()
    End Sub
    ''' <summary>
    ''' Re-queries employees using the current filter and sort, replaces the device password column
    ''' with Yes/No text, binds the grid and resets the selection count.
    ''' </summary>
    Private Sub PopulateDatagrid()
        If InitialgridCallFlag = True Then
            'set datagridview with values
            dgEmployeeBiometricDetails.AutoGenerateColumns = False
            Dim dsDetails As New DataView
            Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
            ' Cleared because GenerateFilterExpression appends to the existing value rather than
            ' starting fresh.
            FilterExpression = ""
            FilterExpression = GenerateFilterExpression()
            Dim blnShowInActiveEmployees As Boolean = False
            ' Inactive employees are excluded, and the library applies AscDssc as the sort
            ' direction.
            eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeeBioDetailsWithFilterExperession(dsDetails, Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, FilterExpression, objError, blnShowInActiveEmployees, "All", AscDssc)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            Else
                If Not (dsDetails.Table Is Nothing) Then
                    For rowId As Integer = 0 To dsDetails.Table.Rows.Count - 1
                        dsDetails.Table.Rows(rowId).BeginEdit()
                        ' An empty password or "0" counts as no password; anything else shows as
                        ' Yes. The underlying table is edited in place, so the grid shows text
                        ' instead of the stored value.
                        If dsDetails.Table.Rows(rowId).Item("EmployeeDevicePassword") = "" Or dsDetails.Table.Rows(rowId).Item("EmployeeDevicePassword") = "0" Then
                            dsDetails.Table.Rows(rowId).Item("EmployeeDevicePassword") = "No"
                        Else
                            dsDetails.Table.Rows(rowId).Item("EmployeeDevicePassword") = "Yes"
                        End If
                        dsDetails.Table.Rows(rowId).EndEdit()
                    Next
                End If
                dgEmployeeBiometricDetails.DataSource = dsDetails
                ' RowCount is read after binding, so it reflects the newly filtered rows.
                lbl_TotalUsersCount.Text = "Total " & dgEmployeeBiometricDetails.RowCount & " Users"
                ' The selection count restarts at 0 together with the new row set.
                TotalSelectedUsers = 0
            End If
        End If
    End Sub
    Private Sub btn_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_reset.Click
        ' Only the two text boxes are cleared; combo selections stay as they are before the
        ' re-query.
        loadDefaults()
        'display all the records
        PopulateDatagrid()
    End Sub
    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click
        'populate the datagrid and display the count
        PopulateDatagrid()
    End Sub
    Public Sub loadDefaults()
        txt_EmployeeName.Text = ""
        txt_EmployeeCode.Text = ""
    End Sub
    ''' <summary>
    ''' Writes 1 or 0 into every row's Check cell and sets TotalSelectedUsers to the row count or 0,
    ''' so the count matches without relying on click events.
    ''' </summary>
    Private Sub Chk_selectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_selectAll.CheckedChanged
        Dim i As Integer
        Dim j As Integer
        If Chk_selectAll.Checked = True Then
            j = 0
            While dgEmployeeBiometricDetails.Rows.Count() <> j
                dgEmployeeBiometricDetails.Rows(j).Cells("Check").Value = 1
                lbl_TotalUsersCount.Text = "Total " & dgEmployeeBiometricDetails.RowCount & " Users"
                TotalSelectedUsers = (dgEmployeeBiometricDetails.Rows.Count())
                j = j + 1
            End While
        Else
            i = 0
            While dgEmployeeBiometricDetails.Rows.Count() <> i
                dgEmployeeBiometricDetails.Rows(i).Cells("Check").Value = 0
                TotalSelectedUsers = 0
                i = i + 1
            End While
        End If
        lbl_TotalUsersCount.Text = "Total " & dgEmployeeBiometricDetails.RowCount & " Users" & "(" & TotalSelectedUsers & " Users Selected)"
    End Sub
    ''' <summary>
    ''' Resets the bar and both accumulators to zero; the caller must set ProgressBarIncrementValue
    ''' afterwards, which DeleteFromMultipleDevice does.
    ''' </summary>
    Sub SetInitialValuesForProgessBar()
        ProgressBar_Calculate.Value = 0
        lbl_message.Visible = True
        ProgressBar_Calculate.Visible = True
        ProgressBarIncrementValue = 0
        ProgressBarValue = 0
    End Sub
    Sub setIncrementProgessBarValues()
        ' The rounded sum is checked before adding so the bar never goes past 100; with 3 users
        ' the steps are 33.33, 66.67 and 100.0, and rounding lets the last one through.
        If Math.Round(ProgressBarValue + ProgressBarIncrementValue) <= 100 Then
            ProgressBarValue = ProgressBarValue + ProgressBarIncrementValue
            ProgressBar_Calculate.Value = CInt(ProgressBarValue)
            lbl_message.Text = Math.Round(ProgressBarValue) & " %"
            ' Lets the form repaint the bar and label while deletion runs on the UI thread.
            System.Windows.Forms.Application.DoEvents()
        End If

    End Sub
    Private Sub dgEmployeeBiometricDetails_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgEmployeeBiometricDetails.CellContentClick
        If dgEmployeeBiometricDetails.Columns(e.ColumnIndex).Name = "Check" Then
            ' EditedFormattedValue holds the checkbox's new, not yet committed state, so True
            ' means the click just checked it (+1) and False means it just unchecked it (-1).
            If CBool(dgEmployeeBiometricDetails.Item(e.ColumnIndex, e.RowIndex).EditedFormattedValue) = True Then
                TotalSelectedUsers = TotalSelectedUsers + 1
            Else
                TotalSelectedUsers = TotalSelectedUsers - 1
            End If

            lbl_TotalUsersCount.Text = "Total " & dgEmployeeBiometricDetails.RowCount & " Users" & "(" & TotalSelectedUsers & " Users Selected)"
        End If
    End Sub
    Private Sub dgEmployeeBiometricDetails_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgEmployeeBiometricDetails.ColumnHeaderMouseClick
        ' Only the EmployeeCode header toggles the sort; the re-query passes the new direction to
        ' the library instead of sorting the grid locally.
        If dgEmployeeBiometricDetails.Columns(e.ColumnIndex).Name = "EmployeeCode" Then
            If AscDssc = " ASC" Then
                AscDssc = " DESC"
            Else
                AscDssc = " ASC"
            End If
            PopulateDatagrid()
        End If

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub chk_ListEmployeesWithBiometricsDetails_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PopulateDatagrid()
    End Sub
    Private Sub chk_All_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_All.CheckedChanged
        If chk_All.Checked = True Then
            CheckAllCheckBoxes(True)
        Else
            CheckAllCheckBoxes(False)
        End If

    End Sub
    ''' <summary>
    ''' Writes the given value into the Check1 cell of every device row.
    ''' </summary>
    Sub CheckAllCheckBoxes(ByVal status As Boolean)
        Dim i As Integer
        For i = 0 To Dg_Devices.Rows.Count - 1
            Dg_Devices.Item("Check1", i).Value = status
        Next
    End Sub


    ''' <summary>
    ''' Disposes the controls from any previous run, creates one device control for each checked
    ''' device row that has a connection type, then runs the deletion; it stops with a message when
    ''' no device qualifies.
    ''' </summary>
    Public Sub CreateDevice()
        Application.DoEvents()
        TotalDownloadLogsCount = 0
        AnyDeviceSelected = False

        If eDataTransfer1 IsNot Nothing Then
            For Each oldDevice As Axzkemkeeper.AxCZKEM In eDataTransfer1
                If oldDevice IsNot Nothing Then
                    ' Old controls are removed from the form before disposal so repeated runs do
                    ' not accumulate controls.
                    Me.Controls.Remove(oldDevice)
                    oldDevice.Dispose()
                End If
            Next
            eDataTransfer1 = Nothing
        End If
        ' Reset to -1 so the first qualifying device lands at index 0.
        eDatatransferNumber = -1
        For i As Integer = 0 To Dg_Devices.Rows.Count - 1
            If Dg_Devices.Item("Check1", i).Value = True And Dg_Devices.Item("ConnectionType", i).Value <> "" And StopFlag = False Then
                eDatatransferNumber = eDatatransferNumber + 1
                AnyDeviceSelected = True
                ' The array grows by one slot per qualifying device, keeping the controls already
                ' created.
                ReDim Preserve eDataTransfer1(eDatatransferNumber)

                eDataTransfer1(eDatatransferNumber) = New Axzkemkeeper.AxCZKEM
                ' The grid row index is stored as text and read back with CInt in
                ' DeleteFromMultipleDevice to locate that device's row.
                eDataTransfer1(eDatatransferNumber).AccessibleName = i
                ' Creation is forced before the control is added, so its device methods can be
                ' called straight away.
                eDataTransfer1(eDatatransferNumber).CreateControl()
                Me.Controls.Add(eDataTransfer1(eDatatransferNumber))
            End If
        Next
        Application.DoEvents()
        If AnyDeviceSelected = False Then
            MessageBox.Show("Please select any Device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Passing False keeps the device checkboxes and chk_All editable.
            EnableDisableCheckBoxes(False)
            Exit Sub
        End If

        ' Runs only when eDataTransfer1 holds at least one control, which DeleteFromMultipleDevice
        ' needs because it reads eDataTransfer1.Length.
        DeleteFromMultipleDevice()
        EnableDisableCheckBoxes(False)
        StopFlag = False
    End Sub
    ''' <summary>
    ''' Writes a status text into one device grid cell; the cell is first set to DBNull so the new
    ''' text is always assigned as a change, and Refresh repaints at once because the work runs
    ''' between DoEvents calls.
    ''' </summary>
    Sub DisplayMessage(ByVal RowIndex As Integer, ByVal ColumnName As String, ByVal Cellvalue As String)
        SyncLock (Dg_Devices)
            Dg_Devices.Rows(RowIndex).Cells(ColumnName).Value = DBNull.Value
            Dg_Devices.Rows(RowIndex).Cells(ColumnName).Value = Cellvalue
            Dg_Devices.Refresh()
        End SyncLock
    End Sub
    Sub AddDeviceStatus(ByVal DeviceId As Integer, ByVal DeviceStatus As String)
        Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        ' Records the device status through the library; the error object is not examined, so a
        ' failed write does not interrupt the device loop.
        eTimeTrackLiteLibrary.Manage.DeviceManagement.AddDeviceStatus(DeviceId, DeviceStatus, objError)
    End Sub
    ''' <summary>
    ''' For each created control, in order: connect by TCP/IP or USB, check the device's activation
    ''' code, and delete the checked employees from the device. Each device gets a status in its
    ''' grid row, and the per-device counts are collected into a text shown in a popup at the end.
    ''' </summary>
    Sub DeleteFromMultipleDevice()
        Dim Form As frmPopupResult
        Dim IpAddress As String
        Dim ConnectionType As String
        Dim CommKey As String
        Dim CommKeyNumber As Integer
        Dim DeviceId As Integer
        Dim strResult As String
        Dim blnconnected As Boolean = False
        Dim ProductCode As String
        Dim DeviceName As String = ""
        Dim iRowIndex As Integer = 0
        Dim result1 As String = ""
        Dim eDatatransfercount As Integer = 0

        ' The counter is advanced at the bottom of the loop, or by hand on the early Continue
        ' path, so every device is visited once.
        While eDatatransfercount < eDataTransfer1.Length
            Application.DoEvents()
            iRowIndex = CInt(eDataTransfer1(eDatatransfercount).AccessibleName)
            DisplayMessage(iRowIndex, "Status", "Connecting...")
            IpAddress = Dg_Devices.Item("IpAddress", iRowIndex).Value
            ConnectionType = Dg_Devices.Item("ConnectionType", iRowIndex).Value
            CommKey = Dg_Devices.Item("CommKey", iRowIndex).Value
            Try
                If ConnectionType = "Tcp/IP" Then
                    ' A CommKey of "" or "0" means password 0; a non-numeric key makes CInt throw,
                    ' which the outer Catch records as offline.
                    If CommKey <> "" And CommKey <> "0" Then
                        CommKeyNumber = CInt(CommKey)
                        eDataTransfer1.GetValue(eDatatransfercount).SetCommPassword(CommKeyNumber)
                    Else
                        eDataTransfer1.GetValue(eDatatransfercount).SetCommPassword(0)
                    End If
                    ' Connects to the row's IP address on port 4370.
                    blnconnected = eDataTransfer1.GetValue(eDatatransfercount).Connect_Net(IpAddress, 4370)
                    eDataTransfer1.GetValue(eDatatransfercount).GetProductCode(1, ProductCode)
                    ' Only a connected device whose trimmed product code equals this literal goes
                    ' on; any other is disconnected, marked failed in the grid with no status
                    ' record, and skipped.
                    If blnconnected = True And Trim(ProductCode) = "x 2008" Then
                    Else
                        eDataTransfer1.GetValue(eDatatransfercount).Disconnect()
                        blnconnected = False
                        DisplayMessage(iRowIndex, "Status", " S Device Error , Failed to Connect device")
                        ' Advanced here because Continue While bypasses the increment at the
                        ' bottom of the loop.
                        eDatatransfercount = eDatatransfercount + 1
                        Continue While
                    End If
                Else
                    ' The USB path has no product code check.
                    blnconnected = eDataTransfer1.GetValue(eDatatransfercount).Connect_USB(1)
                End If

                Application.DoEvents()
                Dim machineConnected As Boolean = False
                Dim strSerialNumber As String = ""
                Dim DeviceActivationCodeInDB As String = ""
                DeviceActivationCodeInDB = Dg_Devices.Item("DeviceActivationCode", iRowIndex).Value
                DeviceId = Dg_Devices.Item("Id", iRowIndex).Value

                If blnconnected = True Then
                    Dim objErrornew As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
                    Dim ActualSerialNumber As String = ""
                    Dim Message As String = ""

                    strSerialNumber = ""
                    ActualSerialNumber = ""

                    ' The device serial number feeds both the request table sent to the activation
                    ' service and the library's computed activation code.
                    eDataTransfer1.GetValue(eDatatransfercount).GetSerialNumber(1, strSerialNumber)
                    Dim dtActivationCode_1 As New DataTable("SourceTableName")
                    eTimeTrackLiteLibrary.Manage.DeviceManagement.CreateMetaDatatableForDeviceActivationService(dtActivationCode_1, strSerialNumber, Main.ObjMasterSettings)

                    eTimeTrackLiteLibrary.Manage.DeviceManagement.GetActualDeviceActivationCode(strSerialNumber, ActualSerialNumber)

                    ' When the stored code already matches the computed one, the service is not
                    ' called and Message is set to a non-empty marker.
                    If DeviceActivationCodeInDB <> ActualSerialNumber Then
                        Try
                            Dim objGateControl As New eTimeTrackLite.DeviceActivationReference.DeviceActivationCodeWebService
                            ' Timeout is in milliseconds, so the service call gives up after 10
                            ' seconds.
                            objGateControl.Timeout = 10000
                            Message = objGateControl.CheckForDeviceActivationCode(dtActivationCode_1, DeviceActivationCodeInDB)
                            If DeviceActivationCodeInDB <> "" Then
                                ' The code held in DeviceActivationCodeInDB after the service call
                                ' is saved for this device, but only when it is not empty.
                                eTimeTrackLiteLibrary.Manage.DeviceManagement.UpdateDeviceActivationCodeByDeviceId(DeviceId, DeviceActivationCodeInDB, objErrornew)
                            End If

                        Catch ex As Exception
                            ' Any failure of the service call, including a timeout, leaves Message
                            ' empty.
                            Message = ""
                        End Try
                    Else
                        Message = "Already exists in DB"
                    End If


                    ' A non-empty Message requires the stored code to equal the code computed
                    ' again from the serial number; an empty Message sets machineConnected
                    ' directly.
                    If Message <> "" Then

                        eTimeTrackLiteLibrary.Manage.DeviceManagement.GetActualDeviceActivationCode(strSerialNumber, ActualSerialNumber)
                        If DeviceActivationCodeInDB = ActualSerialNumber Then
                            machineConnected = True
                        End If

                    Else
                        machineConnected = True
                    End If

                End If


                DeviceName = Dg_Devices.Item("DeviceSName", iRowIndex).Value
                If blnconnected = False Then
                    ' Connection failures are recorded both in the status store and in the grid
                    ' row.
                    AddDeviceStatus(DeviceId, "offline")
                    DisplayMessage(iRowIndex, "Status", "Unable to connect the device")
                Else
                    AddDeviceStatus(DeviceId, "online")
                    DisplayMessage(iRowIndex, "Status", "Machine Connected")

                    If machineConnected = True Then
                        Dim rowId As Integer = 0
                        Dim RecordSelected As Integer = 0

                        ' Counts the checked employee rows, and that count sets the size of each
                        ' progress step.
                        While rowId < dgEmployeeBiometricDetails.Rows.Count
                            If dgEmployeeBiometricDetails.Rows(rowId).Cells("Check").EditedFormattedValue = True Then
                                Try
                                    FilterExpression = FilterExpression + dgEmployeeBiometricDetails.Rows(rowId).Cells("EmployeeId").Value.ToString + ","
                                    RecordSelected = RecordSelected + 1
                                Catch ex As Exception

                                End Try
                            End If
                            rowId = rowId + 1
                        End While
                        SetInitialValuesForProgessBar()
                        System.Windows.Forms.Application.DoEvents()
                        If RecordSelected > 0 Then
                            Application.DoEvents()
                            ProgressBarIncrementValue = 100
                            ' Each deleted employee advances the bar by an equal share, so 8
                            ' employees give 12.5 per step.
                            ProgressBarIncrementValue = 100 / RecordSelected
                            ' Privilege 0 is passed, but the called function reads each row's own
                            ' privilege; strResult receives the deleted count followed by a tab.
                            DeleteOrModifyPrivilegeOfUsersFromDevice("Delete User", 0, strResult, eDataTransfer1.GetValue(eDatatransfercount))
                            ' Adds one line per device: its name, two tabs, then the count from
                            ' strResult.
                            result1 = result1 + vbCrLf + DeviceName + vbTab & vbTab & strResult

                        Else
                            ' With no employee checked, the run stops for all remaining devices:
                            ' this device is disconnected, and no popup is shown and StopFlag is
                            ' not set.
                            MessageBox.Show("Please select any employee to delete.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            eDataTransfer1.GetValue(eDatatransfercount).Disconnect()
                            Exit Sub
                        End If
                        eDataTransfer1.GetValue(eDatatransfercount).Disconnect()
                        ' The control is hidden once its device has been handled.
                        eDataTransfer1(eDatatransfercount).Visible = False
                    Else
                        ' Reached when the device connected but the activation check failed, so no
                        ' employees are deleted from it.
                        AddDeviceStatus(DeviceId, "W Device Error , Failed to Connect device.")
                        DisplayMessage(iRowIndex, "Status", "W Device Error , Failed to Connect device.")
                    End If
                End If
                Application.DoEvents()
            Catch ex As Exception
                Application.DoEvents()
                ' Disconnecting is attempted only if a connection was made, and its own failure is
                ' ignored so the status can still be recorded.
                If blnconnected Then
                    Try
                        eDataTransfer1.GetValue(eDatatransfercount).Disconnect()
                    Catch
                    End Try
                End If
                AddDeviceStatus(DeviceId, "offline")

                DisplayMessage(iRowIndex, "Status", "Unable to connect the device")
            End Try
            eDatatransfercount = eDatatransfercount + 1
        End While
        ' Prepends the header line, so the popup text reads as a table of device name and users
        ' deleted.
        result1 = "Device Name" + vbTab & "Users" & vbTab & result1 & vbCrLf & vbCrLf
        result1 = result1 & vbCrLf & vbCrLf & "Please restart device for accurate updates." & vbCrLf
        Form = New frmPopupResult
        Form.Text = "Delete Users From Selected Device"
        ' Owned by this form and shown modally, so the caller waits until the result popup is
        ' closed.
        Form.Owner = Me
        Form.strResult = result1
        Form.ShowDialog()
        EnableDisableCheckBoxes(False)
        StopFlag = True
    End Sub
    ''' <summary>
    ''' Applies Action ("Delete User" or "Modify Privilege") to every checked employee row on one
    ''' connected device, advancing the progress bar per row. strResult receives the success count
    ''' plus a tab. It returns True whenever it finishes, and a failing row is skipped silently.
    ''' </summary>
    Function DeleteOrModifyPrivilegeOfUsersFromDevice(ByVal Action As String, ByVal PrivilegId As Integer, ByRef strResult As String, ByVal eDataTransfer As Axzkemkeeper.AxCZKEM) As Boolean
        Dim FPVersion As String = ""
        Dim FirmWareVersion As String = ""
        Dim IsTFTMachine As Boolean = False
        Dim IsFaceMachine As Boolean = False
        Dim FaceFunc As String = ""
        Dim result As String
        Try
            ' Each option read sits in its own Try, so a device that does not support the option
            ' still proceeds.
            eDataTransfer.GetSysOption(1, "~ZKFPVersion", FPVersion)
        Catch ex As Exception
            'If the eDataTransfer control is classic biometrics it will throw exception
        End Try
        Try
            eDataTransfer.GetSysOption(1, "FaceFunOn", FaceFunc)
        Catch ex As Exception

        End Try
        Try
            eDataTransfer.GetFirmwareVersion(1, FirmWareVersion)
        Catch ex As Exception

        End Try
        ' Not wrapped in a Try, so a failure here leaves the function and is caught by the
        ' caller's handler.
        IsTFTMachine = eDataTransfer.IsTFTMachine(1)
        If FaceFunc IsNot Nothing Then
            If Not FaceFunc = "" And FaceFunc = "1" Then
                IsFaceMachine = True
            End If
        End If

        If FPVersion IsNot Nothing Then
            ' Anything other than exactly "10", including an empty or missing value, is treated as
            ' "9".
            If (FPVersion = "" Or Not FPVersion = "10") Then
                FPVersion = "9"
            End If
        Else
            FPVersion = "9"
        End If
        Dim EmpCode As String = ""
        Dim EmpName As String = ""
        Dim EmpPassword As String = ""
        Dim Success As Boolean = False
        Dim SuccessCount As Integer = 0
        Dim RowNumber As Integer = 0
        Dim RecordSelected As Integer = 0
        Dim DeletedCount As Integer = 0
        While RowNumber < dgEmployeeBiometricDetails.Rows.Count()
            Try
                ' Compared with the string "True" under late binding, using the pending edited
                ' state of the checkbox.
                If dgEmployeeBiometricDetails.Rows(RowNumber).Cells("Check").EditedFormattedValue = "True" Then
                    RecordSelected = RecordSelected + 1
                    ' Devices are addressed by the employee's code in the device, not by the
                    ' EmployeeCode column.
                    EmpCode = dgEmployeeBiometricDetails.Rows(RowNumber).Cells("EmployeeCodeInDevice").Value.ToString
                    If dgEmployeeBiometricDetails.Rows(RowNumber).Cells("EmployeeName").Value.ToString IsNot Nothing Then
                        EmpName = dgEmployeeBiometricDetails.Rows(RowNumber).Cells("EmployeeName").Value.ToString
                    End If
                    If dgEmployeeBiometricDetails.Rows(RowNumber).Cells("DevicePassword").Value.ToString IsNot Nothing Then
                        EmpPassword = dgEmployeeBiometricDetails.Rows(RowNumber).Cells("DevicePassword").Value.ToString
                    End If
                    Try
                        ' Each row's own privilege replaces the argument; when the cell does not
                        ' parse, the value from the argument or the previous row is kept.
                        PrivilegId = CInt(dgEmployeeBiometricDetails.Rows(RowNumber).Cells("C7").Value.ToString)
                    Catch ex As Exception
                    End Try

                    Application.DoEvents()

                    If Action = "Delete User" Then
                        ' TFT devices delete by string user id through the SSR call; other devices
                        ' use the classic call with machine number 1.
                        If eDataTransfer.IsTFTMachine(1) Then
                            Application.DoEvents()
                            Success = eDataTransfer.SSR_DeleteEnrollData(1, EmpCode, 12)
                        Else
                            Application.DoEvents()
                            Success = eDataTransfer.DeleteEnrollData(1, EmpCode, 1, 12)
                        End If
                        dgEmployeeBiometricDetails.Refresh()
                    End If
                    If Action = "Modify Privilege" Then
                        If Not eDataTransfer.IsTFTMachine(1) Then
                            Success = eDataTransfer.ModifyPrivilege(1, EmpCode, 1, 12, PrivilegId)
                        Else
                            eDataTransfer.SSR_SetUserInfo(1, EmpCode, EmpName, EmpPassword, PrivilegId, True)
                        End If

                    End If
                    ' Advances once per checked row, whether or not the operation succeeded.
                    setIncrementProgessBarValues()

                    If Success Then
                        SuccessCount = SuccessCount + 1
                        ' Both counters rise together, and only DeletedCount goes into the result
                        ' text.
                        DeletedCount = DeletedCount + 1
                    End If
                End If

            Catch ex As Exception

            End Try
            RowNumber = RowNumber + 1
        End While
        ' Forced to 100 because the accumulated steps can stop short of it, for example when a row
        ' throws before its increment.
        ProgressBar_Calculate.Value = 100
        result = ""
        result = result + CStr(DeletedCount) + vbTab
        strResult = result
        Return True
    End Function
    ''' <summary>
    ''' True makes every device checkbox read-only and disables chk_All; every call in this form
    ''' passes False, which makes them editable again.
    ''' </summary>
    Sub EnableDisableCheckBoxes(ByVal status As Boolean)
        Dim i As Integer
        For i = 0 To Dg_Devices.Rows.Count - 1
            Dg_Devices.Item("Check1", i).ReadOnly = status
        Next
        chk_All.Enabled = Not status
    End Sub
    ''' <summary>
    ''' Changing the location filter reloads the device grid, so previous device check marks and
    ''' status texts are lost.
    ''' </summary>
    Private Sub drp_FilterLocation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_FilterLocation.SelectedIndexChanged
        PopulateDatagridDevice()
    End Sub

    Private Sub btn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Delete.Click
        Dim objresult_save As Windows.Forms.DialogResult
        ' Deletion starts only after the user confirms with Yes.
        objresult_save = MessageBox.Show("Are you sure to delete the users.", "Question", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If objresult_save = Windows.Forms.DialogResult.Yes Then
            CreateDevice()
        End If
    End Sub

    Private Sub drp_Location_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Location.SelectedIndexChanged
        PopulateDatagrid()
    End Sub
End Class
