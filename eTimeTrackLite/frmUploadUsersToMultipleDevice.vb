#Region "Imports"
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Manage
Imports System.IO
#End Region
''' <summary>
''' Form that filters employees into dgEmployeeBiometricDetails, lists devices in Dg_Devices, and
''' pushes the checked employees to every checked device. For each device it writes the user record
''' and, depending on the check boxes, the password, card number, fingerprint, face and palm
''' templates, through one Axzkemkeeper.AxCZKEM control created per device. Per-device progress is
''' shown in the Status column of Dg_Devices and on the progress bar, and a tab-separated summary of
''' counts opens in frmPopupResult at the end.
''' </summary>
Public Class frmUploadUsersToMultipleDevice

#Region "Variables"

    ''' <summary>
    ''' Running count of checked employee rows, shown in lbl_TotalUsersCount. It is not recounted
    ''' from the grid. PopulateDatagrid sets it to 0, the select-all box sets it to the row count or
    ''' 0, and each click on a Check cell adds or removes one.
    ''' </summary>
    Dim TotalSelectedUsers As Integer
    ''' <summary>
    ''' Share of the bar for one employee: 100 divided by the number of employees being sent to the
    ''' current device, for example 100 / 8 = 12.5. It is set in UploadToMultipleDevice and consumed
    ''' by setIncrementProgessBarValues.
    ''' </summary>
    Dim ProgressBarIncrementValue As Double
    ''' <summary>
    ''' Accumulated progress for the current device as a Double, so fractional shares such as 33.33
    ''' add up without integer truncation. It is reset to 0 per device by
    ''' SetInitialValuesForProgessBar.
    ''' </summary>
    Dim ProgressBarValue As Double = 0
    ''' <summary>
    ''' Shared by PopulateDatagrid and GenerateFilterExpression. GenerateFilterExpression only
    ''' appends to it, so the caller must empty it first, or clauses from earlier filter runs would
    ''' pile up.
    ''' </summary>
    Dim FilterExpression As String = ""
    Dim objError As New ErrorObj
    ''' <summary>
    ''' While this is False, the SelectedIndexChanged handlers fired by binding each dropdown during
    ''' Load return at once from PopulateDatagrid. Otherwise GenerateFilterExpression would read
    ''' SelectedValue from lists that are not yet bound.
    ''' </summary>
    Dim InitialgridCallFlag As Boolean = False 'To make sure drop down events are fired only after loading all drop down, sets are thereafte making it true
    ''' <summary>
    ''' Toggled only by a click on the EmployeeCode column header and passed as the last argument of
    ''' the employee query. The leading space is part of the value.
    ''' </summary>
    Dim AscDssc As String = " ASC" 'Variable to store whether the value to be sorted in Ascending or Descending least

    ''' <summary>
    ''' Index of the last control stored in eDataTransfer1. CreateDevice starts it at -1, so the
    ''' first selected device lands at index 0.
    ''' </summary>
    Dim eDatatransferNumber As Integer = 0
    Dim TotalDownloadLogsCount As Integer = 0
    Dim TotalDLogsInMachine As Integer = 0
    Dim objDownloadedDevicesList As New ArrayList
    ''' <summary>
    ''' Checked by the creation loop in CreateDevice, which adds no device while it is True.
    ''' UploadToMultipleDevice sets it True when it finishes, and CreateDevice sets it back to False
    ''' right after, so each button click starts with it False.
    ''' </summary>
    Dim StopFlag As Boolean = False
    ''' <summary>
    ''' Set when CreateDevice creates at least one control. If it stays False, the upload is not
    ''' started and an error is shown.
    ''' </summary>
    Dim AnyDeviceSelected As Boolean = False
    Dim DeviceNameRowIndex As Integer


    ''' <summary>
    ''' One ActiveX control per selected device, rebuilt on every upload. Each element's
    ''' AccessibleName holds the Dg_Devices row index it was made for, which is the only link
    ''' UploadToMultipleDevice has back to that row's IP, key and status cells.
    ''' </summary>
    Dim eDataTransfer1() As Axzkemkeeper.AxCZKEM

#End Region

#Region "Events"

    ''' <summary>
    ''' The order matters. All employee filter lists are bound before InitialgridCallFlag is set, so
    ''' the employee grid is filled once with every filter in place. The device location list is
    ''' filled before the device grid is loaded.
    ''' </summary>
    Private Sub UploadUsersToMultipleDevice_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Default device group, verification mode and biometric type. These are read later by
        ' PopulateDatagrid and by the upload routines.
        Me.drp_ToGroup.SelectedItem = "1"
        drp_VerificationMode.SelectedItem = "Default Mode"
        drp_BioType.SelectedItem = "All"
        LoadCompany()
        LoadCategory()
        LoadDepartment()
        LoadEmployementType()
        LoadStatus()
        LoadDesignation()
        LoadLocation()
        InitialgridCallFlag = True
        PopulateDatagrid()

        LoadFilterLocation()
        PopulateDatagridDevice()
        Dim platform As String
        ' Concatenating "" turns a missing variable (Nothing) into an empty string, so the IndexOf
        ' call below cannot fail on Nothing.
        platform = Environment.GetEnvironmentVariable("PROCESSOR_ARCHITECTURE") & ""

        ' IndexOf must be greater than 0, so "64" has to appear after the first character. For
        ' "AMD64" it is found at index 3 and the palm check box and PalmCount column are hidden. A
        ' value with no "64", such as "x86", leaves them visible.
        If platform.IndexOf("64") > 0 Then
            chk_Palm.Visible = False
            dgEmployeeBiometricDetails.Columns("PalmCount").Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Puts "All" first and lets the data layer append the distinct locations. On error the message
    ''' is shown and the dropdown stays unbound. GenerateFilterExpression treats the text "All" as
    ''' no location filter.
    ''' </summary>
    Private Sub LoadLocation()
        objError = New ErrorObj
        Dim arrLocation As New ArrayList
        arrLocation.Add("All")
        EmployeeManagement.GetLocationFromEmployee(arrLocation, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        drp_Location.DataSource = arrLocation
    End Sub

    ''' <summary>
    ''' Reloads the device grid for the selected location. The view is copied to a standalone table
    ''' with ToTable, and a row whose DeviceSName is 'Mobile' is dropped before binding, so that
    ''' entry can never be picked as an upload target.
    ''' </summary>
    Private Sub PopulateDatagridDevice()


        Dg_Devices.AutoGenerateColumns = False
        Dim DeviceDataView As New DataView
        Dim DeviceDataTable As DataTable

        objError = New ErrorObj
        Dim Filterstring As String = ""

        ' Single quotes are doubled for the filter syntax, so a location such as O'Neil Hall
        ' becomes O''Neil Hall. With "All" the filter stays empty and every device is returned.
        If drp_FilterLocation.Text <> "All" Then Filterstring = " DeviceLocation='" & drp_FilterLocation.Text.Replace("'", "''") & "'"
        DeviceManagement.GetDeviceDetails(DeviceDataView, objError, "", Filterstring)
        DeviceDataTable = New DataTable
        DeviceDataTable = DeviceDataView.ToTable
        Try
            ' Select(...)(0) throws IndexOutOfRangeException when no 'Mobile' row exists. The
            ' empty Catch below absorbs it, so the grid still loads. Only the first matching row
            ' is removed.
            Dim targetRow As DataRow = DeviceDataTable.Select("DeviceSName='Mobile'")(0)
            Dim targetIndex As Integer = DeviceDataTable.Rows.IndexOf(targetRow)
            If targetIndex >= 0 Then DeviceDataTable.Rows.RemoveAt(targetIndex)
        Catch ex As Exception

        End Try


        ' The error is checked only after the copy. On error the grid keeps its previous
        ' DataSource.
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Rebinding to a new table also clears any Status text written by DisplayMessage during an
        ' earlier upload.
        Dg_Devices.DataSource = DeviceDataTable

    End Sub

    ''' <summary>
    ''' Fills drp_FilterLocation with "All" followed by the device locations. Selecting index 0
    ''' raises SelectedIndexChanged, which reloads the device grid through
    ''' drp_FilterLocation_SelectedIndexChanged. On error the list is left empty without a message.
    ''' </summary>
    Sub LoadFilterLocation()
        Dim obj As New ErrorObj
        Dim LocationList As New ArrayList
        Dim LocationName As String
        DeviceManagement.GetLocationlist(LocationList, obj)
        If obj.Message = "" Then
            drp_FilterLocation.Items.Insert(0, "All")
            For Each LocationName In LocationList
                drp_FilterLocation.Items.Add(LocationName)
            Next
            drp_FilterLocation.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as LoadLocation: an "All" sentinel first, then the designations found among
    ''' employees. GenerateFilterExpression compares drp_designation.Text with "All".
    ''' </summary>
    Private Sub LoadDesignation()
        objError = New ErrorObj
        Dim arrDesignation As New ArrayList
        arrDesignation.Add("All")
        EmployeeManagement.GetDesignationFromEmployee(arrDesignation, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        drp_designation.DataSource = arrDesignation
    End Sub
    ''' <summary>
    ''' Fixed status list. GenerateFilterExpression puts the chosen value into the filter as written
    ''' here, so these spellings must match the employee Status values.
    ''' </summary>
    Private Sub LoadStatus()
        objError = New ErrorObj

        Dim StatusValue() As String = {"All", "Working", "Resigned"}

        drp_status.DataSource = StatusValue

    End Sub

    ''' <summary>
    ''' Builds the company list with an "All" record whose Id is 0. The data layer appends only the
    ''' companies allowed by the logged-in user's AccessInvisible flag and CompanyIdList.
    ''' GenerateFilterExpression treats SelectedValue 0 as no company filter.
    ''' </summary>
    Private Sub LoadCompany()
        Dim al As New ArrayList
        Dim All As New RecordList
        objError = New ErrorObj
        All.Id = 0
        All.Name = "All"
        al.Add(All)
        CompanyManagement.GetCompanyNamesList(al, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If al.Count > 0 Then
                drp_Company.DataSource = al
                ' ValueMember and DisplayMember are set after DataSource, so SelectedValue returns
                ' the record's Id and the list shows its Name.
                drp_Company.ValueMember = "Id"
                drp_Company.DisplayMember = "Name"
            End If
        End If
    End Sub

    Private Sub LoadEmployementType()
        objError = New ErrorObj
        Dim arrEmployementtype As New ArrayList
        arrEmployementtype.Add("All")
        EmployeeManagement.GetEmployeementTypeFromEmployee(arrEmployementtype, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        drp_EmployementType.DataSource = arrEmployementtype
    End Sub

    ''' <summary>
    ''' Category list with the same Id 0 "All" sentinel. The filter built from it compares
    ''' CategorySName with the display text, not the Id.
    ''' </summary>
    Private Sub LoadCategory()
        objError = New ErrorObj
        Dim al As New ArrayList
        Dim RecAll As New RecordList
        RecAll.Id = 0
        RecAll.Name = "All"
        al.Add(RecAll)
        CategoryManagement.GetCategoryNamesList(al, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If al.Count > 0 Then
                drp_category.DataSource = al
                drp_category.ValueMember = "Id"
                drp_category.DisplayMember = "Name"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Department list with the same Id 0 "All" sentinel. The filter uses the selected
    ''' DepartmentId.
    ''' </summary>
    Private Sub LoadDepartment()
        objError = New ErrorObj
        Dim al As New ArrayList
        Dim RecAll As New RecordList
        RecAll.Id = 0
        RecAll.Name = "All"
        al.Add(RecAll)
        DepartmentManagement.GetDepartmentNamesList(al, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            If al.Count > 0 Then
                drp_Department.DataSource = al
                drp_Department.ValueMember = "Id"
                drp_Department.DisplayMember = "Name"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Appends one clause per active filter to the FilterExpression field, each ending in "and".
    ''' The fixed " EmployeeId &gt;0 " at the end gives the last "and" a right-hand side, and with
    ''' no filters the whole expression is just that clause. Example: code "E1" with department 3
    ''' gives " EmployeeCode Like '%E1%' and   Employees.DepartmentId= 3 and  EmployeeId &gt;0 ".
    ''' </summary>
    Private Function GenerateFilterExpression() As String
        ' Text boxes use LIKE with % on both sides, so any code or name containing the typed text
        ' matches.
        If txt_EmployeeCode.Text <> "" Then
            FilterExpression = FilterExpression & " EmployeeCode Like '%" & txt_EmployeeCode.Text.Replace("'", "''") & "%' and "
        End If
        If txt_EmployeeName.Text <> "" Then
            FilterExpression = FilterExpression & " EmployeeName Like '%" & txt_EmployeeName.Text.Replace("'", "''") & "%' and "
        End If
        ' Id 0 is the "All" record added in LoadCompany, so only a real company adds a clause.
        If drp_Company.SelectedValue <> 0 Then
            FilterExpression = FilterExpression & " Employees.CompanyId=" & drp_Company.SelectedValue & " and "
        End If
        If drp_category.SelectedValue <> 0 Then
            FilterExpression = FilterExpression & "  CategorySName= '" & drp_category.Text.ToString.Replace("'", "''") & "' and "
        End If
        If drp_Department.SelectedValue <> 0 Then
            FilterExpression = FilterExpression & "  Employees.DepartmentId= " & drp_Department.SelectedValue.ToString & " and "
        End If
        If drp_status.SelectedItem <> "All" Then
            ' The status value comes from the fixed list in LoadStatus and is inserted without
            ' quote doubling.
            FilterExpression = FilterExpression + " Status = '" + drp_status.SelectedItem + "' And "
        End If
        If drp_designation.Text <> "All" Then
            ' There is no space between the closing quote and "And". The expression still reads as
            ' the quote followed by the keyword.
            FilterExpression = FilterExpression & " Designation = '" & drp_designation.Text.Replace("'", "''") & "'And "
        End If
        If drp_EmployementType.SelectedItem <> "All" Then
            FilterExpression = FilterExpression + " EmployementType = '" + Replace(CStr(drp_EmployementType.SelectedItem), "'", "''") + "'And "
        End If
        If drp_Location.Text <> "All" Then
            FilterExpression = FilterExpression & " Location = '" & drp_Location.Text.Replace("'", "''") & "' And "
        End If

        FilterExpression = FilterExpression & " EmployeeId >0 "
        Return FilterExpression
    End Function

    ''' <summary>
    ''' Each of the following filter dropdowns reloads the employee grid on every change. During
    ''' Load these calls return early because of InitialgridCallFlag.
    ''' </summary>
    Private Sub drp_Company_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Company.SelectedIndexChanged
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
    ''' Rebuilds the employee grid. It builds the filter, fetches employees with their biometric
    ''' summary for the user's companies, rewrites some columns into display flags, and binds the
    ''' result. Rebinding drops any check marks, so the selection counter is reset to 0 at the end.
    ''' </summary>
    Private Sub PopulateDatagrid()

        If InitialgridCallFlag = False Then Exit Sub
        dgEmployeeBiometricDetails.AutoGenerateColumns = False

        Dim EmployeeDetailsDataview As New DataView
        ' This local ErrorObj hides the field of the same name for the rest of this method.
        Dim objError As New ErrorObj

        ' Must be cleared before GenerateFilterExpression, which only appends.
        FilterExpression = ""

        FilterExpression = GenerateFilterExpression() 'generating the filterexpression based on the selection of the dropdowns



        Dim Message As String = drp_BioType.Text
        ' The dropdown item "Face" is passed to the data layer as "Face_Desktop". Every other
        ' item, including "All", is passed as shown.
        If Message = "Face" Then Message = "Face_Desktop"

        ' When this is unchecked, drp_BioType is disabled and held at "All" by its check handler.
        Dim ListAllEmpwithBioDetails As Boolean = chk_ListEmployeesWithBiometricsDetails.Checked

        EmployeeManagement.GetEmployeeBioDetailsWithFilterExperession(EmployeeDetailsDataview, Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, FilterExpression, objError, ListAllEmpwithBioDetails, Message, AscDssc)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If Not EmployeeDetailsDataview.Table Is Nothing Then
            For intcount As Integer = 0 To EmployeeDetailsDataview.Table.Rows.Count - 1
                EmployeeDetailsDataview.Table.Rows(intcount).BeginEdit()
                ' An empty or "0" device password is shown as "No" and anything else as "Yes". The
                ' grid therefore shows only whether a password exists.
                If EmployeeDetailsDataview.Table.Rows(intcount)("EmployeeDevicePassword") = "" Or EmployeeDetailsDataview.Table.Rows(intcount)("EmployeeDevicePassword") = "0" Then
                    EmployeeDetailsDataview.Table.Rows(intcount)("EmployeeDevicePassword") = "No"
                Else
                    EmployeeDetailsDataview.Table.Rows(intcount)("EmployeeDevicePassword") = "Yes"

                End If
                ' Any positive palm count becomes "1", for example 3 becomes "1". Zero and
                ' negative counts become "0".
                If CInt(EmployeeDetailsDataview.Table.Rows(intcount)("PalmCount")) > 0 Then
                    EmployeeDetailsDataview.Table.Rows(intcount)("PalmCount") = "1"
                Else
                    EmployeeDetailsDataview.Table.Rows(intcount)("PalmCount") = "0"
                End If
                ' Unlike PalmCount, only a count of exactly 1 becomes "1". A count of 2 becomes
                ' "0". AIFaceCount below follows the same rule.
                If CInt(EmployeeDetailsDataview.Table.Rows(intcount)("FaceCount")) = 1 Then
                    EmployeeDetailsDataview.Table.Rows(intcount)("FaceCount") = "1"
                Else
                    EmployeeDetailsDataview.Table.Rows(intcount)("FaceCount") = "0"
                End If


                If CInt(EmployeeDetailsDataview.Table.Rows(intcount)("AIFaceCount")) = 1 Then
                    EmployeeDetailsDataview.Table.Rows(intcount)("AIFaceCount") = "1"
                Else
                    EmployeeDetailsDataview.Table.Rows(intcount)("AIFaceCount") = "0"
                End If

                EmployeeDetailsDataview.Table.Rows(intcount).EndEdit()
            Next intcount
        End If

        dgEmployeeBiometricDetails.DataSource = EmployeeDetailsDataview
        ' Shows the number of grid rows, which is what the user can select from.
        lbl_TotalUsersCount.Text = "Total " & dgEmployeeBiometricDetails.RowCount & " Users"
        TotalSelectedUsers = 0
    End Sub

    ''' <summary>
    ''' Only the two text boxes are cleared. The dropdowns and check boxes keep their selections for
    ''' the reload.
    ''' </summary>
    Private Sub btn_reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_reset.Click
        loadDefaults()
        PopulateDatagrid()
    End Sub

    Private Sub btn_filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filter.Click
        PopulateDatagrid()
    End Sub

    Public Sub loadDefaults()
        txt_EmployeeName.Text = ""
        txt_EmployeeCode.Text = ""
    End Sub

    ''' <summary>
    ''' Writes 1 or 0 into every row's Check cell and sets the counter to the full row count or to
    ''' 0. The label is then rewritten with the selected count.
    ''' </summary>
    Private Sub Chk_selectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_selectAll.CheckedChanged
        Dim Count As Integer
        If Chk_selectAll.Checked = True Then
            Count = 0
            While Count <> dgEmployeeBiometricDetails.Rows.Count
                dgEmployeeBiometricDetails.Rows(Count).Cells("Check").Value = 1
                lbl_TotalUsersCount.Text = "Total " & dgEmployeeBiometricDetails.RowCount & " Users"
                TotalSelectedUsers = dgEmployeeBiometricDetails.Rows.Count
                Count = Count + 1
            End While
        Else
            Count = 0
            While Count <> dgEmployeeBiometricDetails.Rows.Count
                dgEmployeeBiometricDetails.Rows(Count).Cells("Check").Value = 0
                TotalSelectedUsers = 0
                Count = Count + 1
            End While
        End If
        lbl_TotalUsersCount.Text = "Total " & dgEmployeeBiometricDetails.RowCount & " Users" & "(" & TotalSelectedUsers & " Users Selected)"
    End Sub

    ''' <summary>
    ''' Called before each device's upload, so the bar restarts at 0 for every device. The increment
    ''' stays 0 until the caller sets it to 100 divided by the number of users.
    ''' </summary>
    Public Sub SetInitialValuesForProgessBar()
        ProgressBar_Calculate.Value = 0
        lbl_message.Visible = True
        ProgressBar_Calculate.Visible = True
        ProgressBarIncrementValue = 0
        ProgressBarValue = 0
    End Sub

    ''' <summary>
    ''' Adds one employee's share only while the rounded total stays at or below 100, which keeps
    ''' the bar within its range despite floating-point drift. With 3 users the values are 33.33,
    ''' 66.67 and 100.0. DoEvents repaints the bar because the upload runs on the UI thread.
    ''' </summary>
    Public Sub setIncrementProgessBarValues()
        If Math.Round(ProgressBarValue + ProgressBarIncrementValue) <= 100 Then
            ProgressBarValue = ProgressBarValue + ProgressBarIncrementValue
            ProgressBar_Calculate.Value = ProgressBarValue
            lbl_message.Text = Math.Round(ProgressBarValue) & " %"
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' EditedFormattedValue holds the check box state after this click, before it is committed. A
    ''' newly checked box adds one and an unchecked box removes one.
    ''' </summary>
    Private Sub dgEmployeeBiometricDetails_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgEmployeeBiometricDetails.CellContentClick
        If dgEmployeeBiometricDetails.Columns(e.ColumnIndex).Name = "Check" Then
            If dgEmployeeBiometricDetails.Item(e.ColumnIndex, e.RowIndex).EditedFormattedValue Then
                TotalSelectedUsers = TotalSelectedUsers + 1
            Else
                TotalSelectedUsers = TotalSelectedUsers - 1
            End If
            lbl_TotalUsersCount.Text = "Total " & dgEmployeeBiometricDetails.RowCount & " Users" & "(" & TotalSelectedUsers & " Users Selected)"
        End If
    End Sub

    ''' <summary>
    ''' Only the EmployeeCode header changes the order. It flips AscDssc and reloads from the
    ''' database, which also clears the current selection.
    ''' </summary>
    Private Sub dgEmployeeBiometricDetails_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgEmployeeBiometricDetails.ColumnHeaderMouseClick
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

    ''' <summary>
    ''' Both branches reset drp_BioType to "All". The type can be chosen only when the grid lists
    ''' employees with biometric details.
    ''' </summary>
    Private Sub chk_ListEmployeesWithBiometricsDetails_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_ListEmployeesWithBiometricsDetails.CheckedChanged
        If chk_ListEmployeesWithBiometricsDetails.Checked = True Then
            Me.drp_BioType.SelectedItem = "All"
            Me.drp_BioType.Enabled = True
        Else
            Me.drp_BioType.SelectedItem = "All"
            Me.drp_BioType.Enabled = False
        End If
        PopulateDatagrid()
    End Sub

    ''' <summary>
    ''' Fingerprints, Faces and Palm act as a mutually exclusive group. Checking one clears the
    ''' other two, and unchecking one changes nothing. The cleared box's own handler then sees an
    ''' unchecked sender and does nothing.
    ''' </summary>
    Private Sub chk_Fingerprints_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_Fingerprints.CheckedChanged
        If chk_Faces.Checked = True And CType(sender, CheckBox).Checked Then
            chk_Faces.Checked = False
        End If
        If chk_Palm.Checked = True And CType(sender, CheckBox).Checked Then
            chk_Palm.Checked = False
        End If
    End Sub

    Private Sub chk_Faces_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_Faces.CheckedChanged
        If chk_Fingerprints.Checked = True And CType(sender, CheckBox).Checked Then
            chk_Fingerprints.Checked = False
        End If
        If chk_Palm.Checked = True And CType(sender, CheckBox).Checked Then
            chk_Palm.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the master box onto every device row's Check1 cell.
    ''' </summary>
    Private Sub chk_All_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_All.CheckedChanged
        If chk_All.Checked = True Then
            CheckAllCheckBoxes(True)
        Else
            CheckAllCheckBoxes(False)
        End If
    End Sub
    ''' <summary>
    ''' Writes the status into the Check1 column of every device row, including rows with no
    ''' connection type, which CreateDevice skips anyway.
    ''' </summary>
    Public Sub CheckAllCheckBoxes(ByVal status As Boolean)
        Dim intCount As Integer
        For intCount = 0 To Dg_Devices.Rows.Count - 1
            Dg_Devices.Item("Check1", intCount).Value = status
        Next
    End Sub

    ''' <summary>
    ''' The button is disabled for the whole upload because DoEvents inside the upload would
    ''' otherwise let a second click start CreateDevice again while the controls are in use. Finally
    ''' re-enables it even when an exception escapes.
    ''' </summary>
    Private Sub btn_Upload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Upload.Click
        btn_Upload.Enabled = False
        Try
            CreateDevice()
        Finally
            btn_Upload.Enabled = True
        End Try
    End Sub

#End Region

#Region "Functions"
    ''' <summary>
    ''' Rebuilds eDataTransfer1 from the device grid and then runs the upload. Controls from the
    ''' previous run are removed from the form and disposed first. A new AxCZKEM is created,
    ''' initialised with CreateControl and added to the form for each checked row with a connection
    ''' type, so each ActiveX control exists before any of its methods are called.
    ''' </summary>
    Public Sub CreateDevice()
        Dim intCount As Integer
        If eDataTransfer1 IsNot Nothing Then
            ' Old controls must leave Me.Controls before Dispose, and the array is cleared so the
            ' ReDim Preserve below starts from an empty array.
            For Each oldDevice As Axzkemkeeper.AxCZKEM In eDataTransfer1
                Me.Controls.Remove(oldDevice)
                oldDevice.Dispose()
            Next
            eDataTransfer1 = Nothing
        End If
        Application.DoEvents()
        TotalDownloadLogsCount = 0
        AnyDeviceSelected = False
        eDatatransferNumber = -1
        For intCount = 0 To Dg_Devices.Rows.Count - 1
            ' A row needs both a check mark and a non-empty ConnectionType. Rows with an empty
            ' connection type are skipped silently.
            If Dg_Devices("Check1", intCount).Value = True And Dg_Devices("ConnectionType", intCount).Value <> "" And StopFlag = False Then
                eDatatransferNumber = eDatatransferNumber + 1
                AnyDeviceSelected = True
                ' The array grows by one for each accepted row. If rows 0, 2 and 5 qualify, the
                ' array has 3 controls whose AccessibleName values are "0", "2" and "5".
                ReDim Preserve eDataTransfer1(eDatatransferNumber)
                eDataTransfer1(eDatatransferNumber) = New Axzkemkeeper.AxCZKEM
                eDataTransfer1(eDatatransferNumber).AccessibleName = intCount
                eDataTransfer1(eDatatransferNumber).CreateControl()
                Me.Controls.Add(eDataTransfer1(eDatatransferNumber))
            End If
        Next
        Application.DoEvents()
        ' With no device created, eDataTransfer1 would be Nothing, so the upload must not start.
        ' The device check boxes are unlocked again.
        If AnyDeviceSelected = False Then
            MessageBox.Show("Please select any Device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            EnableDisableCheckBoxes(False)
            Exit Sub
        End If

        ' Runs synchronously. When it returns, the check boxes are unlocked and StopFlag is
        ' cleared for the next run.
        UploadToMultipleDevice()
        EnableDisableCheckBoxes(False)
        StopFlag = False
    End Sub
    ''' <summary>
    ''' RowIndex is a Dg_Devices row index, which is the value stored in a control's AccessibleName.
    ''' </summary>
    Public Sub DisplayMessage(ByVal RowIndex As Integer, ByVal ColumnName As String, ByVal Cellvalue As String)
        'To display message in dgv the same message will come again for some time so if we replace the already 'displayed message with the new message.it will create the display problem sometimes to avoid that.
        'we will clear the cell value and then make the empty value filled with the new message.

        SyncLock Dg_Devices 'To avoid distrubance of message display

            Dg_Devices.Rows(RowIndex).Cells(ColumnName).Value = DBNull.Value 'clearing the cell value.
            Dg_Devices.Rows(RowIndex).Cells(ColumnName).Value = Cellvalue

            ' Refresh repaints the grid at once because the upload loop keeps the UI thread busy
            ' between DoEvents calls.
            Dg_Devices.Refresh()
        End SyncLock

    End Sub

    ''' <summary>
    ''' Records a status string for the given device id through DeviceManagement. The returned
    ''' ErrorObj is not examined, so a failed write does not interrupt the upload.
    ''' </summary>
    Public Sub AddDeviceStatus(ByVal DeviceId As Integer, ByVal DeviceStatus As String)
        Dim ErrObj As New ErrorObj

        DeviceManagement.AddDeviceStatus(DeviceId, DeviceStatus, ErrObj)

    End Sub
    ''' <summary>
    ''' Handles each created control in array order. For each one it reads that device's row,
    ''' connects over TCP/IP or USB, checks the activation code, records online or offline, gathers
    ''' the checked employees into a filter, and calls UploadUsersForOracle or UploadUsers depending
    ''' on DatabaseConnection.DBTypeCode. It then appends that device's counts to DeviceMessage and
    ''' disconnects. An exception ends only the current device, and the summary dialog opens after
    ''' all devices are done.
    ''' </summary>
    Public Sub UploadToMultipleDevice()


        ' Filled ByRef by UploadUsers or UploadUsersForOracle with the tab-separated counts, or
        ' with an error message from UploadUsers.
        Dim UsersCount As String

        Dim MachineUserSerailNumber As String = "1900-01-01"
        Dim DeviceSerialNumber As String = "1900-01-01"
        Dim GetProductName As Boolean = False


        Dim DeviceFPTemplateCount As Integer = 0

        Dim IsDeviceConnected As Boolean = False
        Dim ArrDeviceIpAddress As New ArrayList
        Dim ProductName As String = "1900-01-01"

        Dim CurrentDAC As String = ""
        Dim componentNo As Integer = 0
        ' Holds the device grid's "Id" value and is passed to AddDeviceStatus and the
        ' activation-code update. It is declared outside the loop, so it keeps its last value
        ' between devices.
        Dim CompanyId As Integer

        ' Accumulates one line per device that reached an upload. The header is added after the
        ' loop.
        Dim DeviceMessage As String = ""

#Region "Reading User Values"
        ' componentNo is the array index. Every path must advance it: the early Continue While
        ' does so itself, and all other paths reach the increment after the Try block.
        While componentNo < eDataTransfer1.Length

            ' Maps the control back to its Dg_Devices row via the index stored by CreateDevice.
            Dim DeviceId As Integer = CInt(eDataTransfer1(componentNo).AccessibleName)
            IsDeviceConnected = False
            DisplayMessage(DeviceId, "Status", "Connecting...")
            Dim DeviceName As String
            Dim mnCommPwd As String
            Dim m_strDeviceIp As String = Dg_Devices("IpAddress", DeviceId).Value
            DeviceName = Dg_Devices("ConnectionType", DeviceId).Value
            mnCommPwd = Dg_Devices("CommKey", DeviceId).Value
            Dim FaceDeviceType As String = Dg_Devices("FaceDeviceType", DeviceId).Value

            Try

#Region "Device Connection"
                ' Only the exact text "Tcp/IP" uses the network connection. Any other non-empty
                ' connection type is treated as USB.
                If DeviceName = "Tcp/IP" Then
                    ' An empty or "0" key sends comm password 0. Otherwise the key must be
                    ' numeric. A non-numeric key makes CInt throw, and the outer Catch reports the
                    ' device as unable to connect because IsDeviceConnected is still False.
                    If mnCommPwd <> "" And mnCommPwd <> "0" Then
                        Dim mn_CommKey As Integer = CInt(mnCommPwd)
                        CType(eDataTransfer1.GetValue(componentNo), Axzkemkeeper.AxCZKEM).SetCommPassword(mn_CommKey)
                    Else
                        CType(eDataTransfer1.GetValue(componentNo), Axzkemkeeper.AxCZKEM).SetCommPassword(0)

                    End If

                    ' The port is fixed at 4370. Only the IP address comes from the grid.
                    IsDeviceConnected = CType(eDataTransfer1.GetValue(componentNo), Axzkemkeeper.AxCZKEM).Connect_Net(m_strDeviceIp, 4370)


                    Dim result_code As String
                    ' The product code is read even if Connect_Net failed. The device counts as
                    ' connected only when the connection succeeded and the trimmed code differs
                    ' from "x 2008". Otherwise it is disconnected, flagged in its Status cell and
                    ' skipped without a device status record.
                    CType(eDataTransfer1.GetValue(componentNo), Axzkemkeeper.AxCZKEM).GetProductCode(1, result_code)
                    If IsDeviceConnected And Trim(result_code) <> "x 2008" Then
                    Else
                        CType(eDataTransfer1.GetValue(componentNo), Axzkemkeeper.AxCZKEM).Disconnect()
                        IsDeviceConnected = False
                        DisplayMessage(DeviceId, "Status", " S Device Error , Failed to Connect device")
                        componentNo = componentNo + 1
                        Continue While
                    End If
                Else

                    ' USB connects to machine number 1, and the product code check is not applied
                    ' on this path.
                    IsDeviceConnected = CType(eDataTransfer1.GetValue(componentNo), Axzkemkeeper.AxCZKEM).Connect_USB(1)
                End If
                Application.DoEvents()

                Dim blnTrailDownload As Boolean = False
                Dim UpdatedDatgridDeviceSerialNumber As String = ""
                Dim DeviceActivationCode As String = ""
                Dim ActualDeviceSerialNumber As String = ""
                ' Activation code stored in the grid for this device. It is compared below with
                ' the code DeviceManagement derives from the serial number read from the device.
                DeviceActivationCode = Dg_Devices("DeviceActivationCode", DeviceId).Value
                CompanyId = Dg_Devices("Id", DeviceId).Value
                If IsDeviceConnected Then
                    Dim accessCheckObj As New ErrorObj
                    Dim strResult As String = ""
                    UpdatedDatgridDeviceSerialNumber = ""
                    ' The serial number read from the device is the key for both the metadata
                    ' table sent to the web service and the expected activation code.
                    CType(eDataTransfer1.GetValue(componentNo), Axzkemkeeper.AxCZKEM).GetSerialNumber(1, UpdatedDatgridDeviceSerialNumber)
                    'Check for activation code
                    Dim DeviceDataTable As New DataTable("SourceTableName") 'For transferring data with webservice
                    DeviceManagement.CreateMetaDatatableForDeviceActivationService(DeviceDataTable, UpdatedDatgridDeviceSerialNumber, Main.ObjMasterSettings)
                    ' Despite its name, ActualDeviceSerialNumber receives the activation code
                    ' DeviceManagement produces for this serial number.
                    DeviceManagement.GetActualDeviceActivationCode(UpdatedDatgridDeviceSerialNumber, ActualDeviceSerialNumber)


                    ' Only a mismatch triggers the web service call, with a 10 second timeout. A
                    ' non-empty grid code is then written back for this device id. Any exception
                    ' leaves strResult empty.
                    If DeviceActivationCode <> ActualDeviceSerialNumber Then
                        Try
                            Dim objActivationServices As New eTimeTrackLite.DeviceActivationReference.DeviceActivationCodeWebService
                            objActivationServices.Timeout = 10000
                            strResult = objActivationServices.CheckForDeviceActivationCode(DeviceDataTable, DeviceActivationCode)
                            If DeviceActivationCode <> "" Then
                                DeviceManagement.UpdateDeviceActivationCodeByDeviceId(CompanyId, DeviceActivationCode, accessCheckObj)
                            End If
                        Catch ex As Exception
                            strResult = ""
                        End Try
                    Else
                        strResult = "Already exists in DB"
                    End If

                    ' The upload is allowed when the codes match, or when the service returned
                    ' nothing or failed. A mismatch with a non-empty service reply leaves
                    ' blnTrailDownload False, and the device is reported with the W error below.
                    If strResult <> "" Then
                        If DeviceActivationCode = ActualDeviceSerialNumber Then
                            blnTrailDownload = True
                        End If

                    Else
                        blnTrailDownload = True
                    End If
                End If


                Dim DeviceSName As String = Dg_Devices("DeviceSName", DeviceId).Value

#End Region
                ' A connected device is marked online even if the activation check then blocks the
                ' upload.
                If IsDeviceConnected = False Then
                    AddDeviceStatus(CompanyId, "offline")
                    DisplayMessage(DeviceId, "Status", "Unable to connect the device")
                Else
                    AddDeviceStatus(CompanyId, "online")
                    DisplayMessage(DeviceId, "Status", "Machine Connected")
                    If blnTrailDownload = True Then
                        Dim FilterDataCount As Integer = 0
                        Dim UsersUploadedCount As Integer = 0

                        Dim FilterString As String = ""
                        Dim pin_list As New ArrayList
                        ' Two ways of selecting employees. For DBTypeCode "123", the employee ids
                        ' go into pin_list and the filter is only " EmployeeId >0 ", with the list
                        ' passed to UploadUsersForOracle. Otherwise the ids are written into an IN
                        ' clause for UploadUsers.
                        If DatabaseConnection.DBTypeCode = "123" Then
                            While FilterDataCount < dgEmployeeBiometricDetails.Rows.Count
                                ' EditedFormattedValue counts a check box the user just toggled
                                ' even if the edit is not yet committed.
                                If CType(dgEmployeeBiometricDetails("Check", FilterDataCount), DataGridViewCheckBoxCell).EditedFormattedValue = True Then
                                    Try
                                        ' FilterString is set before the id is read, so the test
                                        ' below finds it empty only when no row is checked.
                                        FilterString = " EmployeeId >0 "
                                        pin_list.Add(dgEmployeeBiometricDetails("EmployeeId", FilterDataCount).Value.ToString)
                                        UsersUploadedCount = UsersUploadedCount + 1
                                    Catch ex As Exception
                                    End Try
                                End If
                                FilterDataCount = FilterDataCount + 1
                            End While
                            If FilterString = "" Then
                                CType(eDataTransfer1.GetValue(componentNo), Axzkemkeeper.AxCZKEM).Disconnect()
                                ' With no checked employees the device is disconnected and the
                                ' jump skips the summary line for this device. Control still
                                ' reaches the componentNo increment.
                                GoTo exit_loop
                            End If
                            ' With all three types checked, an OR group is added. Otherwise each
                            ' checked type adds its own equality clause, and with none checked no
                            ' BioType clause is added.
                            If chk_Faces.Checked And chk_Fingerprints.Checked And chk_Palm.Checked Then
                                FilterString = FilterString + " and (BioType = 'Face' or BioType = 'Fingerprint' or BioType = 'Palm')"
                            Else
                                If chk_Faces.Checked Then FilterString = FilterString + " and BioType = 'Face'"
                                If chk_Fingerprints.Checked Then FilterString = FilterString + " and BioType = 'Fingerprint'"
                                If chk_Palm.Checked Then FilterString = FilterString + " and BioType = 'Palm'"
                            End If


                            SetInitialValuesForProgessBar()
                            Application.DoEvents()
                            If UsersUploadedCount > 0 Then
                                Application.DoEvents()
                                ' Each employee's share of the bar. With 4 users the increment is
                                ' 25.
                                ProgressBarIncrementValue = 100
                                ProgressBarIncrementValue = 100 / UsersUploadedCount
                                UploadUsersForOracle(FilterString, UsersCount, CType(eDataTransfer1.GetValue(componentNo), Axzkemkeeper.AxCZKEM), pin_list, FaceDeviceType)
                                ' Adds one summary row: the device short name, two tabs, then the
                                ' counts string from the upload.
                                DeviceMessage = DeviceMessage & vbCrLf & DeviceSName & vbTab & vbTab & UsersCount
                            Else
                                MessageBox.Show("Please select any employee to upload.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If

                            CType(eDataTransfer1.GetValue(componentNo), Axzkemkeeper.AxCZKEM).Disconnect()

                            ' The control is hidden once this device is finished. It stays in
                            ' Me.Controls until the next CreateDevice.
                            CType(eDataTransfer1.GetValue(componentNo), Axzkemkeeper.AxCZKEM).Visible = False
                        Else
#Region "Other than oracle"

                            While FilterDataCount < dgEmployeeBiometricDetails.Rows.Count
                                If CType(dgEmployeeBiometricDetails("Check", FilterDataCount), DataGridViewCheckBoxCell).EditedFormattedValue = True Then
                                    Try
                                        ' Builds a comma-separated id list. A row whose EmployeeId
                                        ' cannot be read is skipped by the empty Catch.
                                        FilterString = FilterString & dgEmployeeBiometricDetails("EmployeeId", FilterDataCount).Value.ToString & ","
                                        UsersUploadedCount = UsersUploadedCount + 1
                                    Catch ex As Exception
                                    End Try
                                End If
                                FilterDataCount = FilterDataCount + 1
                            End While
                            If FilterString <> "" Then
                                ' Drops the trailing comma and wraps the list, so "12,15," becomes
                                ' " EmployeeId in (12,15)".
                                FilterString = FilterString.Remove(FilterString.LastIndexOf(","))
                                FilterString = " EmployeeId in (" + FilterString + ")"

                                If chk_Faces.Checked And chk_Fingerprints.Checked And chk_Palm.Checked Then
                                    FilterString = FilterString + " and (BioType = 'Face' or BioType = 'Fingerprint' or BioType = 'Palm')"
                                Else
                                    If chk_Faces.Checked Then FilterString = FilterString + " and BioType = 'Face'"
                                    If chk_Fingerprints.Checked Then FilterString = FilterString + " and BioType = 'Fingerprint'"
                                    If chk_Palm.Checked Then FilterString = FilterString + " and BioType = 'Palm'"
                                End If
                                SetInitialValuesForProgessBar()
                                Application.DoEvents()
                                If UsersUploadedCount > 0 Then
                                    Application.DoEvents()
                                    ProgressBarIncrementValue = 100
                                    ProgressBarIncrementValue = 100 / UsersUploadedCount
                                    UploadUsers(FilterString, UsersCount, CType(eDataTransfer1.GetValue(componentNo), Axzkemkeeper.AxCZKEM), FaceDeviceType)
                                    DeviceMessage = DeviceMessage & vbCrLf & DeviceSName & vbTab & vbTab & UsersCount
                                Else
                                    MessageBox.Show("Please select any employee to upload.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                End If

                                CType(eDataTransfer1.GetValue(componentNo), Axzkemkeeper.AxCZKEM).Disconnect()

                                CType(eDataTransfer1.GetValue(componentNo), Axzkemkeeper.AxCZKEM).Visible = False
                            Else
                                ' No employee is checked, so this device gets no upload and no
                                ' summary row.
                                CType(eDataTransfer1.GetValue(componentNo), Axzkemkeeper.AxCZKEM).Disconnect()
                            End If

#End Region

                        End If


                    Else
                        ' Reached when the device is connected but the activation check did not
                        ' allow the upload.
                        AddDeviceStatus(CompanyId, "W Device Error , Failed to Connect device.")
                        DisplayMessage(DeviceId, "Status", "W Device Error , Failed to Connect device.")
                        CType(eDataTransfer1.GetValue(componentNo), Axzkemkeeper.AxCZKEM).Disconnect()
                    End If
                End If
' Target of the GoTo used when no employee is checked.
exit_loop:
                Application.DoEvents()

            Catch ex As Exception
                Application.DoEvents()
                ' IsDeviceConnected separates the two failure cases. An error after a successful
                ' connection shows "Upload failed" without a status record, and an error before it
                ' records the device as offline.
                If IsDeviceConnected Then
                    CType(eDataTransfer1.GetValue(componentNo), Axzkemkeeper.AxCZKEM).Disconnect()
                    DisplayMessage(DeviceId, "Status", "Upload failed")
                Else
                    AddDeviceStatus(CompanyId, "offline")
                    DisplayMessage(DeviceId, "Status", "Unable to connect the device")
                End If
            End Try
            componentNo = componentNo + 1
        End While
#End Region

        ' The header names the columns in the order UploadUsers writes its counts: users, cards,
        ' fingerprints, faces and palms.
        DeviceMessage = "Device Name" & vbTab & "Users" & vbTab & "Cards" & vbTab & "FingerPrints" & vbTab & "Faces" & vbTab & "Palms" & vbCrLf & DeviceMessage & vbCrLf & vbCrLf

        DeviceMessage = DeviceMessage + vbCrLf & vbCrLf & "Please restart device for accurate updates." & vbCrLf
        ' The summary opens as a modal dialog owned by this form, so the method waits here until
        ' the user closes it.
        Dim frm As New frmPopupResult
        frm.Owner = Me
        frm.strResult = DeviceMessage
        frm.ShowDialog()

        EnableDisableCheckBoxes(False)
        ' CreateDevice clears this again once this method returns.
        StopFlag = True
    End Sub


    ''' <summary>
    ''' Writes every checked grid row to one connected device. It first reads the fingerprint
    ''' algorithm option, the face option and the firmware version. IsTFTMachine chooses between the
    ''' SSR_ calls that take the PIN as a string and the older calls that take it as an integer.
    ''' Biometric rows are fetched once with FilterExpression and filtered per employee. ByRef
    ''' strResult returns users, cards, fingerprints, faces and palms separated by tabs, or the
    ''' error message of the biometric query.
    ''' </summary>
    Public Sub UploadUsers(ByVal FilterExpression As String, ByRef strResult As String, ByVal eDataTransfer As Axzkemkeeper.AxCZKEM, ByVal FaceDeviceType As String)

        Dim bioView As New DataView

        Dim Opt As String = ""
        Dim TFTMachine As Boolean = False
        Dim EFunction As Boolean = False
        Dim FaceFunOn As String = ""
        Dim firmwareversion As String = ""

        ' Each device option read is wrapped in its own Try, so a device that lacks an option
        ' keeps the default of "".
        Try
            eDataTransfer.GetSysOption(1, "~ZKFPVersion", Opt)
        Catch ex As Exception

        End Try


        Try
            eDataTransfer.GetSysOption(1, "FaceFunOn", FaceFunOn)
        Catch ex As Exception

        End Try
        Try
            eDataTransfer.GetFirmwareVersion(1, firmwareversion)
        Catch ex As Exception
        End Try

        ' Only TFT machines get face and palm templates. The other branch below writes user info,
        ' cards and fingerprints only.
        TFTMachine = eDataTransfer.IsTFTMachine(1)
        If Not FaceFunOn Is Nothing Then
            If Not FaceFunOn = "" And FaceFunOn = "1" Then
                EFunction = True
            End If
        End If

        ' Opt ends up as "10" or "9": "10" is kept, while "", Nothing or any other value such as
        ' "11" becomes "9". It selects both the stored template version and the write calls used
        ' later.
        If Not Opt Is Nothing Then
            If Opt = "" Or Opt <> "10" Then Opt = "9"
        Else
            Opt = "9"
        End If

        ' Without palm, only templates whose BioVersion equals Opt are fetched. With palm, the
        ' version clause is left out because palm rows carry their own version, which is parsed
        ' further down.
        If chk_Palm.Checked = False Then FilterExpression = FilterExpression & " and BioVersion='" & Opt & "' "

        ' With no biometric type checked, no query runs and bioView.Table stays Nothing, so every
        ' biometric step below is skipped. A query error ends the method before anything is
        ' written to the device.
        If chk_Faces.Checked = True Or chk_Fingerprints.Checked = True Or chk_Palm.Checked = True Then
            objError = New ErrorObj
            EmployeeManagement.GetEmployeeBioWithFilterExperession(bioView, FilterExpression, objError)
            If objError.Message <> "" Then
                strResult = objError.Message
                Exit Sub
            End If
        End If

        Dim count2 As Integer

        Dim CCount As Integer = 0
        Dim FingerprintCount As Integer = 0
        Dim Fcount As Integer = 0
        Dim FacesCount As Integer = 0
        Dim PlmCount As Integer = 0

        ' The grid is walked again rather than the filter, so the Check state at this moment
        ' decides who is written. DoEvents keeps the form responsive for each row.
        For count2 = 0 To dgEmployeeBiometricDetails.Rows.Count - 1
            Application.DoEvents()
            If dgEmployeeBiometricDetails.Rows(count2).Cells("Check").EditedFormattedValue = "True" Then

                Dim PinNumber As String
                Dim EmpName As String = ""
                Dim GroupDescription As String = ""
                Dim CardNumber As String = ""
                Dim Password As String = ""
                Dim UserIdNo As Integer
                Dim Access As Integer = 0

                ' EmployeeCodeInDevice becomes the device PIN, and EmployeeId is the key used to
                ' pick this employee's biometric rows.
                PinNumber = dgEmployeeBiometricDetails.Rows(count2).Cells("EmployeeCodeInDevice").Value.ToString
                EmpName = dgEmployeeBiometricDetails.Rows(count2).Cells("EmployeeName").Value.ToString
                Password = dgEmployeeBiometricDetails.Rows(count2).Cells("DevicePassword").Value.ToString
                GroupDescription = dgEmployeeBiometricDetails.Rows(count2).Cells("EmployeeDeviceGroup").Value.ToString
                CardNumber = dgEmployeeBiometricDetails.Rows(count2).Cells("EmployeeRFIDNumber").Value.ToString
                ' A non-numeric EmployeeId makes CInt throw. The exception leaves this method, and
                ' the caller reports the device as failed.
                UserIdNo = CInt(dgEmployeeBiometricDetails.Rows(count2).Cells("EmployeeId").Value.ToString)
                Try
                    ' Access stays 0 when the C7 cell is empty or not an integer.
                    Access = CInt(dgEmployeeBiometricDetails.Rows(count2).Cells("C7").Value.ToString)
                Catch ex As Exception

                End Try

                ' When passwords are not selected, the user is written with an empty password.
                If chk_Passwords.Checked = False Then Password = ""
                ' The access group from drp_ToGroup is set on the control before each user is
                ' written.
                eDataTransfer.AccGroup = drp_ToGroup.SelectedItem
                If TFTMachine = True Then
                    ' CCount counts only users whose record the device accepted. A rejected user
                    ' gets no card and no biometrics.
                    If eDataTransfer.SSR_SetUserInfo(1, PinNumber, EmpName, Password, Access, True) = True Then

                        CCount = CCount + 1
                        ' A card is written only when it is neither empty nor "0".
                        ' SetStrCardNumber stages the number, and the second SSR_SetUserInfo
                        ' writes it with the user. Fcount counts these card writes.
                        If chk_Cards.Checked = True And CardNumber <> "" And CardNumber <> "0" Then
                            eDataTransfer.SetStrCardNumber(CardNumber)
                            eDataTransfer.SSR_SetUserInfo(1, PinNumber, EmpName, Password, Access, True)
                            Fcount = Fcount + 1

                        End If
                        Try
                            ' Both modes assign the group from drp_ToGroup. "Apply Group Mode"
                            ' then passes 0 to SetUserInfoEx and any other mode passes 128. Errors
                            ' are ignored so the templates are still sent.
                            If drp_VerificationMode.SelectedItem.ToString = "Apply Group Mode" Then
                                Dim Privilege1 As Byte = 0
                                eDataTransfer.SetUserGroup(1, PinNumber, drp_ToGroup.SelectedItem.ToString)
                                eDataTransfer.SetUserInfoEx(1, PinNumber, 0, Privilege1)
                            Else
                                Dim Privilege1 As Byte = 0
                                eDataTransfer.SetUserGroup(1, PinNumber, drp_ToGroup.SelectedItem.ToString)

                                eDataTransfer.SetUserInfoEx(1, PinNumber, 128, Privilege1)
                            End If
                        Catch ex As Exception
                        End Try


                        If Not bioView.Table Is Nothing Then
#Region "FingerPrint"
                            ' Restricts the shared view to this employee's fingerprint rows of the
                            ' chosen version. Each RowFilter assignment replaces the previous one.
                            bioView.RowFilter = " EmployeeId=" & UserIdNo & " and BioVersion='" & Opt & "' and BioType='Fingerprint' "
                            For Each dataview1 As DataRowView In bioView
                                ' With version "10", the firmware version is parsed from the text
                                ' starting at index 3. For "Ver 6.60 xyz", Substring(3, 6) is "
                                ' 6.60 ", trimmed to "6.60". If that slice contains "(", a
                                ' 4-character slice is used instead. The string is then compared
                                ' with 6.6 as a number.
                                If Opt = "10" Then

                                    Try
                                        eDataTransfer.GetFirmwareVersion(1, firmwareversion)
                                    Catch ex As Exception
                                    End Try
                                    Dim actualFirmware As String = ""
                                    actualFirmware = Trim(firmwareversion.Substring(3, 6))
                                    If actualFirmware.Contains("(") Then
                                        actualFirmware = Trim(firmwareversion.Substring(3, 4))
                                    End If
                                    ' Below firmware 6.6, this TFT branch writes nothing for the
                                    ' row, but FingerprintCount below still counts it.
                                    If actualFirmware >= 6.6 Then

                                        ' On a rejected write, the template at that BioId is
                                        ' deleted and the write is tried once more.
                                        If eDataTransfer.SetUserTmpExStr(1, PinNumber, dataview1("BioId"), 1, dataview1("Bio")) = False Then
                                            eDataTransfer.SSR_DelUserTmpExt(1, PinNumber, dataview1("BioId"))
                                            eDataTransfer.SetUserTmpExStr(1, PinNumber, dataview1("BioId"), 1, dataview1("Bio"))
                                        End If
                                    End If

                                ElseIf Opt = "9" Then
                                    ' With version "9", the SSR string call is tried first. After
                                    ' a failure the template is deleted and rewritten with
                                    ' SetUserTmpExStr.
                                    If eDataTransfer.SSR_SetUserTmpStr(1, PinNumber, dataview1("BioId"), dataview1("Bio")) = False Then
                                        eDataTransfer.SSR_DelUserTmp(1, PinNumber, dataview1("BioId"))
                                        eDataTransfer.SetUserTmpExStr(1, PinNumber, dataview1("BioId"), 1, dataview1("Bio"))
                                    End If
                                End If
                                ' Counts template rows handled, not writes confirmed by the
                                ' device.
                                FingerprintCount = FingerprintCount + 1 ' FingerPrints & cards
                            Next
#End Region


                            ' A face is sent only when the employee has exactly one face row. With
                            ' none, or with several, no face is written.
                            bioView.RowFilter = " EmployeeId=" & UserIdNo & " and BioType='Face' "
                            If bioView.ToTable.Rows.Count = 1 Then
                                Dim Bio1 As String
                                Dim busersno As String
                                Dim bio As String
                                For Each row As DataRowView In bioView
                                    Try
                                        ' For DBTypeCode "123" the face data is stored in two
                                        ' columns and joined. Other databases use the Bio column
                                        ' further down.
                                        Bio1 = row("FaceBio1")
                                        Dim Bio2 As String = row("FaceBio2")
                                        bio = Bio1 & Bio2
                                    Catch ex As Exception
                                    End Try
                                    Try
                                        ' BioId decides the face path. A missing value is treated
                                        ' as "0".
                                        busersno = row("BioId")
                                    Catch ex As Exception
                                        busersno = "0"
                                    End Try
                                    Dim objEnc64 As New Utilities.Encryption64
                                    Dim mStrBio As String
                                    If DatabaseConnection.DBTypeCode = "123" Then
                                        ' Both database layouts hold the face data encrypted, and
                                        ' it is decrypted with Utilities.Encryption64 before it is
                                        ' sent.
                                        mStrBio = objEnc64.Decrypt(bio, "ENCRYPTION_KEY")
                                    Else
                                        mStrBio = objEnc64.Decrypt(row("Bio"), "ENCRYPTION_KEY")
                                    End If
                                    ' For "FaceTMP" devices only the row with BioId "121" is sent,
                                    ' as a JPEG file. For other devices every face row except
                                    ' "121" is sent as a template string.
                                    If FaceDeviceType = "FaceTMP" Then
                                        If busersno = "121" Then
                                            Try
                                                ' The decrypted text is Base64 image data. It is
                                                ' decoded, loaded as an image, saved to the
                                                ' application folder as verify_biophoto_9_<PIN>.jpg,
                                                ' sent with SendFile, and the temporary file is
                                                ' deleted. A failure at any step skips only this
                                                ' face.
                                                Dim byteImage As Byte() = Convert.FromBase64String(mStrBio)
                                                Dim ms As New MemoryStream(byteImage, 0, _
                                                byteImage.Length)
                                                ms.Write(byteImage, 0, byteImage.Length)
                                                Dim returnImage As Image
                                                returnImage = Image.FromStream(ms, True)
                                                returnImage.Save(AppDomain.CurrentDomain.BaseDirectory & "\" & "verify_biophoto_9_" & PinNumber & ".jpg")
                                                returnImage.Dispose()
                                                ms.Dispose()
                                                If eDataTransfer.SendFile(1, AppDomain.CurrentDomain.BaseDirectory & "\" & "verify_biophoto_9_" & PinNumber & ".jpg") = True Then
                                                    FacesCount = FacesCount + 1
                                                End If
                                                File.Delete(AppDomain.CurrentDomain.BaseDirectory & "\" & "verify_biophoto_9_" & PinNumber & ".jpg")
                                            Catch ex As Exception
                                            End Try
                                        End If
                                    Else
                                        If busersno <> "121" Then
                                            ' The template is written with face index 50 and its
                                            ' string length. FacesCount counts only accepted
                                            ' writes.
                                            If eDataTransfer.SetUserFaceStr(1, PinNumber, 50, mStrBio, mStrBio.Length) Then
                                                FacesCount = FacesCount + 1
                                            End If
                                        End If
                                    End If
                                Next
                            End If

                            ' Gathers all palm rows for the employee into one multi-line text, one
                            ' tab-separated record per template, and sends it in a single
                            ' SSR_SetDeviceData call to the "Pers_Biotemplate" table.
                            bioView.RowFilter = " EmployeeId=" & UserIdNo & " and BioType='Palm' "

                            Dim strPBio As String = ""
                            Dim sbBioData As New System.Text.StringBuilder()
                            For Each row As DataRowView In bioView

                                Dim palmVersion As String = String.Empty
                                Dim palmMajorVer As String = String.Empty
                                Dim palmMinorVer As String = String.Empty

                                palmVersion = row("BioVersion")
                                ' A BioVersion with no dot gets ".0" appended, so "12" is split
                                ' into major "12" and minor "0", and "12.5" into "12" and "5".
                                If palmVersion.IndexOf("."c) < 0 Then
                                    palmVersion += Convert.ToString(".0")
                                End If
                                palmMajorVer = palmVersion.Substring(0, palmVersion.IndexOf("."c))
                                palmMinorVer = palmVersion.Substring(palmVersion.IndexOf("."c) + 1)

                                ' Each record carries the PIN, the fixed Valid, Duress, Type,
                                ' Format and No values, the parsed version, the BioId as Index and
                                ' the template as Tmp, and ends with CR LF.
                                sbBioData.Append(String.Format("Pin={0}" + vbTab + "Valid={1}" + vbTab + "Duress={2}" + vbTab + "Type={3}" + vbTab + "MajorVer={4}" + vbTab + "MinorVer={5}" + vbTab + "Format={6}" + vbTab + "No={7}" + vbTab + "Index={8}" + vbTab + "Tmp={9}" + vbCr + vbLf, PinNumber, 1, _
                                0, 8, palmMajorVer, palmMinorVer, 0, 0, row("BioId"), _
                                row("Bio")))

                            Next
                            strPBio = sbBioData.ToString()

                            Try
                                Dim biometricNumber As Integer = 0
                                Dim blnIsSuccess As Boolean = True

                                ' PlmCount goes up by one per employee whose palm batch was
                                ' accepted, not per template. A rejected batch only reads the
                                ' device error code into biometricNumber.
                                If strPBio <> "" Then
                                    If Not String.IsNullOrEmpty(strPBio) Then blnIsSuccess = eDataTransfer.SSR_SetDeviceData(1, "Pers_Biotemplate", strPBio, String.Empty)
                                    If Not blnIsSuccess Then
                                        eDataTransfer.GetLastError(biometricNumber)
                                    Else
                                        PlmCount = PlmCount + 1
                                    End If
                                End If
                            Catch ex As Exception
                            End Try

                        End If
                    End If
                Else
                    ' The non-TFT path converts the PIN to an integer, so a non-numeric device
                    ' code throws and ends the device's upload in the caller. The privilege
                    ' argument is 0 rather than the Access value.
                    If eDataTransfer.SetUserInfo(1, CInt(PinNumber), EmpName, Password, 0, True) = True Then
                        CCount = CCount + 1
                        ' Unlike the TFT branch, the card is written whenever Cards is checked,
                        ' with no test for an empty or "0" number.
                        If chk_Cards.Checked = True Then eDataTransfer.SetStrCardNumber(CardNumber) : eDataTransfer.SetUserInfo(1, CInt(PinNumber), EmpName, Password, 0, True) : Fcount = Fcount + 1
                        Try
                            If drp_VerificationMode.SelectedItem.ToString = "Apply Group Mode" Then
                                Dim Privilege1 As Byte = 0
                                eDataTransfer.SetUserGroup(1, PinNumber, drp_ToGroup.SelectedItem.ToString)
                                eDataTransfer.SetUserInfoEx(1, PinNumber, 0, Privilege1)
                            Else
                                Dim Privilege1 As Byte = 0
                                eDataTransfer.SetUserGroup(1, PinNumber, drp_ToGroup.SelectedItem.ToString)

                                eDataTransfer.SetUserInfoEx(1, PinNumber, 128, Privilege1)
                            End If
                        Catch ex As Exception
                        End Try


                        If Not bioView.Table Is Nothing Then
#Region "Fingerprint"
                            bioView.RowFilter = " EmployeeId=" & UserIdNo & " and BioVersion='" & Opt & "' and BioType='Fingerprint' "
                            For Each dataview1 As DataRowView In bioView
                                ' Here firmwareversion is the value read at the start of the
                                ' method. From 6.6 the extended string call is used with the row's
                                ' BioId. Below 6.6 the template is written at fixed index 15.
                                If Opt = "10" Then
                                    Dim actualFirmware As String = ""
                                    actualFirmware = Trim(firmwareversion.Substring(3, 6))
                                    If actualFirmware.Contains("(") Then
                                        actualFirmware = Trim(firmwareversion.Substring(3, 4))
                                    End If
                                    If actualFirmware >= 6.6 Then
                                        If eDataTransfer.SetUserTmpExStr(1, PinNumber, dataview1("BioId"), 1, dataview1("Bio")) = False Then
                                            eDataTransfer.SSR_DelUserTmpExt(1, PinNumber, dataview1("BioId"))
                                            eDataTransfer.SetUserTmpExStr(1, PinNumber, dataview1("BioId"), 1, dataview1("Bio"))
                                        End If
                                    Else
                                        If eDataTransfer.SetUserTmpStr(1, PinNumber, 15, dataview1("Bio")) = False Then
                                            eDataTransfer.DelUserTmp(1, PinNumber, 15)
                                            eDataTransfer.SetUserTmpStr(1, PinNumber, 15, dataview1("Bio"))
                                        End If
                                    End If

                                ElseIf Opt = "9" Then
                                    ' Version "9" on non-TFT devices uses the integer-PIN template
                                    ' call, with the same delete-and-retry on failure.
                                    If eDataTransfer.SetUserTmpStr(1, PinNumber, dataview1("BioId"), dataview1("Bio")) = False Then
                                        eDataTransfer.DelUserTmp(1, PinNumber, dataview1("BioId"))
                                        eDataTransfer.SetUserTmpStr(1, PinNumber, dataview1("BioId"), dataview1("Bio"))
                                    End If
                                End If
                                FingerprintCount = FingerprintCount + 1 ' FingerPrints & cards
                            Next
#End Region

                        End If
                    End If
                End If

                ' Advances the bar once per checked employee, whether or not the device accepted
                ' the record.
                setIncrementProgessBarValues()
            End If
        Next count2

        ' The device is enabled again once every employee has been processed, and the bar is
        ' forced to 100.
        eDataTransfer.EnableDevice(1, True)
        ProgressBar_Calculate.Value = 100

        Dim count As String = ""
        ' The counts are joined in the order of the summary header. A second tab comes before the
        ' palm count.
        count = count & CCount & vbTab & Fcount & vbTab & FingerprintCount & vbTab & FacesCount & vbTab & vbTab & PlmCount
        strResult = count
    End Sub

    ''' <summary>
    ''' Follows the same steps as UploadUsers but receives the employee ids as arrEmployees. The
    ''' biometric rows come from GetEmployeeBioWithFilterExperessionForOracle, because the filter
    ''' text here holds only " EmployeeId &gt;0 " and the optional BioType and BioVersion clauses.
    ''' </summary>
    Public Sub UploadUsersForOracle(ByVal FilterExpression As String, ByRef strResult As String, ByVal eDataTransfer As Axzkemkeeper.AxCZKEM, ByVal arrEmployees As ArrayList, ByVal FaceDeviceType As String)

        Dim bioView As New DataView

        Dim Opt As String = ""
        Dim TFTMachine As Boolean = False
        Dim EFunction As Boolean = False
        Dim FaceFunOn As String = ""
        Dim firmwareversion As String = ""

        Try
            eDataTransfer.GetSysOption(1, "~ZKFPVersion", Opt)
        Catch ex As Exception

        End Try


        Try
            eDataTransfer.GetSysOption(1, "FaceFunOn", FaceFunOn)
        Catch ex As Exception

        End Try
        Try
            eDataTransfer.GetFirmwareVersion(1, firmwareversion)
        Catch ex As Exception
        End Try

        TFTMachine = eDataTransfer.IsTFTMachine(1)
        If Not FaceFunOn Is Nothing Then
            If Not FaceFunOn = "" And FaceFunOn = "1" Then
                EFunction = True
            End If
        End If

        If Not Opt Is Nothing Then
            If Opt = "" Or Opt <> "10" Then Opt = "9"
        Else
            Opt = "9"
        End If

        ' As in UploadUsers, the version clause is added only when palm is not selected.
        If chk_Palm.Checked = False Then FilterExpression = FilterExpression & " and BioVersion='" & Opt & "' "

        If chk_Faces.Checked = True Or chk_Fingerprints.Checked = True Or chk_Palm.Checked = True Then
            ' Unlike UploadUsers, this path does not examine the error object after the query, so
            ' writing continues with whatever bioView holds.
            EmployeeManagement.GetEmployeeBioWithFilterExperessionForOracle(bioView, FilterExpression, objError, arrEmployees)
        End If

        Dim count2 As Integer

        Dim CCount As Integer = 0
        Dim FingerprintCount As Integer = 0
        Dim Fcount As Integer = 0
        Dim FacesCount As Integer = 0
        Dim PlmCount As Integer = 0

        For count2 = 0 To dgEmployeeBiometricDetails.Rows.Count - 1
            Application.DoEvents()
            ' Employees are taken from the grid's check boxes, which at this point match the ids
            ' gathered into arrEmployees by the caller.
            If dgEmployeeBiometricDetails.Rows(count2).Cells("Check").EditedFormattedValue = "True" Then

                Dim PinNumber As String
                Dim EmpName As String = ""
                Dim GroupDescription As String = ""
                Dim CardNumber As String = ""
                Dim Password As String = ""
                Dim UserIdNo As Integer
                Dim Access As Integer = 0

                PinNumber = dgEmployeeBiometricDetails.Rows(count2).Cells("EmployeeCodeInDevice").Value.ToString
                EmpName = dgEmployeeBiometricDetails.Rows(count2).Cells("EmployeeName").Value.ToString
                Password = dgEmployeeBiometricDetails.Rows(count2).Cells("DevicePassword").Value.ToString
                GroupDescription = dgEmployeeBiometricDetails.Rows(count2).Cells("EmployeeDeviceGroup").Value.ToString
                CardNumber = dgEmployeeBiometricDetails.Rows(count2).Cells("EmployeeRFIDNumber").Value.ToString
                UserIdNo = CInt(dgEmployeeBiometricDetails.Rows(count2).Cells("EmployeeId").Value.ToString)
                Try
                    ' Access stays 0 when the C7 cell is empty or not an integer.
                    Access = CInt(dgEmployeeBiometricDetails.Rows(count2).Cells("C7").Value.ToString)
                Catch ex As Exception

                End Try

                If chk_Passwords.Checked = False Then Password = ""
                eDataTransfer.AccGroup = drp_ToGroup.SelectedItem
                If TFTMachine = True Then
                    ' CCount counts only users the device accepted. A rejected user gets no card,
                    ' group or templates.
                    If eDataTransfer.SSR_SetUserInfo(1, PinNumber, EmpName, Password, Access, True) = True Then

                        CCount = CCount + 1
                        ' A card is sent only when it is neither empty nor "0", and it is written
                        ' through a second SSR_SetUserInfo.
                        If chk_Cards.Checked = True And CardNumber <> "" And CardNumber <> "0" Then
                            eDataTransfer.SetStrCardNumber(CardNumber)
                            eDataTransfer.SSR_SetUserInfo(1, PinNumber, EmpName, Password, Access, True)
                            Fcount = Fcount + 1

                        End If
                        Try
                            ' The verification mode picks 0 or 128 for SetUserInfoEx after the
                            ' group is set. Exceptions are ignored.
                            If drp_VerificationMode.SelectedItem.ToString = "Apply Group Mode" Then
                                Dim Privilege1 As Byte = 0
                                eDataTransfer.SetUserGroup(1, PinNumber, drp_ToGroup.SelectedItem.ToString)
                                eDataTransfer.SetUserInfoEx(1, PinNumber, 0, Privilege1)
                            Else
                                Dim Privilege1 As Byte = 0
                                eDataTransfer.SetUserGroup(1, PinNumber, drp_ToGroup.SelectedItem.ToString)

                                eDataTransfer.SetUserInfoEx(1, PinNumber, 128, Privilege1)
                            End If
                        Catch ex As Exception
                        End Try


                        If Not bioView.Table Is Nothing Then
#Region "FingerPrint"
                            bioView.RowFilter = " EmployeeId=" & UserIdNo & " and BioVersion='" & Opt & "' and BioType='Fingerprint' "
                            For Each dataview1 As DataRowView In bioView
                                ' With version "10", the firmware string is read again and parsed
                                ' from index 3. Templates are written only from version 6.6 on,
                                ' while the count below still advances.
                                If Opt = "10" Then

                                    Try
                                        eDataTransfer.GetFirmwareVersion(1, firmwareversion)
                                    Catch ex As Exception
                                    End Try
                                    Dim actualFirmware As String = ""
                                    actualFirmware = Trim(firmwareversion.Substring(3, 6))
                                    If actualFirmware.Contains("(") Then
                                        actualFirmware = Trim(firmwareversion.Substring(3, 4))
                                    End If
                                    If actualFirmware >= 6.6 Then

                                        If eDataTransfer.SetUserTmpExStr(1, PinNumber, dataview1("BioId"), 1, dataview1("Bio")) = False Then
                                            eDataTransfer.SSR_DelUserTmpExt(1, PinNumber, dataview1("BioId"))
                                            eDataTransfer.SetUserTmpExStr(1, PinNumber, dataview1("BioId"), 1, dataview1("Bio"))
                                        End If
                                    End If

                                ElseIf Opt = "9" Then
                                    If eDataTransfer.SSR_SetUserTmpStr(1, PinNumber, dataview1("BioId"), dataview1("Bio")) = False Then
                                        eDataTransfer.SSR_DelUserTmp(1, PinNumber, dataview1("BioId"))
                                        eDataTransfer.SetUserTmpExStr(1, PinNumber, dataview1("BioId"), 1, dataview1("Bio"))
                                    End If
                                End If
                                FingerprintCount = FingerprintCount + 1 ' FingerPrints & cards
                            Next
#End Region


                            bioView.RowFilter = " EmployeeId=" & UserIdNo & " and BioType='Face' "
                            ' Only an employee with exactly one face row gets a face, by file for
                            ' "FaceTMP" devices with BioId "121", or by template string otherwise.
                            If bioView.ToTable.Rows.Count = 1 Then
                                Dim Bio1 As String
                                Dim busersno As String
                                Dim bio As String
                                For Each row As DataRowView In bioView
                                    Try
                                        Bio1 = row("FaceBio1")
                                        Dim Bio2 As String = row("FaceBio2")
                                        bio = Bio1 & Bio2
                                    Catch ex As Exception
                                    End Try
                                    Try
                                        busersno = row("BioId")
                                    Catch ex As Exception
                                        busersno = "0"
                                    End Try
                                    Dim objEnc64 As New Utilities.Encryption64
                                    Dim mStrBio As String
                                    If DatabaseConnection.DBTypeCode = "123" Then
                                        mStrBio = objEnc64.Decrypt(bio, "ENCRYPTION_KEY")
                                    Else
                                        mStrBio = objEnc64.Decrypt(row("Bio"), "ENCRYPTION_KEY")
                                    End If
                                    If FaceDeviceType = "FaceTMP" Then
                                        If busersno = "121" Then
                                            Try
                                                ' Same photo path as UploadUsers: decode, save as
                                                ' verify_biophoto_9_<PIN>.jpg, send and delete. Here
                                                ' the image and stream are not disposed before the
                                                ' delete.
                                                Dim byteImage As Byte() = Convert.FromBase64String(mStrBio)
                                                Dim ms As New MemoryStream(byteImage, 0, _
                                                byteImage.Length)
                                                ms.Write(byteImage, 0, byteImage.Length)
                                                Dim returnImage As Image
                                                returnImage = Image.FromStream(ms, True)
                                                returnImage.Save(AppDomain.CurrentDomain.BaseDirectory & "\" & "verify_biophoto_9_" & PinNumber & ".jpg")
                                                If eDataTransfer.SendFile(1, AppDomain.CurrentDomain.BaseDirectory & "\" & "verify_biophoto_9_" & PinNumber & ".jpg") = True Then
                                                    FacesCount = FacesCount + 1
                                                End If
                                                File.Delete(AppDomain.CurrentDomain.BaseDirectory & "\" & "verify_biophoto_9_" & PinNumber & ".jpg")
                                            Catch ex As Exception
                                            End Try
                                        End If
                                    Else
                                        If busersno <> "121" Then
                                            If eDataTransfer.SetUserFaceStr(1, PinNumber, 50, mStrBio, mStrBio.Length) Then
                                                FacesCount = FacesCount + 1
                                            End If
                                        End If
                                    End If
                                Next
                            End If

                            ' Palm templates for the employee are batched into one
                            ' Pers_Biotemplate write. PlmCount counts employees whose batch
                            ' succeeded.
                            bioView.RowFilter = " EmployeeId=" & UserIdNo & " and BioType='Palm' "

                            Dim strPBio As String = ""
                            Dim sbBioData As New System.Text.StringBuilder()
                            For Each row As DataRowView In bioView

                                Dim palmVersion As String = String.Empty
                                Dim palmMajorVer As String = String.Empty
                                Dim palmMinorVer As String = String.Empty

                                palmVersion = row("BioVersion")
                                ' A version without a dot is treated as "<major>.0" before it is
                                ' split into MajorVer and MinorVer.
                                If palmVersion.IndexOf("."c) < 0 Then
                                    palmVersion += Convert.ToString(".0")
                                End If
                                palmMajorVer = palmVersion.Substring(0, palmVersion.IndexOf("."c))
                                palmMinorVer = palmVersion.Substring(palmVersion.IndexOf("."c) + 1)

                                sbBioData.Append(String.Format("Pin={0}" + vbTab + "Valid={1}" + vbTab + "Duress={2}" + vbTab + "Type={3}" + vbTab + "MajorVer={4}" + vbTab + "MinorVer={5}" + vbTab + "Format={6}" + vbTab + "No={7}" + vbTab + "Index={8}" + vbTab + "Tmp={9}" + vbCr + vbLf, PinNumber, 1, _
                                0, 8, palmMajorVer, palmMinorVer, 0, 0, row("BioId"), _
                                row("Bio")))

                            Next
                            strPBio = sbBioData.ToString()

                            Try
                                Dim biometricNumber As Integer = 0
                                Dim blnIsSuccess As Boolean = True

                                If strPBio <> "" Then
                                    If Not String.IsNullOrEmpty(strPBio) Then blnIsSuccess = eDataTransfer.SSR_SetDeviceData(1, "Pers_Biotemplate", strPBio, String.Empty)
                                    If Not blnIsSuccess Then
                                        eDataTransfer.GetLastError(biometricNumber)
                                    Else
                                        PlmCount = PlmCount + 1
                                    End If
                                End If
                            Catch ex As Exception
                            End Try

                        End If
                    End If
                Else
                    ' The non-TFT path needs a numeric PIN, writes privilege 0, and sends only
                    ' user info, card and fingerprints.
                    If eDataTransfer.SetUserInfo(1, CInt(PinNumber), EmpName, Password, 0, True) = True Then
                        CCount = CCount + 1
                        If chk_Cards.Checked = True Then eDataTransfer.SetStrCardNumber(CardNumber) : eDataTransfer.SetUserInfo(1, CInt(PinNumber), EmpName, Password, 0, True) : Fcount = Fcount + 1
                        Try
                            If drp_VerificationMode.SelectedItem.ToString = "Apply Group Mode" Then
                                Dim Privilege1 As Byte = 0
                                eDataTransfer.SetUserGroup(1, PinNumber, drp_ToGroup.SelectedItem.ToString)
                                eDataTransfer.SetUserInfoEx(1, PinNumber, 0, Privilege1)
                            Else
                                Dim Privilege1 As Byte = 0
                                eDataTransfer.SetUserGroup(1, PinNumber, drp_ToGroup.SelectedItem.ToString)

                                eDataTransfer.SetUserInfoEx(1, PinNumber, 128, Privilege1)
                            End If
                        Catch ex As Exception
                        End Try


                        If Not bioView.Table Is Nothing Then
#Region "Fingerprint"
                            bioView.RowFilter = " EmployeeId=" & UserIdNo & " and BioVersion='" & Opt & "' and BioType='Fingerprint' "
                            For Each dataview1 As DataRowView In bioView
                                ' Firmware from 6.6 uses the extended call with BioId. Older
                                ' firmware writes every template of the employee to index 15.
                                If Opt = "10" Then
                                    Dim actualFirmware As String = ""
                                    actualFirmware = Trim(firmwareversion.Substring(3, 6))
                                    If actualFirmware.Contains("(") Then
                                        actualFirmware = Trim(firmwareversion.Substring(3, 4))
                                    End If
                                    If actualFirmware >= 6.6 Then
                                        If eDataTransfer.SetUserTmpExStr(1, PinNumber, dataview1("BioId"), 1, dataview1("Bio")) = False Then
                                            eDataTransfer.SSR_DelUserTmpExt(1, PinNumber, dataview1("BioId"))
                                            eDataTransfer.SetUserTmpExStr(1, PinNumber, dataview1("BioId"), 1, dataview1("Bio"))
                                        End If
                                    Else
                                        If eDataTransfer.SetUserTmpStr(1, PinNumber, 15, dataview1("Bio")) = False Then
                                            eDataTransfer.DelUserTmp(1, PinNumber, 15)
                                            eDataTransfer.SetUserTmpStr(1, PinNumber, 15, dataview1("Bio"))
                                        End If
                                    End If

                                ElseIf Opt = "9" Then
                                    If eDataTransfer.SetUserTmpStr(1, PinNumber, dataview1("BioId"), dataview1("Bio")) = False Then
                                        eDataTransfer.DelUserTmp(1, PinNumber, dataview1("BioId"))
                                        eDataTransfer.SetUserTmpStr(1, PinNumber, dataview1("BioId"), dataview1("Bio"))
                                    End If
                                End If
                                FingerprintCount = FingerprintCount + 1 ' FingerPrints & cards
                            Next
#End Region

                        End If
                    End If
                End If
                ' One progress step per checked employee, whatever the outcome on the device.
                setIncrementProgessBarValues()
            End If
        Next count2

        ' The device is enabled again after the loop, and the bar is set to 100 regardless of
        ' earlier steps.
        eDataTransfer.EnableDevice(1, True)
        ProgressBar_Calculate.Value = 100

        Dim count As String = ""
        count = count & CCount & vbTab & Fcount & vbTab & FingerprintCount & vbTab & FacesCount & vbTab & vbTab & PlmCount
        strResult = count
    End Sub

    ''' <summary>
    ''' True locks every device's Check1 cell and disables the master box, while False unlocks them.
    ''' Every call shown passes False.
    ''' </summary>
    Public Sub EnableDisableCheckBoxes(ByVal status As Boolean)
        Dim intCount As Integer
        For intCount = 0 To Dg_Devices.Rows.Count - 1
            Dg_Devices("Check1", intCount).ReadOnly = status
        Next
        chk_All.Enabled = Not status

    End Sub

#End Region

    ''' <summary>
    ''' Changing the location reloads the device grid, which also clears the status messages from
    ''' the last upload.
    ''' </summary>
    Private Sub drp_FilterLocation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_FilterLocation.SelectedIndexChanged
        PopulateDatagridDevice()
    End Sub

    ''' <summary>
    ''' Third member of the exclusive group with Fingerprints and Faces. Checking Palm clears the
    ''' other two.
    ''' </summary>
    Private Sub chk_Palm_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_Palm.CheckedChanged
        If chk_Faces.Checked = True And CType(sender, CheckBox).Checked Then
            chk_Faces.Checked = False
        End If
        If chk_Fingerprints.Checked = True And CType(sender, CheckBox).Checked Then
            chk_Fingerprints.Checked = False
        End If
    End Sub

    Private Sub drp_Location_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_Location.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    ''' <summary>
    ''' Changing the biometric type reloads the employee grid, because the type is sent to the
    ''' employee query.
    ''' </summary>
    Private Sub drp_BioType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_BioType.SelectedIndexChanged
        PopulateDatagrid()
    End Sub
End Class
