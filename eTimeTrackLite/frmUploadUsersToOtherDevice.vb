' Lists employees from the database under user-chosen filters and writes the checked ones to a
' biometric device through the eDataTransfer control: user records, cards, fingerprint templates,
' faces and palm templates. Load binds each filter dropdown, then sets InitialgridCallFlag and
' fills the grid. From then on, every filter change goes through PopulateDatagrid, which rebuilds
' FilterExpression. The caller must set the public connection, key, activation and device fields
' before the form is used. On upload, btn_Upload_Click builds a template filter from the checked
' rows, connects through CheckConnection and checks the device activation code. It then calls
' UploadUsersToOracle or UploadUsers, chosen by DBTypeCode. Both walk the grid again and advance
' the shared progress fields once per checked row.
Imports System.IO
Imports System.Text
Public Class frmUploadUsersToOtherDevice

    ''' <summary>
    ''' Only the exact text "Tcp/IP" makes CheckConnection use a network connection; any other
    ''' value, including Nothing, falls through to USB.
    ''' </summary>
    Public ConnectionType As String
    ''' <summary>
    ''' Host passed to Connect_Net on port 4370 when ConnectionType selects the network path.
    ''' </summary>
    Public IPAddress As String
    ''' <summary>
    ''' Converted with CInt and set as the device communication password, unless it is empty or "0",
    ''' in which case password 0 is used; a non-numeric value throws in CheckConnection.
    ''' </summary>
    Public CommKey As String
    ''' <summary>
    ''' Running count of checked rows shown in the label. The grid click handler raises or lowers it
    ''' by one per click, the select-all handler sets it to the row count or 0, and PopulateDatagrid
    ''' resets it to 0 whenever rows are rebound.
    ''' </summary>
    Dim TotalSelectedUsers As Integer
    ''' <summary>
    ''' Percentage the bar advances per uploaded user, set to 100 divided by the number of checked
    ''' rows just before an upload starts.
    ''' </summary>
    Dim ProgressBarIncrementValue As Double
    ''' <summary>
    ''' Accumulated progress percentage, compared against 100 before each advance so the bar never
    ''' overshoots its maximum.
    ''' </summary>
    Dim ProgressBarValue As Double = 0
    ''' <summary>
    ''' Row filter text shared between PopulateDatagrid and GenerateFilterExpression;
    ''' GenerateFilterExpression appends to it, so it must be cleared before each rebuild.
    ''' </summary>
    Dim FilterExpression As String = ""
    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj()
    ''' <summary>
    ''' Stays False while Load binds the dropdowns, so the SelectedIndexChanged events raised by
    ''' each DataSource assignment do not query the grid before every filter list exists.
    ''' </summary>
    Private InitialgridCallFlag As Boolean = False
    ''' <summary>
    ''' Sort direction text handed to the employee query; the EmployeeCode header click toggles it
    ''' between " ASC" and " DESC".
    ''' </summary>
    Private AscDssc As String = " ASC"

    ''' <summary>
    ''' Activation code supplied by the caller for the device; it is compared with the code stored
    ''' against the device serial number before any upload is allowed.
    ''' </summary>
    Public DeviceActivationCode As String
    ''' <summary>
    ''' Identifies the device record that receives an updated activation code or serial number.
    ''' </summary>
    Public DeviceId As String
    ''' <summary>
    ''' Result of the activation check in btn_Upload_Click; it is reset to False at the start of
    ''' every check, so a previous success never carries over.
    ''' </summary>
    Dim IsValidActivatedDevice As Boolean = False
    ''' <summary>
    ''' When this is "FaceTMP", faces are sent as photo files and only rows with BioId "121" are
    ''' used; any other value sends face template strings and skips BioId "121".
    ''' </summary>
    Public FaceDeviceType As String

    ''' <summary>
    ''' Fixes the default choices for target group, verification mode and bio type, binds the seven
    ''' filter lists, and only then allows and performs the first grid fill.
    ''' </summary>
    Private Sub frmUploadUsersToOtherDevice_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        drp_ToGroup.SelectedItem = "1"
        drp_VerificationMode.SelectedItem = "Default Mode"
        drp_BioType.SelectedItem = "All"
        LoadCompany()
        LoadCategory()
        LoadDepartment()
        LoadEmployementType()
        LoadStatus()
        LoadDesignation()
        LoadLocation()
        ' Set after all lists are bound, so the single PopulateDatagrid call below is the first
        ' real query and every dropdown read in GenerateFilterExpression already has a value.
        InitialgridCallFlag = True
        PopulateDatagrid()
        ' Appending an empty string turns a missing variable (Nothing) into "", so the IndexOf
        ' call below cannot throw.
        Dim environmentArchitecture = Environment.GetEnvironmentVariable("PROCESSOR_ARCHITECTURE") & ""
        ' IndexOf returns the position of "64", so "AMD64" gives 3 and hides the palm checkbox and
        ' column, while "x86" gives -1 and leaves them visible.
        If environmentArchitecture.IndexOf("64") > 0 Then
            chk_Palm.Visible = False
            dgEmployeeBiometricDetails.Columns("PalmCount").Visible = False

        End If
    End Sub
    ''' <summary>
    ''' Binds the location dropdown to "All" followed by the distinct locations read from employees;
    ''' on a library error it shows the message and leaves the dropdown unbound.
    ''' </summary>
    Private Sub LoadLocation()

        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim arrLocation As New ArrayList
        ' "All" is added first so it becomes the default selection; GenerateFilterExpression
        ' treats the text "All" as no location filter.
        arrLocation.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetLocationFromEmployee(arrLocation, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        Else
            drp_Location.DataSource = arrLocation
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as LoadLocation for designations: "All" first, then the values read from
    ''' employees, with binding skipped on error.
    ''' </summary>
    Private Sub LoadDesignation()

        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim arrDesignation As New ArrayList
        arrDesignation.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetDesignationFromEmployee(arrDesignation, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        Else
            drp_designation.DataSource = arrDesignation
        End If
    End Sub
    ''' <summary>
    ''' Status choices are a fixed list, which is why GenerateFilterExpression inserts the selected
    ''' status into the filter without doubling quotes.
    ''' </summary>
    Private Sub LoadStatus()

        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim arrStatus() As String
        arrStatus = {"All", "Working", "Resigned"}
        drp_status.DataSource = arrStatus
    End Sub
    ''' <summary>
    ''' Binds companies as RecordList items (Id and Name) so SelectedValue yields the Id. The
    ''' leading Id 0 "All" entry means no company filter, and the list is limited by the logged-in
    ''' user's AccessInvisible flag and CompanyIdList.
    ''' </summary>
    Private Sub LoadCompany()
        Dim arrRecord As New ArrayList
        Dim record As New eTimeTrackLiteLibrary.Data.Common.RecordList()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        record.Id = 0
        record.Name = "All"
        arrRecord.Add(record)
        eTimeTrackLiteLibrary.Manage.CompanyManagement.GetCompanyNamesList(arrRecord, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        Else
            If arrRecord.Count > 0 Then
                drp_Company.DataSource = arrRecord
                drp_Company.ValueMember = "Id"
                drp_Company.DisplayMember = "Name"
            Else
                Return
            End If
        End If

    End Sub
    ''' <summary>
    ''' Same pattern as LoadLocation for employment types; the plain strings are later compared with
    ''' "All" through SelectedItem.
    ''' </summary>
    Private Sub LoadEmployementType()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim arrEmployementType As New ArrayList
        arrEmployementType.Add("All")
        eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeementTypeFromEmployee(arrEmployementType, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        Else
            drp_EmployementType.DataSource = arrEmployementType
        End If
    End Sub
    ''' <summary>
    ''' Binds categories as Id/Name records with an Id 0 "All" entry; the filter later matches on
    ''' the displayed name, not on the Id.
    ''' </summary>
    Private Sub LoadCategory()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim arrRecord As New ArrayList
        Dim record As New eTimeTrackLiteLibrary.Data.Common.RecordList()

        record.Id = 0
        record.Name = "All"
        arrRecord.Add(record)
        eTimeTrackLiteLibrary.Manage.CategoryManagement.GetCategoryNamesList(arrRecord, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        Else
            If arrRecord.Count > 0 Then
                drp_category.DataSource = arrRecord
                drp_category.ValueMember = "Id"
                drp_category.DisplayMember = "Name"
            Else
                Return
            End If
        End If
    End Sub
    ''' <summary>
    ''' Binds departments as Id/Name records with an Id 0 "All" entry; the filter later matches on
    ''' Employees.DepartmentId using the selected Id.
    ''' </summary>
    Private Sub LoadDepartment()
        objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim arrRecord As New ArrayList
        Dim record As New eTimeTrackLiteLibrary.Data.Common.RecordList()
        record.Id = 0
        record.Name = "All"
        arrRecord.Add(record)
        eTimeTrackLiteLibrary.Manage.DepartmentManagement.GetDepartmentNamesList(arrRecord, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        Else
            If arrRecord.Count > 0 Then
                drp_Department.DataSource = arrRecord
                drp_Department.ValueMember = "Id"
                drp_Department.DisplayMember = "Name"
            Else
                Return
            End If
        End If
    End Sub
    ''' <summary>
    ''' Appends one condition per active filter, each ending in "and", then closes the chain with "
    ''' EmployeeId &gt;0 ". Example: code text "A'1" with company Id 3 gives " EmployeeCode Like
    ''' '%A''1%' and  Employees.CompanyId=3 and  EmployeeId &gt;0 ".
    ''' </summary>
    Private Function GenerateFilterExpression() As String

        If txt_EmployeeCode.Text <> "" Then
            ' Single quotes are doubled so typed text cannot end the quoted literal early; the %
            ' on both sides makes it a contains-match.
            FilterExpression += " EmployeeCode Like '%" & txt_EmployeeCode.Text.Replace("'", "''") & "%' and "
        End If
        If txt_EmployeeName.Text <> "" Then
            FilterExpression += " EmployeeName Like '%" & txt_EmployeeName.Text.Replace("'", "''") & "%' and "

        End If
        ' SelectedValue is the RecordList Id, and Id 0 is the "All" entry added in LoadCompany, so
        ' only a real company adds a condition.
        If drp_Company.SelectedValue <> 0 Then
            FilterExpression += " Employees.CompanyId=" & drp_Company.SelectedValue & " and "
        End If

        If drp_category.SelectedValue <> 0 Then
            ' Category is matched by its displayed name through CategorySName, while company and
            ' department are matched by numeric Id.
            FilterExpression += "  CategorySName= '" & drp_category.Text.ToString().Replace("'", "''") & "' and "
        End If
        If drp_Department.SelectedValue <> 0 Then
            FilterExpression += "  Employees.DepartmentId= " & drp_Department.SelectedValue.ToString() & " and "
        End If
        ' Status values come from the fixed list in LoadStatus, so no quote escaping is applied
        ' here.
        If drp_status.SelectedItem <> "All" Then
            FilterExpression += " Status = '" + drp_status.SelectedItem + "' And "
        End If
        If drp_designation.Text <> "All" Then
            FilterExpression += " Designation = '" + drp_designation.Text.Replace("'", "''") + "'And "
        End If
        If drp_EmployementType.SelectedItem <> "All" Then
            FilterExpression += " EmployementType = '" & Replace(CStr(drp_EmployementType.SelectedItem), "'", "''") & "'And "
        End If
        If drp_Location.Text <> "All" Then
            FilterExpression += " Location = '" + drp_Location.Text.Replace("'", "''") + "' And "
        End If

        ' Always appended so the chain of trailing "and" connectors ends in a complete expression;
        ' with no filters chosen the whole filter is just this condition.
        FilterExpression += " EmployeeId >0 "

        Return FilterExpression
    End Function

    ''' <summary>
    ''' Each filter dropdown change re-queries the grid at once; before Load sets
    ''' InitialgridCallFlag, these calls return without doing anything.
    ''' </summary>
    Private Sub drp_category_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles drp_category.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    Private Sub drp_Department_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles drp_Department.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    Private Sub drp_Company_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles drp_Company.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    Private Sub drp_EmployementType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles drp_EmployementType.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    Private Sub drp_designation_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles drp_designation.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    Private Sub drp_status_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles drp_status.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    ''' <summary>
    ''' Re-queries with the current text-box contents, since the name and code boxes have no change
    ''' handlers of their own.
    ''' </summary>
    Private Sub btn_filter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_filter.Click
        PopulateDatagrid()
    End Sub

    ''' <summary>
    ''' Clears the text filters and re-queries; dropdown selections are kept as they are.
    ''' </summary>
    Private Sub btn_reset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_reset.Click
        loadDefaults()
        PopulateDatagrid()
    End Sub
    ''' <summary>
    ''' Resets only the employee name and code boxes; the dropdowns and checkboxes keep their
    ''' current values.
    ''' </summary>
    Public Sub loadDefaults()
        txt_EmployeeName.Text = ""
        txt_EmployeeCode.Text = ""
    End Sub

    ''' <summary>
    ''' Mirrors the chk_All state onto every row's Check cell.
    ''' </summary>
    Private Sub chk_All_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_All.CheckedChanged
        If chk_All.Checked Then
            CheckAllCheckBoxes(True)
        Else
            CheckAllCheckBoxes(False)
        End If
    End Sub
    ''' <summary>
    ''' Writes the given value into the Check cell of every grid row; it does not change
    ''' TotalSelectedUsers or the count label.
    ''' </summary>
    Public Sub CheckAllCheckBoxes(ByVal status As Boolean)
        For index As Integer = 0 To dgEmployeeBiometricDetails.Rows.Count - 1

            dgEmployeeBiometricDetails.Item("Check", index).Value = status

        Next
    End Sub
    ''' <summary>
    ''' Rebuilds the filter, queries employees with their biometric details, and rewrites a few
    ''' columns for display before binding. All rows come back unchecked, so the selection count is
    ''' reset afterwards.
    ''' </summary>
    Private Sub PopulateDatagrid()
        If InitialgridCallFlag Then
            dgEmployeeBiometricDetails.AutoGenerateColumns = False
            Dim BioType As String
            Dim listAllUsers As Boolean
            Dim dv As New DataView
            Dim errObj As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
            ' GenerateFilterExpression appends to the shared field, so clearing it here stops
            ' conditions from the previous query from piling up.
            FilterExpression = ""

            FilterExpression = GenerateFilterExpression()

            BioType = drp_BioType.Text
            ' The dropdown shows "Face", but the query is given the stored bio type
            ' "Face_Desktop"; every other choice is passed through unchanged.
            If (BioType = "Face") Then
                BioType = "Face_Desktop"
            End If
            ' Passed to the query as listAllUsers; the same checkbox also enables or disables the
            ' bio type dropdown in its own handler.
            listAllUsers = chk_ListEmployeesWithBiometricsDetails.Checked
            ' The query fills dv and is given the user's company scope, the filter, the bio type
            ' and the current sort direction.
            eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeeBioDetailsWithFilterExperession(dv, Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, FilterExpression, errObj, listAllUsers, BioType, AscDssc)

            If errObj.Message <> "" Then
                MessageBox.Show(errObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            Else
                If Not dv.Table Is Nothing Then
                    ' Rewrites columns in place before binding. An empty or "0" password shows
                    ' "No" and any other value shows "Yes". A PALMCOUNT of 3 becomes "1".
                    ' FACECOUNT and AIFACECOUNT become "1" only when exactly 1, so 2 shows "0".
                    For irow = 0 To dv.Table.Rows.Count - 1
                        dv.Table.Rows(irow).BeginEdit()
                        If dv.Table.Rows(irow)("EmployeeDevicePassword") = "" Or dv.Table.Rows(irow)("EmployeeDevicePassword") = "0" Then
                            dv.Table.Rows(irow)("EmployeeDevicePassword") = "No"
                        Else
                            dv.Table.Rows(irow)("EmployeeDevicePassword") = "Yes"

                        End If

                        If CInt(dv.Table.Rows(irow)("PALMCOUNT")) > 0 Then
                            dv.Table.Rows(irow)("PALMCOUNT") = "1"
                        Else
                            dv.Table.Rows(irow)("PALMCOUNT") = "0"
                        End If

                        If CInt(dv.Table.Rows(irow)("FACECOUNT")) = 1 Then
                            dv.Table.Rows(irow)("FACECOUNT") = "1"
                        Else
                            dv.Table.Rows(irow)("FACECOUNT") = "0"
                        End If


                        If CInt(dv.Table.Rows(irow)("AIFACECOUNT")) = 1 Then
                            dv.Table.Rows(irow)("AIFACECOUNT") = "1"
                        Else
                            dv.Table.Rows(irow)("AIFACECOUNT") = "0"
                        End If


                        dv.Table.Rows(irow).EndEdit()
                    Next

                End If
                dgEmployeeBiometricDetails.DataSource = dv
                ' The label shows the bound row count without a selection part; the selection
                ' handlers later add the "(n Users Selected)" suffix.
                lbl_TotalUsersCount.Text = "Total " & dgEmployeeBiometricDetails.RowCount & " Users"
                TotalSelectedUsers = 0
            End If
        End If

    End Sub

    ''' <summary>
    ''' Collects the checked rows, builds a template filter from the biometric checkboxes, connects
    ''' and checks activation, then uploads. When DBTypeCode is "123", employee Ids travel as a list
    ''' to UploadUsersToOracle; otherwise they are written into an "in (...)" clause for
    ''' UploadUsers.
    ''' </summary>
    Private Sub btn_Upload_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Upload.Click
        Dim arrEmpId As New ArrayList
        Dim cnt As Integer = 0
        Dim noOfUsersForSMS As Integer = 0
        Dim EmpIdString As String = ""
        ' Chooses between the two upload paths; both run the same connection and activation steps
        ' and differ in how selected Ids reach the template query.
        If eTimeTrackLiteLibrary.DatabaseConnection.DBTypeCode = "123" Then
            While (cnt < dgEmployeeBiometricDetails.Rows.Count)
                ' EditedFormattedValue also reflects a checkbox the user has just clicked but
                ' whose edit is not yet committed, so the last click is counted.
                If CType(dgEmployeeBiometricDetails.Item("Check", cnt), DataGridViewCheckBoxCell).EditedFormattedValue = True Then
                    Try
                        ' Set only when at least one row is checked, so an empty string afterwards
                        ' means nothing was selected and the upload is skipped.
                        EmpIdString = " EmployeeId >0 "
                        arrEmpId.Add(dgEmployeeBiometricDetails.Item("EmployeeId", cnt).Value.ToString())
                        noOfUsersForSMS = noOfUsersForSMS + 1
                    Catch ex As Exception

                    End Try


                End If
                cnt = cnt + 1
            End While
            If Not EmpIdString = "" Then
                ' All three boxes produce one OR group; otherwise each checked box adds its own
                ' AND condition. Example: only Fingerprints gives " EmployeeId >0  and BioType =
                ' 'Fingerprint'". With none checked, no bio type condition is added.
                If chk_Faces.Checked = True And chk_Fingerprints.Checked = True And chk_Palm.Checked = True Then
                    EmpIdString = EmpIdString + " and (BioType = 'Face' or BioType = 'Fingerprint' or BioType = 'Palm')"
                Else
                    If chk_Faces.Checked = True Then
                        EmpIdString = EmpIdString + " and BioType = 'Face'"
                    End If
                    If chk_Fingerprints.Checked = True Then
                        EmpIdString = EmpIdString + " and BioType = 'Fingerprint'"
                    End If
                    If chk_Palm.Checked = True Then
                        EmpIdString = EmpIdString + " and BioType = 'Palm'"
                    End If
                End If
                ' Resets the bar and its counters before the increment is computed further down.
                SetInitialValuesForProgessBar()
                ' Lets the form repaint the bar before the connection attempt blocks the UI
                ' thread.
                Application.DoEvents()
                If CheckConnection() Then

                    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
                    Dim sDeviceSerialNumber As String = ""
                    Dim sDeviceActivationCodeFromDb As String = ""
                    Dim IsActivationCodeValidated As Boolean = False
                    Dim msgForServer As String = ""
                    IsValidActivatedDevice = False
                    ' Reads the serial number of device 1 over the connection just opened; the
                    ' lookups below key on it.
                    eDataTransfer.GetSerialNumber(1, sDeviceSerialNumber)
                    Dim data As New DataTable("SourceTableName")           ' Get the serial number from device ,validating it is actual or device clone(hard disk swaped), if server offline login with outlet to db.

                    Call eTimeTrackLiteLibrary.Manage.DeviceManagement.CreateMetaDatatableForDeviceActivationService(data, sDeviceSerialNumber, Main.ObjMasterSettings)

                    ' Looks up the activation code stored in the database for this serial number,
                    ' to compare it with the code the form was given.
                    eTimeTrackLiteLibrary.Manage.DeviceManagement.GetActualDeviceActivationCode(sDeviceSerialNumber, sDeviceActivationCodeFromDb)
                    ' On a mismatch the web service is asked with a 10 second timeout, and a
                    ' non-empty code is saved against DeviceId. Any exception, including a
                    ' timeout, becomes the message "Activation service unavailable".
                    If Not DeviceActivationCode = sDeviceActivationCodeFromDb Then

                        Try
                            Dim ds As New DeviceActivationReference.DeviceActivationCodeWebService
                            ds.Timeout = 10000
                            msgForServer = ds.CheckForDeviceActivationCode(data, DeviceActivationCode)
                            If Not DeviceActivationCode = "" Then
                                eTimeTrackLiteLibrary.Manage.DeviceManagement.UpdateDeviceActivationCodeByDeviceId(DeviceId, DeviceActivationCode, objError)
                            End If

                        Catch ex As Exception
                            msgForServer = "Activation service unavailable"

                        End Try

                    Else
                        msgForServer = "Already exists in DB"
                    End If
                    ' A non-empty message counts as valid only when the two codes match; an empty
                    ' reply from the service counts as valid. Example: stored "", given "X" and
                    ' reply "" gives valid, while any reply text gives invalid because the codes
                    ' differ.
                    If Not msgForServer = "" Then
                        If DeviceActivationCode = sDeviceActivationCodeFromDb Then
                            IsActivationCodeValidated = True
                            IsValidActivatedDevice = IsActivationCodeValidated
                        End If

                    Else
                        IsActivationCodeValidated = True
                        IsValidActivatedDevice = IsActivationCodeValidated
                    End If

                    If IsValidActivatedDevice Then
                        Application.DoEvents()
                        ProgressBarIncrementValue = 100
                        ' Spreads 100 percent over the checked rows; for 4 users each row adds 25.
                        ProgressBarIncrementValue = 100 / noOfUsersForSMS

                        Try
                            ' Exceptions thrown during the upload are shown in a message box, and
                            ' execution then continues to the device re-enable and disconnect
                            ' below.
                            Call UploadUsersToOracle(EmpIdString, arrEmpId)
                        Catch ex As Exception
                            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    Else
                        MessageBox.Show("W Device Error , Failed to Connect device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    End If
                End If
                ' Runs whether or not the connection or activation succeeded, so the device is
                ' re-enabled and the link closed on every path that got this far.
                eDataTransfer.EnableDevice(1, True)
                eDataTransfer.Disconnect()
                eDataTransfer.Visible = False

            End If
        Else
            ' Builds a comma list of the checked Ids; rows whose Id cell cannot be read are
            ' skipped by the empty Catch and are not counted.
            For cnt = 0 To dgEmployeeBiometricDetails.Rows.Count - 1
                If CType(dgEmployeeBiometricDetails.Item("Check", cnt), DataGridViewCheckBoxCell).EditedFormattedValue = True Then
                    Try
                        EmpIdString = EmpIdString + dgEmployeeBiometricDetails.Item("EmployeeId", cnt).Value.ToString() + ","
                        noOfUsersForSMS = noOfUsersForSMS + 1
                    Catch ex As Exception

                    End Try


                End If
            Next
            If Not EmpIdString = "" Then
                ' Cuts the trailing comma: "5,9," becomes "5,9", which becomes " EmployeeId in
                ' (5,9)".
                EmpIdString = EmpIdString.Remove(EmpIdString.LastIndexOf(","))
                EmpIdString = " EmployeeId in (" + EmpIdString + ")"
                If chk_Faces.Checked = True And chk_Fingerprints.Checked = True And chk_Palm.Checked = True Then
                    EmpIdString = EmpIdString + " and (BioType = 'Face' or BioType = 'Fingerprint' or BioType = 'Palm')"
                Else
                    If chk_Faces.Checked = True Then
                        EmpIdString = EmpIdString + " and BioType = 'Face'"
                    End If
                    If chk_Fingerprints.Checked = True Then
                        EmpIdString = EmpIdString + " and BioType = 'Fingerprint'"
                    End If
                    If chk_Palm.Checked = True Then
                        EmpIdString = EmpIdString + " and BioType = 'Palm'"
                    End If
                End If
                SetInitialValuesForProgessBar()
                Application.DoEvents()
                If CheckConnection() Then
                    '   Get the serial number from device ,validating it is actual or device clone(hard disk swaped), if server offline login with outlet to db.
                    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
                    Dim sDeviceSerialNumber As String = ""
                    Dim sDeviceActivationCodeFromDb As String = ""
                    Dim IsActivationCodeValidated As Boolean = False
                    Dim msgForServer As String = ""
                    IsValidActivatedDevice = False
                    eDataTransfer.GetSerialNumber(1, sDeviceSerialNumber)
                    Dim data As New DataTable("SourceTableName")
                    Call eTimeTrackLiteLibrary.Manage.DeviceManagement.CreateMetaDatatableForDeviceActivationService(data, sDeviceSerialNumber, Main.ObjMasterSettings)
                    ' Only this path records the serial number just read against DeviceId before
                    ' looking up the activation code.
                    eTimeTrackLiteLibrary.Manage.DeviceManagement.UpdateDeviceSerialNumberById(sDeviceSerialNumber, DeviceId, objError)
                    eTimeTrackLiteLibrary.Manage.DeviceManagement.GetActualDeviceActivationCode(sDeviceSerialNumber, sDeviceActivationCodeFromDb)
                    If Not DeviceActivationCode = sDeviceActivationCodeFromDb Then

                        Try
                            Dim ds As New DeviceActivationReference.DeviceActivationCodeWebService
                            ds.Timeout = 10000
                            msgForServer = ds.CheckForDeviceActivationCode(data, DeviceActivationCode)
                            If Not DeviceActivationCode = "" Then
                                eTimeTrackLiteLibrary.Manage.DeviceManagement.UpdateDeviceActivationCodeByDeviceId(DeviceId, DeviceActivationCode, objError)
                            End If

                        Catch ex As Exception
                            msgForServer = "Activation service unavailable"

                        End Try

                    Else
                        msgForServer = "Already exists in DB"
                    End If
                    If Not msgForServer = "" Then
                        If DeviceActivationCode = sDeviceActivationCodeFromDb Then
                            IsActivationCodeValidated = True
                            IsValidActivatedDevice = IsActivationCodeValidated
                        End If

                    Else
                        IsActivationCodeValidated = True
                        IsValidActivatedDevice = IsActivationCodeValidated
                    End If
                    If IsValidActivatedDevice Then
                        Application.DoEvents()
                        ProgressBarIncrementValue = 100
                        ProgressBarIncrementValue = 100 / noOfUsersForSMS

                        Try
                            ' UploadUsers receives only the filter string; the checked rows it
                            ' processes are read again from the grid.
                            Call UploadUsers(EmpIdString)
                        Catch ex As Exception
                            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    Else
                        MessageBox.Show("W Device Error , Failed to Connect device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    End If
                End If
                eDataTransfer.EnableDevice(1, True)
                eDataTransfer.Disconnect()
                eDataTransfer.Visible = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Must run before ProgressBarIncrementValue is set, because it zeroes both the increment and
    ''' the accumulated value.
    ''' </summary>
    Public Sub SetInitialValuesForProgessBar()
        ProgressBar_Calculate.Value = 0
        lbl_message.Visible = True
        ProgressBar_Calculate.Visible = True
        ProgressBarIncrementValue = 0
        ProgressBarValue = 0
    End Sub

    ''' <summary>
    ''' Advances only while the rounded total stays at or below 100. Example: 3 users add 33.33
    ''' each, shown as 33, 67 and 100. DoEvents repaints between device calls.
    ''' </summary>
    Public Sub setIncrementProgessBarValues()
        If Math.Round(ProgressBarValue + ProgressBarIncrementValue) <= 100 Then
            ProgressBarValue = ProgressBarValue + ProgressBarIncrementValue
            ProgressBar_Calculate.Value = CInt(ProgressBarValue)
            lbl_message.Text = Math.Round(ProgressBarValue) & " %"
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Opens a TCP or USB link to device 1 and returns whether it is usable; on a network link it
    ''' also checks the product code. Every failure ends with the "Unable to connect" message.
    ''' </summary>
    Public Function CheckConnection() As Boolean
        Dim IsConnected As Boolean = False
        If ConnectionType = "Tcp/IP" Then
            Dim productcode As String = ""
            If Not CommKey = "" And Not CommKey = "0" Then
                Dim k As Integer = CInt(CommKey)

                eDataTransfer.SetCommPassword(k)
            Else
                eDataTransfer.SetCommPassword(0)
            End If
            ' Device port 4370 is fixed; the communication password must be set before
            ' Connect_Net.
            IsConnected = eDataTransfer.Connect_Net(IPAddress, 4370)
            eDataTransfer.GetProductCode(1, productcode)

            ' A connected device whose trimmed product code differs from the fixed value is
            ' disconnected and treated as failed. That gives the user two messages, this one and
            ' the generic one below.
            If IsConnected = True And Not Trim(productcode) = "x 2008" Then
                eDataTransfer.Disconnect()
                IsConnected = False

                MessageBox.Show(" S Device Error , Failed to Connect device")
            End If
        Else
            Dim usb As Integer = 1
            ' The USB path performs no product code check.
            IsConnected = eDataTransfer.Connect_USB(usb)
        End If
        If IsConnected = False Then
            MessageBox.Show("Unable to connect the device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
        Return IsConnected
    End Function

    ''' <summary>
    ''' Reads device options, normalises the template version, and loads every matching stored
    ''' template once into dvBio. It then walks the checked grid rows, writing user info, card,
    ''' group settings and, on TFT devices, fingerprint, face and palm data. It ends with a count
    ''' summary.
    ''' </summary>
    Public Sub UploadUsers(ByVal FilterExpression As String)
        Dim dvBio As New DataView()
        Dim sBioType As String = ""
        Dim irow As Integer
        Dim bIsTftFaceDevice As Boolean = False
        Dim bIsFaceEnabledDevice As Boolean = False
        Dim sFaceOn As String = ""
        Dim sVersion As String = ""
        Try
            ' Each option read is wrapped separately, so a failing call leaves that value at its
            ' empty default and the upload continues.
            eDataTransfer.GetSysOption(1, "~ZKFPVersion", sBioType)
        Catch ex As Exception
        End Try
        Try
            eDataTransfer.GetSysOption(1, "FaceFunOn", sFaceOn)
        Catch ex As Exception
        End Try

        Try
            eDataTransfer.GetFirmwareVersion(1, sVersion)
        Catch ex As Exception
        End Try

        bIsTftFaceDevice = eDataTransfer.IsTFTMachine(1)
        If Not sFaceOn Is Nothing Then
            If Not sFaceOn = "" And sFaceOn = "1" Then
                bIsFaceEnabledDevice = True
            End If
        End If

        ' Any version other than "10" is treated as "9": "10" stays, while "", "9" and Nothing all
        ' become "9".
        If sBioType IsNot Nothing Then
            If sBioType = "" Or Not sBioType = "10" Then
                sBioType = "9"
            End If

        Else
            sBioType = "9"
        End If
        ' Palm rows carry their own version strings (split into major and minor further down), so
        ' the version condition is only added when palms are not requested.
        If chk_Palm.Checked = False Then
            FilterExpression = FilterExpression & " and BioVersion='" & sBioType & "' "
        End If
        ' With no biometric box checked, dvBio is never filled and its Table stays Nothing, so
        ' every template block below is skipped and only user info and cards are sent.
        If chk_Faces.Checked = True Or chk_Fingerprints.Checked = True Or chk_Palm.Checked = True Then
            objError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj()
            eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeeBioWithFilterExperession(dvBio, FilterExpression, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If

        Dim UserCount As Integer = 0
        Dim FingerprintCount As Integer = 0
        Dim CardCount As Integer = 0
        Dim FaceCount As Integer = 0
        Dim PalmCount As Integer = 0
        Dim strMsg As String
        Dim uploadErrorRecords As String = ""
        Dim skippedRecords As String = ""
        ' Selection is read from the grid again rather than from the filter string, so the grid
        ' must not be re-queried between building the filter and this loop.
        For irow = 0 To dgEmployeeBiometricDetails.Rows.Count - 1
            Application.DoEvents()
            ' Compares the edited checkbox value as the string "True", so only ticked rows are
            ' uploaded and every other row goes to skippedRecords.
            If dgEmployeeBiometricDetails.Rows(irow).Cells("Check").EditedFormattedValue = "True" Then
                Dim EmployeeCode As String
                Dim EmployeeName As String = ""
                Dim EmployeeDeviceGroup As String = ""
                Dim EmployeeCardNumber As String = ""
                Dim EmployeeDevicePassword As String = ""
                Dim EmployeeId As Integer
                Dim C7UserValue As Integer = 0
                EmployeeCode = dgEmployeeBiometricDetails.Rows(irow).Cells("EmployeeCodeInDevice").Value.ToString()
                EmployeeName = dgEmployeeBiometricDetails.Rows(irow).Cells("EmployeeName").Value.ToString()
                EmployeeDevicePassword = dgEmployeeBiometricDetails.Rows(irow).Cells("DevicePassword").Value.ToString()
                EmployeeDeviceGroup = dgEmployeeBiometricDetails.Rows(irow).Cells("EmployeeDeviceGroup").Value.ToString()
                EmployeeCardNumber = dgEmployeeBiometricDetails.Rows(irow).Cells("EmployeeRFIDNumber").Value.ToString()
                EmployeeId = CInt(dgEmployeeBiometricDetails.Rows(irow).Cells("EmployeeId").Value.ToString())

                Try
                    ' A missing or non-numeric C7 cell leaves C7UserValue at 0; that value is the
                    ' fourth SSR_SetUserInfo argument on TFT devices.
                    C7UserValue = CInt(dgEmployeeBiometricDetails.Rows(irow).Cells("C7").Value.ToString())
                Catch ex As Exception

                End Try

                ' With the passwords box unchecked, users are written with an empty password
                ' instead of their stored one.
                If chk_Passwords.Checked = False Then
                    EmployeeDevicePassword = ""
                End If
                ' The target group chosen in the dropdown applies to every user in this run.
                eDataTransfer.AccGroup = CInt(drp_ToGroup.SelectedItem)
                If bIsTftFaceDevice Then
                    '''face device
                    If eDataTransfer.SSR_SetUserInfo(1, EmployeeCode, EmployeeName, EmployeeDevicePassword, C7UserValue, True) Then
                        UserCount = UserCount + 1
                        ' The card number is set and the user info written a second time so the
                        ' card is stored with the user; an empty or "0" card number is skipped.
                        If chk_Cards.Checked = True And Not EmployeeCardNumber = "" And Not EmployeeCardNumber = "0" Then
                            eDataTransfer.SetStrCardNumber(EmployeeCardNumber)
                            eDataTransfer.SSR_SetUserInfo(1, EmployeeCode, EmployeeName, EmployeeDevicePassword, C7UserValue, True)
                            CardCount = CardCount + 1
                        End If
                        Try
                            ' "Apply Group Mode" writes 0 through SetUserInfoEx and any other mode
                            ' writes 128; both first assign the user to the chosen group, and
                            ' failures in either call are ignored.
                            If drp_VerificationMode.SelectedItem.ToString() = "Apply Group Mode" Then
                                Dim group1SettingValue As Byte
                                group1SettingValue = 0
                                eDataTransfer.SetUserGroup(1, EmployeeCode, drp_ToGroup.SelectedItem.ToString())
                                eDataTransfer.SetUserInfoEx(1, EmployeeCode, 0, group1SettingValue)
                            Else
                                Dim group2SettingValue As Byte
                                group2SettingValue = 0
                                eDataTransfer.SetUserGroup(1, EmployeeCode, drp_ToGroup.SelectedItem.ToString())
                                eDataTransfer.SetUserInfoEx(1, EmployeeCode, 128, group2SettingValue)
                            End If
                        Catch ex As Exception

                        End Try

                        If Not dvBio.Table Is Nothing Then
                            ' Narrows the shared view to this employee's fingerprint templates of
                            ' the device version; later blocks reassign RowFilter for faces and
                            ' palms.
                            dvBio.RowFilter = " EmployeeId=" & EmployeeId & " and BioVersion='" & sBioType & "' and BioType='Fingerprint' "
                            For Each drvBio As DataRowView In dvBio
                                If sBioType = "10" Then
                                    Try
                                        eDataTransfer.GetFirmwareVersion(1, sVersion)
                                    Catch ex As Exception

                                    End Try
                                    Dim sSplitVersion As String = ""
                                    ' Takes six characters from index 3 of the firmware text and
                                    ' trims them, or four when a "(" falls inside. Example: "Ver
                                    ' 6.60 Apr 2015" gives "6.60", and CDbl gives 6.6, which
                                    ' passes the check.
                                    sSplitVersion = Trim(sVersion.Substring(3, 6))
                                    If sSplitVersion.Contains("(") Then
                                        sSplitVersion = Trim(sVersion.Substring(3, 4))
                                    End If
                                    If CDbl(sSplitVersion) >= 6.6 Then
                                        ' When the write fails, the existing template for that
                                        ' BioId is deleted and the write retried once; the retry
                                        ' result is not checked.
                                        If Not eDataTransfer.SetUserTmpExStr(1, EmployeeCode, _
                                                          drvBio("BioId"), _
                                                          1, _
                                                          drvBio("Bio")) Then
                                            eDataTransfer.SSR_DelUserTmpExt(1, EmployeeCode, drvBio("BioId"))
                                            eDataTransfer.SetUserTmpExStr(1, EmployeeCode, _
                                                           drvBio("BioId"), _
                                                           1, _
                                                           drvBio("Bio"))
                                        End If
                                    End If
                                Else
                                    '''' When faces are also in fingerprint table. need to skip it.
                                    If sBioType = "9" Then
                                        If Not eDataTransfer.SSR_SetUserTmpStr(1, EmployeeCode, drvBio("BioId"), drvBio("Bio")) Then
                                            eDataTransfer.SSR_DelUserTmp(1, EmployeeCode, drvBio("BioId"))
                                            eDataTransfer.SetUserTmpExStr(1, EmployeeCode, drvBio("BioId"), 1, drvBio("Bio"))
                                        End If
                                    End If

                                End If
                                ' Counts template rows processed for the summary, whichever branch
                                ' ran and whatever the write result.
                                FingerprintCount = FingerprintCount + 1
                            Next
                            dvBio.RowFilter = " EmployeeId=" & EmployeeId & " and BioType='Face' "

                            If dvBio.Count > 1 Then
                                Dim strBioTmp As String = ""
                                Dim sbFace As New StringBuilder
                                For Each drvBio As DataRowView In dvBio

                                Next
                                Try


                                Catch ex As Exception
                                End Try

                            ElseIf dvBio.Count = 1 Then
                                For Each drvBio As DataRowView In dvBio
                                    Dim FirstBio As String
                                    Dim secondBio As String
                                    Dim FaceBio As String
                                    Try
                                        ' Faces may be split across FaceBio1 and FaceBio2; a
                                        ' missing column leaves FaceBio unset and the empty Catch
                                        ' lets the loop continue.
                                        FirstBio = drvBio("FaceBio1")
                                        secondBio = drvBio("FaceBio2")
                                        FaceBio = FirstBio + secondBio
                                    Catch ex As Exception

                                    End Try
                                    Dim BioId As String
                                    Try
                                        BioId = drvBio("BioId")
                                    Catch ex As Exception
                                        BioId = "0"
                                    End Try

                                    Dim Enc64 As New eTimeTrackLiteLibrary.Utilities.Encryption64
                                    Dim decodedstringFace As String
                                    ' With DBTypeCode "123" the joined FaceBio1 and FaceBio2 text
                                    ' is decrypted; otherwise the Bio column is.
                                    If eTimeTrackLiteLibrary.DatabaseConnection.DBTypeCode = "123" Then

                                        decodedstringFace = Enc64.Decrypt(FaceBio, "<ENCRYPTION_KEY>")

                                    Else

                                        decodedstringFace = Enc64.Decrypt(drvBio("Bio"), "<ENCRYPTION_KEY>")
                                    End If
                                    If FaceDeviceType = "FaceTMP" Then
                                        If BioId = "121" Then
                                            Try
                                                Dim imageBytes() As Byte
                                                ' The decrypted text is Base64 image data; it is
                                                ' decoded, loaded as an image, saved as a JPEG in
                                                ' the application folder under the employee code,
                                                ' sent with SendFile, then deleted.
                                                imageBytes = System.Convert.FromBase64String(decodedstringFace)
                                                Dim ms As MemoryStream = New MemoryStream(imageBytes, 0, imageBytes.Length)

                                                ' convert array into a stream                      
                                                ms.Write(imageBytes, 0, imageBytes.Length)

                                                Dim newImage As System.Drawing.Image = Image.FromStream(ms, True)
                                                newImage.Save(System.AppDomain.CurrentDomain.BaseDirectory & "\verify_biophoto_9_" & EmployeeCode & ".jpg")
                                                newImage.Dispose()
                                                ms.Dispose()

                                                If eDataTransfer.SendFile(1, AppDomain.CurrentDomain.BaseDirectory & "\verify_biophoto_9_" & EmployeeCode & ".jpg") = True Then
                                                    FaceCount = FaceCount + 1
                                                End If

                                                ' The temporary file is removed whether SendFile
                                                ' succeeded or not; any failure in this block is
                                                ' ignored and the face is simply not counted.
                                                System.IO.File.Delete(AppDomain.CurrentDomain.BaseDirectory & "\verify_biophoto_9_" & EmployeeCode & ".jpg")
                                            Catch ex As Exception

                                            End Try

                                        End If

                                    Else
                                        If Not BioId = "121" Then
                                            ''''' Store 9 Version on 10 version machine face.
                                            If eDataTransfer.SetUserFaceStr(1, EmployeeCode, 50, decodedstringFace, decodedstringFace.Length) Then
                                                FaceCount = FaceCount + 1
                                            End If
                                        End If

                                    End If
                                Next
                            End If
                            dvBio.RowFilter = " EmployeeId=" & EmployeeId & " and BioType='Palm' "
                            Dim strTemp As String = ""
                            Dim sb As New StringBuilder
                            For Each drvBio As DataRowView In dvBio
                                Dim majorversion As String = String.Empty
                                Dim minorversion As String = String.Empty
                                Dim str As String = String.Empty
                                ' The version is split at the first dot, and a version without a
                                ' dot gets ".0" appended. Example: "1.11" sends MajorVer=1 and
                                ' MinorVer=11 (the part before the dot is held in minorversion).
                                majorversion = drvBio("BioVersion")
                                If majorversion.IndexOf("."c) < 0 Then
                                    majorversion += Convert.ToString(".0")
                                End If
                                minorversion = majorversion.Substring(0, majorversion.IndexOf("."c))
                                str = majorversion.Substring(majorversion.IndexOf("."c) + 1)
                                'verion:1, 11 from database 
                                sb.Append(String.Format("Pin={0}" & vbTab & "Valid={1}" & vbTab & "Duress={2}" & vbTab & "Type={3}" & vbTab & "MajorVer={4}" & vbTab & "MinorVer={5}" & vbTab & "Format={6}" & vbTab & "No={7}" & vbTab & "Index={8}" & vbTab & "Tmp={9}" & vbCr & vbLf, EmployeeCode, 1, 0, 8, minorversion, str, 0, 0, drvBio("BioId"), drvBio("Bio")))
                            Next

                            strTemp = sb.ToString()

                            Try
                                Dim PalmEr As Integer = 0
                                Dim PalmKQ As Boolean = True
                                If Not strTemp = "" Then
                                    If Not String.IsNullOrEmpty(strTemp) Then
                                        ' All of an employee's palm lines go to the
                                        ' "Pers_Biotemplate" table in a single call, so PalmCount
                                        ' counts employees whose palms were accepted, not
                                        ' templates.
                                        PalmKQ = eDataTransfer.SSR_SetDeviceData(1, "Pers_Biotemplate", strTemp, String.Empty)
                                    End If
                                    If Not PalmKQ Then
                                        ' On failure the device's last error code is read into
                                        ' PalmEr.
                                        eDataTransfer.GetLastError(PalmEr)
                                    Else
                                        PalmCount = PalmCount + 1
                                    End If

                                End If
                            Catch ex As Exception

                            End Try

                        End If
                    Else
                        ' Collects device codes whose user record was rejected, each prefixed by a
                        ' comma, such as ",E1,E2".
                        uploadErrorRecords = uploadErrorRecords + "," + EmployeeCode

                    End If

                Else
                    ' Non-TFT devices are written with a fixed fourth argument of 0, and only
                    ' fingerprints are sent here; faces and palms are handled only for TFT
                    ' devices.
                    If eDataTransfer.SetUserInfo(1, EmployeeCode, EmployeeName, EmployeeDevicePassword, 0, True) Then
                        UserCount = UserCount + 1
                        ' Unlike the TFT branch, the card is sent whenever the box is checked,
                        ' including an empty or "0" number.
                        If chk_Cards.Checked = True Then

                            eDataTransfer.SetStrCardNumber(EmployeeCardNumber)
                            eDataTransfer.SetUserInfo(1, EmployeeCode, EmployeeName, EmployeeDevicePassword, 0, True)
                            CardCount = CardCount + 1
                        End If
                        Try
                            If drp_VerificationMode.SelectedItem.ToString() = "Apply Group Mode" Then
                                Dim group1SettingValue As Byte
                                group1SettingValue = 0
                                eDataTransfer.SetUserGroup(1, EmployeeCode, drp_ToGroup.SelectedItem.ToString())
                                eDataTransfer.SetUserInfoEx(1, EmployeeCode, 0, group1SettingValue)
                            Else
                                Dim group2SettingValue As Byte
                                group2SettingValue = 0
                                eDataTransfer.SetUserGroup(1, EmployeeCode, drp_ToGroup.SelectedItem.ToString())
                                eDataTransfer.SetUserInfoEx(1, EmployeeCode, 128, group2SettingValue)
                            End If
                        Catch ex As Exception

                        End Try

                        If Not dvBio.Table Is Nothing Then
                            dvBio.RowFilter = " EmployeeId=" & EmployeeId & " and BioVersion='" & sBioType & "' and BioType='Fingerprint' "
                            For Each drvBio As DataRowView In dvBio
                                If sBioType = "10" Then
                                    Dim sSplitVersion As String = ""
                                    ' Uses the firmware text read at the start of the method; the
                                    ' TFT branch reads it again before each template.
                                    sSplitVersion = Trim(sVersion.Substring(3, 6))
                                    If sSplitVersion.Contains("(") Then
                                        sSplitVersion = Trim(sVersion.Substring(3, 4))
                                    End If
                                    If CDbl(sSplitVersion) >= 6.6 Then
                                        If Not eDataTransfer.SetUserTmpExStr(1, EmployeeCode, drvBio("BioId"), 1, drvBio("Bio")) Then
                                            eDataTransfer.SSR_DelUserTmpExt(1, EmployeeCode, drvBio("BioId"))
                                            eDataTransfer.SetUserTmpExStr(1, EmployeeCode, _
                                                          drvBio("BioId"), _
                                                          1, _
                                                          drvBio("Bio"))
                                        End If
                                    Else
                                        ' Firmware below 6.6 stores the template at fixed finger
                                        ' index 15, deleting and retrying once if the first write
                                        ' fails.
                                        If Not eDataTransfer.SetUserTmpStr(1, EmployeeCode, 15, drvBio("Bio")) Then
                                            eDataTransfer.DelUserTmp(1, EmployeeCode, 15)
                                            eDataTransfer.SetUserTmpStr(1, EmployeeCode, 15, drvBio("Bio"))
                                        End If
                                    End If

                                Else
                                    ''''' when faces are also in fingerprint table it neeed a version check to skip it for 9.3 verion.
                                    If sBioType = "9" Then
                                        ' Version 9 templates go to the finger index taken from
                                        ' BioId, with one delete-and-retry on failure.
                                        If Not eDataTransfer.SetUserTmpStr(1, EmployeeCode, drvBio("BioId"), drvBio("Bio")) Then
                                            eDataTransfer.DelUserTmp(1, EmployeeCode, drvBio("BioId"))
                                            eDataTransfer.SetUserTmpStr(1, EmployeeCode, drvBio("BioId"), drvBio("Bio"))
                                        End If
                                    End If

                                End If
                                FingerprintCount = FingerprintCount + 1
                            Next
                        End If
                    End If

                End If

                ' Advances the bar once per checked row, whether or not the device accepted it.
                setIncrementProgessBarValues()
            Else

                skippedRecords = skippedRecords + "," + dgEmployeeBiometricDetails.Rows(irow).Cells("EmployeeCodeInDevice").Value.ToString()

            End If
        Next
        eDataTransfer.EnableDevice(1, True)
        ' The bar is forced to 100 at the end, covering any rounding shortfall from the per-row
        ' increments.
        ProgressBar_Calculate.Value = 100
        strMsg = "Upload Stats: " & vbCrLf & vbCrLf
        strMsg = strMsg & "Users: " & UserCount & vbCrLf
        strMsg = strMsg & "Cards: " & CardCount & vbCrLf
        strMsg = strMsg & "Fingerprints: " & FingerprintCount & vbCrLf
        strMsg = strMsg & "Faces: " & FaceCount & vbCrLf
        strMsg = strMsg & "Palms: " & PalmCount & vbCrLf & vbCrLf
        strMsg = strMsg & "Please restart device for accurate updates." & vbCrLf

        MessageBox.Show(strMsg, "Upload Stats")
    End Sub

    ''' <summary>
    ''' Follows the same device reads and row walk as UploadUsers, but templates are fetched with
    ''' the selected Id list alongside the filter. This path makes no SetUserGroup or SetUserInfoEx
    ''' calls, so the verification mode dropdown has no effect, and the query's error object is not
    ''' checked before the rows are processed.
    ''' </summary>
    Public Sub UploadUsersToOracle(ByVal FilterExpression As String, ByVal arrEmployees As ArrayList)
        Dim dvBio As New DataView()
        Dim sBioType As String = ""
        Dim irow As Integer
        Dim bIsTftFaceDevice As Boolean = False
        Dim bIsFaceEnabledDevice As Boolean = False
        Dim sFaceOn As String = ""
        Dim sVersion As String = ""
        Try
            eDataTransfer.GetSysOption(1, "~ZKFPVersion", sBioType)
        Catch ex As Exception
        End Try
        Try
            eDataTransfer.GetSysOption(1, "FaceFunOn", sFaceOn)
        Catch ex As Exception
        End Try

        Try
            eDataTransfer.GetFirmwareVersion(1, sVersion)
        Catch ex As Exception
        End Try

        bIsTftFaceDevice = eDataTransfer.IsTFTMachine(1)
        If Not sFaceOn Is Nothing Then
            If Not sFaceOn = "" And sFaceOn = "1" Then
                bIsFaceEnabledDevice = True
            End If
        End If

        If sBioType IsNot Nothing Then
            If sBioType = "" Or Not sBioType = "10" Then
                sBioType = "9"
            End If

        Else
            sBioType = "9"
        End If
        If chk_Palm.Checked = False Then
            FilterExpression = FilterExpression & " and BioVersion='" & sBioType & "' "
        End If
        If chk_Faces.Checked = True Or chk_Fingerprints.Checked = True Or chk_Palm.Checked = True Then
            ' The employee Id list gathered from the grid is passed with the filter, whose Id
            ' condition here is only " EmployeeId >0 ".
            eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeeBioWithFilterExperessionForOracle(dvBio, FilterExpression, objError, arrEmployees)
        End If

        Dim UserCount As Integer = 0
        Dim FingerprintCount As Integer = 0
        Dim CardCount As Integer = 0
        Dim FaceCount As Integer = 0
        Dim PalmCount As Integer = 0
        Dim strMsg As String
        Dim uploadErrorRecords As String = ""
        Dim skippedRecords As String = ""
        ' Selection is again read from the grid's Check cells, matching the Ids gathered in
        ' btn_Upload_Click only while the grid is left unchanged.
        For irow = 0 To dgEmployeeBiometricDetails.Rows.Count - 1
            Application.DoEvents()
            If dgEmployeeBiometricDetails.Rows(irow).Cells("Check").EditedFormattedValue = "True" Then
                Dim EmployeeCode As String
                Dim EmployeeName As String = ""
                Dim EmployeeDeviceGroup As String = ""
                Dim EmployeeCardNumber As String = ""
                Dim EmployeeDevicePassword As String = ""
                Dim EmployeeId As Integer
                Dim C7UserValue As Integer = 0
                EmployeeCode = dgEmployeeBiometricDetails.Rows(irow).Cells("EmployeeCodeInDevice").Value.ToString()
                EmployeeName = dgEmployeeBiometricDetails.Rows(irow).Cells("EmployeeName").Value.ToString()
                EmployeeDevicePassword = dgEmployeeBiometricDetails.Rows(irow).Cells("DevicePassword").Value.ToString()
                EmployeeDeviceGroup = dgEmployeeBiometricDetails.Rows(irow).Cells("EmployeeDeviceGroup").Value.ToString()
                EmployeeCardNumber = dgEmployeeBiometricDetails.Rows(irow).Cells("EmployeeRFIDNumber").Value.ToString()
                EmployeeId = CInt(dgEmployeeBiometricDetails.Rows(irow).Cells("EmployeeId").Value.ToString())

                Try
                    C7UserValue = CInt(dgEmployeeBiometricDetails.Rows(irow).Cells("C7").Value.ToString())
                Catch ex As Exception

                End Try

                If chk_Passwords.Checked = False Then
                    EmployeeDevicePassword = ""
                End If
                eDataTransfer.AccGroup = CInt(drp_ToGroup.SelectedItem)
                If bIsTftFaceDevice Then
                    '''face device
                    If eDataTransfer.SSR_SetUserInfo(1, EmployeeCode, EmployeeName, EmployeeDevicePassword, C7UserValue, True) Then
                        UserCount = UserCount + 1
                        ' The card is attached by setting the number and writing the user again,
                        ' only for a non-empty number other than "0".
                        If chk_Cards.Checked = True And Not EmployeeCardNumber = "" And Not EmployeeCardNumber = "0" Then
                            eDataTransfer.SetStrCardNumber(EmployeeCardNumber)
                            eDataTransfer.SSR_SetUserInfo(1, EmployeeCode, EmployeeName, EmployeeDevicePassword, C7UserValue, True)
                            CardCount = CardCount + 1
                        End If

                        If Not dvBio.Table Is Nothing Then
                            dvBio.RowFilter = " EmployeeId=" & EmployeeId & " and BioVersion='" & sBioType & "' and BioType='Fingerprint' "
                            For Each drvBio As DataRowView In dvBio
                                If sBioType = "10" Then
                                    Try
                                        eDataTransfer.GetFirmwareVersion(1, sVersion)
                                    Catch ex As Exception

                                    End Try
                                    Dim sSplitVersion As String = ""
                                    ' Same firmware parsing as in UploadUsers: six characters from
                                    ' index 3, cut to four when a "(" appears, then compared with
                                    ' 6.6.
                                    sSplitVersion = Trim(sVersion.Substring(3, 6))
                                    If sSplitVersion.Contains("(") Then
                                        sSplitVersion = Trim(sVersion.Substring(3, 4))
                                    End If
                                    If CDbl(sSplitVersion) >= 6.6 Then
                                        If Not eDataTransfer.SetUserTmpExStr(1, EmployeeCode, _
                                                          drvBio("BioId"), _
                                                          1, _
                                                          drvBio("Bio")) Then
                                            eDataTransfer.SSR_DelUserTmpExt(1, EmployeeCode, drvBio("BioId"))
                                            eDataTransfer.SetUserTmpExStr(1, EmployeeCode, _
                                                           drvBio("BioId"), _
                                                           1, _
                                                           drvBio("Bio"))
                                        End If
                                    End If
                                Else
                                    '''' When faces are also in fingerprint table. need to skip it.
                                    If sBioType = "9" Then
                                        If Not eDataTransfer.SSR_SetUserTmpStr(1, EmployeeCode, drvBio("BioId"), drvBio("Bio")) Then
                                            eDataTransfer.SSR_DelUserTmp(1, EmployeeCode, drvBio("BioId"))
                                            eDataTransfer.SetUserTmpExStr(1, EmployeeCode, drvBio("BioId"), 1, drvBio("Bio"))
                                        End If
                                    End If

                                End If
                                FingerprintCount = FingerprintCount + 1
                            Next
                            ' A view holding more than one face row sends nothing; exactly one row
                            ' is decrypted and sent as a photo or a template depending on
                            ' FaceDeviceType.
                            dvBio.RowFilter = " EmployeeId=" & EmployeeId & " and BioType='Face' "

                            If dvBio.Count > 1 Then
                                Dim strBioTmp As String = ""
                                Dim sbFace As New StringBuilder
                                For Each drvBio As DataRowView In dvBio

                                Next
                                Try


                                Catch ex As Exception
                                End Try

                            ElseIf dvBio.Count = 1 Then
                                For Each drvBio As DataRowView In dvBio
                                    Dim FirstBio As String
                                    Dim secondBio As String
                                    Dim FaceBio As String
                                    Try
                                        FirstBio = drvBio("FaceBio1")
                                        secondBio = drvBio("FaceBio2")
                                        FaceBio = FirstBio + secondBio
                                    Catch ex As Exception

                                    End Try
                                    Dim BioId As String
                                    Try
                                        BioId = drvBio("BioId")
                                    Catch ex As Exception
                                        BioId = "0"
                                    End Try

                                    Dim Enc64 As New eTimeTrackLiteLibrary.Utilities.Encryption64
                                    Dim decodedstringFace As String
                                    If eTimeTrackLiteLibrary.DatabaseConnection.DBTypeCode = "123" Then

                                        ' Joined FaceBio1 and FaceBio2 text is used under
                                        ' DBTypeCode "123", otherwise the Bio column.
                                        decodedstringFace = Enc64.Decrypt(FaceBio, "<ENCRYPTION_KEY>")

                                    Else

                                        decodedstringFace = Enc64.Decrypt(drvBio("Bio"), "<ENCRYPTION_KEY>")
                                    End If
                                    If FaceDeviceType = "FaceTMP" Then
                                        If BioId = "121" Then
                                            Try
                                                Dim imageBytes() As Byte
                                                imageBytes = System.Convert.FromBase64String(decodedstringFace)
                                                Dim ms As MemoryStream = New MemoryStream(imageBytes, 0, imageBytes.Length)

                                                ' convert array into a stream                      
                                                ms.Write(imageBytes, 0, imageBytes.Length)

                                                Dim newImage As System.Drawing.Image = Image.FromStream(ms, True)
                                                ' The photo is saved as a JPEG under the employee
                                                ' code in the application folder, sent, and the file
                                                ' deleted; a failure skips the face without a
                                                ' message.
                                                newImage.Save(System.AppDomain.CurrentDomain.BaseDirectory & "\verify_biophoto_9_" & EmployeeCode & ".jpg")

                                                If eDataTransfer.SendFile(1, AppDomain.CurrentDomain.BaseDirectory & "\verify_biophoto_9_" & EmployeeCode & ".jpg") = True Then
                                                    FaceCount = FaceCount + 1
                                                End If

                                                System.IO.File.Delete(AppDomain.CurrentDomain.BaseDirectory & "\verify_biophoto_9_" & EmployeeCode & ".jpg")
                                            Catch ex As Exception

                                            End Try

                                        End If

                                    Else
                                        If Not BioId = "121" Then
                                            ''''' Store 9 Version on 10 version machine face.
                                            If eDataTransfer.SetUserFaceStr(1, EmployeeCode, 50, decodedstringFace, decodedstringFace.Length) Then
                                                FaceCount = FaceCount + 1
                                            End If
                                        End If

                                    End If
                                Next
                            End If
                            dvBio.RowFilter = " EmployeeId=" & EmployeeId & " and BioType='Palm' "
                            Dim strTemp As String = ""
                            Dim sb As New StringBuilder
                            For Each drvBio As DataRowView In dvBio
                                Dim majorversion As String = String.Empty
                                Dim minorversion As String = String.Empty
                                Dim str As String = String.Empty
                                ' Same split as in UploadUsers: "1" becomes "1.0", giving MajorVer
                                ' 1 and MinorVer 0.
                                majorversion = drvBio("BioVersion")
                                If majorversion.IndexOf("."c) < 0 Then
                                    majorversion += Convert.ToString(".0")
                                End If
                                minorversion = majorversion.Substring(0, majorversion.IndexOf("."c))
                                str = majorversion.Substring(majorversion.IndexOf("."c) + 1)
                                'verion:1, 11 from database 
                                sb.Append(String.Format("Pin={0}" & vbTab & "Valid={1}" & vbTab & "Duress={2}" & vbTab & "Type={3}" & vbTab & "MajorVer={4}" & vbTab & "MinorVer={5}" & vbTab & "Format={6}" & vbTab & "No={7}" & vbTab & "Index={8}" & vbTab & "Tmp={9}" & vbCr & vbLf, EmployeeCode, 1, 0, 8, minorversion, str, 0, 0, drvBio("BioId"), drvBio("Bio")))
                            Next

                            strTemp = sb.ToString()

                            Try
                                Dim PalmEr As Integer = 0
                                Dim PalmKQ As Boolean = True
                                If Not strTemp = "" Then
                                    If Not String.IsNullOrEmpty(strTemp) Then
                                        ' One device call per employee carries all of that
                                        ' employee's palm lines.
                                        PalmKQ = eDataTransfer.SSR_SetDeviceData(1, "Pers_Biotemplate", strTemp, String.Empty)
                                    End If
                                    If Not PalmKQ Then
                                        eDataTransfer.GetLastError(PalmEr)
                                    Else
                                        PalmCount = PalmCount + 1
                                    End If

                                End If
                            Catch ex As Exception

                            End Try

                        End If
                    Else
                        uploadErrorRecords = uploadErrorRecords + "," + EmployeeCode

                    End If
                Else
                    If eDataTransfer.SetUserInfo(1, EmployeeCode, EmployeeName, EmployeeDevicePassword, 0, True) Then
                        UserCount = UserCount + 1
                        ' Non-TFT devices receive the card whenever the box is checked, whatever
                        ' the number holds.
                        If chk_Cards.Checked = True Then

                            eDataTransfer.SetStrCardNumber(EmployeeCardNumber)
                            eDataTransfer.SetUserInfo(1, EmployeeCode, EmployeeName, EmployeeDevicePassword, 0, True)
                            CardCount = CardCount + 1
                        End If

                        If Not dvBio.Table Is Nothing Then
                            dvBio.RowFilter = " EmployeeId=" & EmployeeId & " and BioVersion='" & sBioType & "' and BioType='Fingerprint' "
                            For Each drvBio As DataRowView In dvBio
                                If sBioType = "10" Then
                                    Dim sSplitVersion As String = ""
                                    sSplitVersion = Trim(sVersion.Substring(3, 6))
                                    If sSplitVersion.Contains("(") Then
                                        sSplitVersion = Trim(sVersion.Substring(3, 4))
                                    End If
                                    If CDbl(sSplitVersion) >= 6.6 Then
                                        If Not eDataTransfer.SetUserTmpExStr(1, EmployeeCode, drvBio("BioId"), 1, drvBio("Bio")) Then
                                            eDataTransfer.SSR_DelUserTmpExt(1, EmployeeCode, drvBio("BioId"))
                                            eDataTransfer.SetUserTmpExStr(1, EmployeeCode, _
                                                          drvBio("BioId"), _
                                                          1, _
                                                          drvBio("Bio"))
                                        End If
                                    Else
                                        ' Pre-6.6 firmware stores the template at finger index 15,
                                        ' with one delete-and-retry.
                                        If Not eDataTransfer.SetUserTmpStr(1, EmployeeCode, 15, drvBio("Bio")) Then
                                            eDataTransfer.DelUserTmp(1, EmployeeCode, 15)
                                            eDataTransfer.SetUserTmpStr(1, EmployeeCode, 15, drvBio("Bio"))
                                        End If
                                    End If

                                Else
                                    ''''' when faces are also in fingerprint table it neeed a version check to skip it for 9.3 verion.
                                    If sBioType = "9" Then
                                        If Not eDataTransfer.SetUserTmpStr(1, EmployeeCode, drvBio("BioId"), drvBio("Bio")) Then
                                            eDataTransfer.DelUserTmp(1, EmployeeCode, drvBio("BioId"))
                                            eDataTransfer.SetUserTmpStr(1, EmployeeCode, drvBio("BioId"), drvBio("Bio"))
                                        End If
                                    End If

                                End If
                                FingerprintCount = FingerprintCount + 1
                            Next
                        End If
                    End If

                End If

                ' One progress step per checked row, independent of the device results.
                setIncrementProgessBarValues()
            Else

                skippedRecords = skippedRecords + "," + dgEmployeeBiometricDetails.Rows(irow).Cells("EmployeeCodeInDevice").Value.ToString()

            End If
        Next
        eDataTransfer.EnableDevice(1, True)
        ProgressBar_Calculate.Value = 100
        strMsg = "Upload Stats: " & vbCrLf & vbCrLf
        strMsg = strMsg & "Users: " & UserCount & vbCrLf
        strMsg = strMsg & "Cards: " & CardCount & vbCrLf
        strMsg = strMsg & "Fingerprints: " & FingerprintCount & vbCrLf
        strMsg = strMsg & "Faces: " & FaceCount & vbCrLf
        strMsg = strMsg & "Palms: " & PalmCount & vbCrLf & vbCrLf
        strMsg = strMsg & "Please restart device for accurate updates." & vbCrLf

        MessageBox.Show(strMsg, "Upload Stats")
    End Sub


    ''' <summary>
    ''' The loop runs to Rows.Count inclusive, and the inequality guard skips that last index, so
    ''' each existing row's Check cell is set to 1 or 0. The selection count becomes all rows or 0,
    ''' and the label shows both totals.
    ''' </summary>
    Private Sub Chk_selectAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_selectAll.CheckedChanged
        Dim RowCount As Integer
        Dim RowCount1 As Integer
        If Chk_selectAll.Checked = True Then
            For RowCount = 0 To dgEmployeeBiometricDetails.Rows.Count

                If dgEmployeeBiometricDetails.Rows.Count <> RowCount Then
                    dgEmployeeBiometricDetails.Rows(RowCount).Cells("Check").Value = 1
                    lbl_TotalUsersCount.Text = "Total " & dgEmployeeBiometricDetails.RowCount & " Users"
                    TotalSelectedUsers = dgEmployeeBiometricDetails.Rows.Count

                End If
            Next
        Else
            For RowCount1 = 0 To dgEmployeeBiometricDetails.Rows.Count
                If dgEmployeeBiometricDetails.Rows.Count <> RowCount1 Then
                    dgEmployeeBiometricDetails.Rows(RowCount1).Cells("Check").Value = 0
                    TotalSelectedUsers = 0
                End If
            Next
        End If
        lbl_TotalUsersCount.Text = "Total " & dgEmployeeBiometricDetails.RowCount & " Users(" & TotalSelectedUsers & " Users Selected)"

    End Sub

    ''' <summary>
    ''' Adjusts the selection count by one per click on a Check cell, reading the edited value so
    ''' the state just clicked decides plus or minus.
    ''' </summary>
    Private Sub dgEmployeeBiometricDetails_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgEmployeeBiometricDetails.CellContentClick

        If dgEmployeeBiometricDetails.Columns(e.ColumnIndex).Name = "Check" Then
            ' EditedFormattedValue already holds the new state, so ticking a box adds one and
            ' clearing it subtracts one.
            Dim checkboxCell As Boolean = CBool(dgEmployeeBiometricDetails(e.ColumnIndex, e.RowIndex).EditedFormattedValue)
            If checkboxCell = True Then
                TotalSelectedUsers = TotalSelectedUsers + 1
            Else
                TotalSelectedUsers = TotalSelectedUsers - 1

            End If
            lbl_TotalUsersCount.Text = "Total " & dgEmployeeBiometricDetails.RowCount & " Users(" & TotalSelectedUsers & " Users Selected)"
        End If

    End Sub

    Private Sub dgEmployeeBiometricDetails_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgEmployeeBiometricDetails.ColumnHeaderMouseClick

        ' Only the EmployeeCode header re-queries with the other sort direction; other headers are
        ' left to the grid's own handling.
        If dgEmployeeBiometricDetails.Columns(e.ColumnIndex).Name = "EmployeeCode" Then
            ' The order is toggled before PopulateDatagrid, so each click sorts by the new order.
            If AscDssc = " ASC" Then
                AscDssc = " DESC"
            Else
                AscDssc = " ASC"
            End If
            PopulateDatagrid()

        End If

    End Sub

    ''' <summary>
    ''' Closes the form with no upload or clean-up of its own.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The bio type dropdown is usable only while the checkbox is ticked, and it returns to "All"
    ''' on every change; the grid is then re-queried.
    ''' </summary>
    Private Sub chk_ListEmployeesWithBiometricsDetails_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_ListEmployeesWithBiometricsDetails.CheckedChanged

        If chk_ListEmployeesWithBiometricsDetails.Checked Then
            drp_BioType.SelectedItem = "All"
            drp_BioType.Enabled = True
        Else
            drp_BioType.SelectedItem = "All"
            drp_BioType.Enabled = False
        End If
        PopulateDatagrid()
    End Sub
    ''' <summary>
    ''' Checking Fingerprints clears Faces and Palm, so clicks leave at most one biometric type
    ''' selected; unchecking changes nothing else.
    ''' </summary>
    Private Sub chk_Fingerprints_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_Fingerprints.CheckedChanged
        If chk_Faces.Checked = True And DirectCast(sender, CheckBox).Checked = True Then
            chk_Faces.Checked = False
        End If
        If chk_Palm.Checked = True And DirectCast(sender, CheckBox).Checked = True Then
            chk_Palm.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Checking Faces clears Fingerprints and Palm, keeping the three boxes mutually exclusive.
    ''' </summary>
    Private Sub chk_Faces_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_Faces.CheckedChanged
        If chk_Fingerprints.Checked = True And DirectCast(sender, CheckBox).Checked = True Then
            chk_Fingerprints.Checked = False
        End If
        If chk_Palm.Checked = True And DirectCast(sender, CheckBox).Checked = True Then
            chk_Palm.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Checking Palm clears Faces and Fingerprints, keeping the three boxes mutually exclusive.
    ''' </summary>
    Private Sub chk_Palm_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_Palm.CheckedChanged
        If chk_Faces.Checked = True And DirectCast(sender, CheckBox).Checked = True Then
            chk_Faces.Checked = False
        End If
        If chk_Fingerprints.Checked = True And DirectCast(sender, CheckBox).Checked = True Then
            chk_Fingerprints.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Location changes re-query like the other filter dropdowns.
    ''' </summary>
    Private Sub drp_Location_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles drp_Location.SelectedIndexChanged

        PopulateDatagrid()
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    ''' <summary>
    ''' Changing the bio type re-queries; PopulateDatagrid maps "Face" to "Face_Desktop" before
    ''' querying.
    ''' </summary>
    Private Sub drp_BioType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles drp_BioType.SelectedIndexChanged

        PopulateDatagrid()
    End Sub
End Class
