' Edits a single employee record in a dialog: lookup combos are filled first, then, for an
' existing employee, the stored values, photo, login departments and two month calendars are
' loaded. SaveEmployee copies the controls into the shared objEmployee, adds or updates it through
' the library, writes an audit log entry either way and, on success, sets IsDirty and
' Main.LastAddedId for the caller. The shift calendar and the leave calendar follow the same path:
' a Populate method turns library data into per-day entries in ArrDatelist or ArrLeaveDatelist,
' and LoadMonth or LoadLeaveMonth draws those entries into a seven-column month grid. Cell text of
' the form day number, dash, short name is later parsed back into dates when shifts or leaves are
' assigned or deleted. Login access is kept as two ArrayLists of departments that the list buttons
' move items between, rebound each time by LoadUpdate.
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Utilities
Imports System.IO
Public Class frmEmployeeDetails

    ''' <summary>
    ''' Set by the caller before the form loads; an EmployeeId of 0 means a new employee, and any
    ''' other value puts the form in update mode. The loaders, SaveEmployee and the login handlers
    ''' all read and write this one instance.
    ''' </summary>
    Public objEmployee As Employee
    ''' <summary>
    ''' Shared error holder; most loaders replace it with a new ErrorObj before each library call
    ''' and treat a non-empty Message as failure.
    ''' </summary>
    Dim objError As New ErrorObj
    ''' <summary>
    ''' Set to True after a successful save or login update so the opener can tell that data
    ''' changed.
    ''' </summary>
    Public IsDirty As Boolean = False
    ''' <summary>
    ''' Departments not yet granted for login, bound to lst_Department; the add and remove buttons
    ''' move items between this list and objAllowedDepartmentList.
    ''' </summary>
    Dim objAvailableDepartmentList As New ArrayList
    Dim objAllowedDepartmentList As New ArrayList
    ''' <summary>
    ''' Per-day Scheduler entries that LoadMonth searches by date. PopulateDataGrid appends to it,
    ''' so handlers that redraw after a change assign a new ArrayList first.
    ''' </summary>
    Public ArrDatelist As New ArrayList
    ''' <summary>
    ''' Per-day LeaveEntry items, present only for days inside a leave, that LoadLeaveMonth searches
    ''' by FromDate.
    ''' </summary>
    Public ArrLeaveDatelist As New ArrayList
    Dim objDataView As DataView
    ''' <summary>
    ''' Holds the text of the selected calendar cell while the delete handlers parse it.
    ''' </summary>
    Public str As String
    Public TotalDateStr As String = ""
    Dim ds As DataSet
    Dim daysCount As Integer
    Dim tmpdate As String
    ''' <summary>
    ''' Photo bytes returned by the capture form; they are also copied onto objEmployee.EmployeePic.
    ''' </summary>
    Public EmployeePic() As Byte = Nothing

    ''' <summary>
    ''' The lookup combos are filled before LoadDetails so that its SelectedValue and SelectedItem
    ''' assignments find matching entries; filling them afterwards would leave the stored values
    ''' unselected.
    ''' </summary>
    Private Sub frmEmployeeDetails_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadCompany()
        LoadCategory()
        LoadDepartment()
        LoadStatus()
        LoadEmployementType()
        LoadDesignation()
        LoadLocation()
        LoadGrade()
        LoadTeam()
        LoadShiftGroup()
        LoadShiftRoster()
        ' Default holiday group choice for a new record; LoadDetails overrides it by index for an
        ' existing employee.
        ComboBox1.SelectedItem = "No Group"
        ' A nonzero id means edit mode: the extra links, photo, calendars and login details all
        ' need an existing employee.
        If objEmployee.EmployeeId <> 0 Then

            btn_save.Text = "Update"
            ' Must run before LoadLoginDetails, which matches the employee's stored department ids
            ' against the items this puts into lst_Department.
            LoadDepartmentForLogin()

            LoadDetails()
            lnk_vwBiometrisDetails.Visible = True
            lbl_emloyeeLeaveSummary.Visible = True
            lnk_otherDetails.Visible = True
            lnk_EmployeePayDetails.Visible = True
            LoadEmployeePhoto()

            ' The pickers' current values choose which month each calendar shows.
            LoadMonth(dtp_Month)
            LoadLeaveMonth(dtp_Leavemonth)
            LoadLoginDetails()
        Else
            ' For a new employee TabPage2 to TabPage4 are disposed instead of filled, since the
            ' grids and login data loaded above are keyed by the employee id.
            TabPage2.Dispose()
            TabPage3.Dispose()
            TabPage4.Dispose()

        End If

        ' When the device code must equal the employee code the box is locked, and SaveEmployee
        ' copies the employee code into DeviceCode.
        If Main.ObjMasterSettings.IsEmpCodeAndEmpCodeInDeviceIsSame = True Then
            txt_DeviceCode.Enabled = False
        Else
            txt_DeviceCode.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' The form closes only when SaveEmployee returns True; on failure the error has already been
    ''' shown and the dialog stays open. The button text, switched to "Update" in Load for an
    ''' existing employee, only chooses which message appears.
    ''' </summary>
    Private Sub btn_save_Click(sender As Object, e As EventArgs) Handles btn_save.Click
        Dim flag As Boolean = SaveEmployee(objEmployee, objError)
        If flag = True Then
            If btn_save.Text = "Add" Then
                MessageBox.Show("Employee Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            Else
                MessageBox.Show("Employee Updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Copies every editable control into objEmployee, validates the code, then adds or updates the
    ''' record and logs the attempt. Returns True only on a successful add or update; the validation
    ''' exit returns Nothing, which a Boolean function turns into False, and the failure branches
    ''' reach End Function with the default False.
    ''' </summary>
    Private Function SaveEmployee(ByVal objEmployee As Employee, ByVal ObjError As ErrorObj) As Boolean
        ObjError = New ErrorObj

        objEmployee.EmployeeName = Trim(txt_employeeName.Text)
        objEmployee.EmployeeCode = Trim(txt_Employeecode.Text)
        objEmployee.CompanyId = drp_company.SelectedValue
        objEmployee.DepartmentId = drp_department.SelectedValue
        objEmployee.CategoryId = drp_category.SelectedValue

        ' The status comes from the fixed two-item list set in LoadStatus.
        objEmployee.Status = drp_status.SelectedItem
        objEmployee.DOJ = dtp_DOJ.Value.ToString("yyyy-MM-dd")
        objEmployee.DOC = dtp_DOC.Value.ToString("yyyy-MM-dd")
        objEmployee.Designation = drp_Designation.Text
        objEmployee.EmployementType = drp_EmploymentType.Text
        objEmployee.Location = drp_Location.Text
        objEmployee.Grade = drp_Grade.Text
        objEmployee.Team = drp_Team.Text
        objEmployee.ShiftGroupId = drp_shiftGroup.SelectedValue
        objEmployee.AadhaarNumber = txt_AadhaarNumber.Text
        If rbtn_female.Checked = True Then
            objEmployee.Gender = "Female"
        Else
            objEmployee.Gender = "Male"
        End If

        ' The resignation date is stored only for "Resigned"; any other status clears it, matching
        ' drp_status_SelectedIndexChanged, which disables the picker for "Working".
        If drp_status.SelectedItem = "Resigned" Then
            objEmployee.DOR = dtp_DOR.Value.ToString("yyyy-MM-dd")
        Else
            objEmployee.DOR = Nothing
        End If

        ' The stored holiday group is the combo index minus one, so index 0 saves -1 and index 3
        ' saves 2; LoadDetails adds the one back when showing it.
        objEmployee.HolidayGroup = ComboBox1.SelectedIndex - 1

        If Main.ObjMasterSettings.IsEmpCodeAndEmpCodeInDeviceIsSame = True Then
            objEmployee.DeviceCode = Trim(txt_Employeecode.Text)
        Else
            objEmployee.DeviceCode = Trim(txt_DeviceCode.Text)
        End If

        ' Roster choice; the "None" entry added in LoadShiftRoster gives 0.
        objEmployee.ShiftRosterId = drp_ShiftRoster.SelectedValue

        objEmployee.LastModifiedBy = Main.objLoginUser.Login

        ' The numeric check runs only for a non-empty code and only when the settings disallow
        ' alphanumeric codes; an empty code goes on to the library unchecked.
        If (objEmployee.EmployeeCode <> "") Then
            If Main.ObjMasterSettings.IsAlphaNumericEmployeeCode = False Then
                If CommonFunctions.ValidateNumeric(objEmployee.EmployeeCode) = False Then
                    MessageBox.Show("Employee Code Should be Numeric only.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return Nothing
                End If
            End If
        End If

        Dim objauditlogs As New AuditLogs
        objauditlogs.AuditLogType = "AdminAuditLogs"
        ' A new record gets an expiry rule of 0 and fixed default device expiry start and end
        ' dates before AddEmployee.
        If objEmployee.EmployeeId = 0 Then
            objEmployee.DeviceExpiryRule = 0
            objEmployee.DeviceExpirySartDate = "2000-01-01"
            objEmployee.DeviceExpiryEndDate = "2025-01-01"
            Manage.EmployeeManagement.AddEmployee(objEmployee, ObjError)

            ' Failure is signalled only by ObjError.Message being non-empty; an audit entry is
            ' written in both branches, with Description "Failure." or "Success.".
            If ObjError.Message <> "" Then
                objauditlogs.UserName = Main.objLoginUser.Login
                objauditlogs.OperationType = "Add Employee " & objEmployee.EmployeeCode
                objauditlogs.Description = "Failure."
                GenerateAuditLog(objauditlogs)
                Manage.AuditLogManagement.AddAuditLogDetails(objauditlogs)

                MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                objauditlogs.UserName = Main.objLoginUser.Login
                objauditlogs.OperationType = "Add Employee " & objEmployee.EmployeeCode
                objauditlogs.Description = "Success."
                GenerateAuditLog(objauditlogs)
                Manage.AuditLogManagement.AddAuditLogDetails(objauditlogs)

                ' Shift rows from the chosen roster are generated only after a successful save,
                ' and this call's own error is not checked before returning True.
                Manage.ShiftRotationMasterManagement.AddEmployeeShiftFromRosters(objEmployee, ObjError)
                ' Lets the caller find the record just saved.
                Main.LastAddedId = objEmployee.EmployeeId
                IsDirty = True
                Return True
            End If
        Else
            ' The stored expiry dates are reparsed with CDate and rewritten as yyyy-MM-dd; a value
            ' that cannot be parsed falls back to the same defaults used for a new record.
            Try
                objEmployee.DeviceExpirySartDate = CDate(objEmployee.DeviceExpirySartDate).ToString("yyyy-MM-dd")
            Catch ex As Exception
                objEmployee.DeviceExpirySartDate = "2000-01-01"
            End Try
            Try
                objEmployee.DeviceExpiryEndDate = CDate(objEmployee.DeviceExpiryEndDate).ToString("yyyy-MM-dd")
            Catch ex As Exception
                objEmployee.DeviceExpiryEndDate = "2025-01-01"
            End Try

            Manage.EmployeeManagement.UpdateEmployeeById(objEmployee, ObjError)

            If ObjError.Message <> "" Then

                objauditlogs.UserName = Main.objLoginUser.Login
                objauditlogs.OperationType = "Update Employee " & objEmployee.EmployeeCode
                objauditlogs.Description = "Failure."
                GenerateAuditLog(objauditlogs)
                Manage.AuditLogManagement.AddAuditLogDetails(objauditlogs)

                MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Else
                objauditlogs.UserName = Main.objLoginUser.Login
                objauditlogs.OperationType = "Update Employee " & objEmployee.EmployeeCode
                objauditlogs.Description = "Success."
                GenerateAuditLog(objauditlogs)
                Manage.AuditLogManagement.AddAuditLogDetails(objauditlogs)
                ' As for an add, roster shifts are regenerated only after a successful update.
                Manage.ShiftRotationMasterManagement.AddEmployeeShiftFromRosters(objEmployee, ObjError)
                Main.LastAddedId = objEmployee.EmployeeId
                IsDirty = True
                Return True
            End If
        End If

    End Function

    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A working employee has no resignation date, so the label and picker are disabled for
    ''' "Working" and enabled for any other status.
    ''' </summary>
    Private Sub drp_status_SelectedIndexChanged(sender As Object, e As EventArgs) Handles drp_status.SelectedIndexChanged
        If drp_status.SelectedItem = "Working" Then
            Label7.Enabled = False
            dtp_DOR.Enabled = False
        Else
            Label7.Enabled = True
            dtp_DOR.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Builds the roster list with a "None" entry of Id 0 added before the library appends the real
    ''' rosters, so it comes first and an employee can be left without a roster.
    ''' </summary>
    Private Sub LoadShiftRoster()
        objError = New ErrorObj
        Dim ShiftsList As New ArrayList
        Dim objRecordList As New RecordList
        objRecordList.Id = 0
        objRecordList.Name = "None"
        ShiftsList.Add(objRecordList)
        Manage.ShiftRotationMasterManagement.GetShiftRosterNamesList(ShiftsList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If ShiftsList.Count > 0 Then
                drp_ShiftRoster.DataSource = ShiftsList
                drp_ShiftRoster.ValueMember = "Id"
                drp_ShiftRoster.DisplayMember = "Name"
            End If

        End If
    End Sub

    ''' <summary>
    ''' Lists only the companies the logged-in user may see, filtered by the user's company id list
    ''' and AccessInvisible flag; Id is bound as the value that SaveEmployee reads back as
    ''' CompanyId.
    ''' </summary>
    Private Sub LoadCompany()
        objError = New ErrorObj
        Dim ComapnyList As New ArrayList
        Manage.CompanyManagement.GetCompanyNamesList(ComapnyList, Main.objLoginUser.AccessInvisible, Main.objLoginUser.CompanyIdList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If ComapnyList.Count > 0 Then
                drp_company.DataSource = ComapnyList
                drp_company.ValueMember = "Id"
                drp_company.DisplayMember = "Name"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Category names bound with Id as value, read back by SaveEmployee as CategoryId.
    ''' </summary>
    Private Sub LoadCategory()
        objError = New ErrorObj
        Dim CategoryList As New ArrayList
        Dim ObjRecordlist As New RecordList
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
    ''' Fills the department combo from a local list; the login department box gets its own list in
    ''' LoadDepartmentForLogin.
    ''' </summary>
    Private Sub LoadDepartment()
        objError = New ErrorObj
        Dim DepartmentList As New ArrayList
        Manage.DepartmentManagement.GetDepartmentNamesList(DepartmentList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If DepartmentList.Count > 0 Then
                drp_department.DataSource = DepartmentList
                drp_department.ValueMember = "Id"
                drp_department.DisplayMember = "Name"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as LoadShiftRoster: a "None" entry of Id 0 first, so an employee can be left
    ''' without a shift group.
    ''' </summary>
    Private Sub LoadShiftGroup()
        objError = New ErrorObj
        Dim ShiftsGroupList As New ArrayList
        Dim objRecordList As New RecordList
        objRecordList.Id = 0
        objRecordList.Name = "None"
        ShiftsGroupList.Add(objRecordList)
        Manage.ShiftGroupManagement.GetShiftGroupNamesList(ShiftsGroupList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If ShiftsGroupList.Count > 0 Then
                drp_shiftGroup.DataSource = ShiftsGroupList
                drp_shiftGroup.ValueMember = "Id"
                drp_shiftGroup.DisplayMember = "Name"
            End If

        End If
    End Sub

    ''' <summary>
    ''' Fills objAvailableDepartmentList itself rather than a local list, because the add and remove
    ''' buttons and LoadLoginDetails move entries out of this same list.
    ''' </summary>
    Private Sub LoadDepartmentForLogin()
        ''Load Available List of DepartmentList For Login Purpose
        objError = New ErrorObj
        Manage.DepartmentManagement.GetDepartmentNamesList(objAvailableDepartmentList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If objAvailableDepartmentList.Count > 0 Then
                lst_Department.DataSource = objAvailableDepartmentList
                lst_Department.ValueMember = "Id"
                lst_Department.DisplayMember = "Name"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Designation choices are values taken from existing employees, bound as plain items;
    ''' SaveEmployee reads the combo Text, so what is shown in the box is what gets saved.
    ''' </summary>
    Private Sub LoadDesignation()
        Dim DesignationList As New ArrayList
        objError = New ErrorObj
        Manage.EmployeeManagement.GetDesignationFromEmployee(DesignationList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_Designation.DataSource = DesignationList
        End If
    End Sub

    ''' <summary>
    ''' Location choices come from existing employees and are saved from the combo Text.
    ''' </summary>
    Private Sub LoadLocation()
        Dim LocationList As New ArrayList
        objError = New ErrorObj

        Manage.EmployeeManagement.GetLocationFromEmployee(LocationList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_Location.DataSource = LocationList
        End If
    End Sub

    ''' <summary>
    ''' Grade choices come from existing employees and are saved from the combo Text.
    ''' </summary>
    Private Sub LoadGrade()
        Dim GradeList As New ArrayList
        objError = New ErrorObj
        Manage.EmployeeManagement.GetGradeFromEmployee(GradeList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_Grade.DataSource = GradeList
        End If
    End Sub

    ''' <summary>
    ''' Team choices come from existing employees and are saved from the combo Text.
    ''' </summary>
    Private Sub LoadTeam()
        Dim TeamList As New ArrayList
        objError = New ErrorObj
        Manage.EmployeeManagement.GetTeamFromEmployee(TeamList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_Team.DataSource = TeamList
        End If
    End Sub


    ''' <summary>
    ''' Only two statuses exist; SaveEmployee, LoadDetails and drp_status_SelectedIndexChanged
    ''' compare against these exact strings.
    ''' </summary>
    Private Sub LoadStatus()
        Dim statusArr() As String = {"Working", "Resigned"}
        drp_status.DataSource = statusArr
    End Sub

    ''' <summary>
    ''' Uses whatever ErrorObj objError holds at this point, since no new one is created here.
    ''' </summary>
    Private Sub LoadEmployementType()
        Dim EmploymentTypeList As New ArrayList
        Manage.EmployeeManagement.GetEmployeementTypeFromEmployee(EmploymentTypeList, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            drp_EmploymentType.DataSource = EmploymentTypeList
        End If
    End Sub

    ''' <summary>
    ''' Reads the stored employee into objEmployee and pushes each value into its control. Combos
    ''' bound to RecordList lists are set by SelectedValue, the free-text ones by Text, and the
    ''' holiday group by index; the lookups must already be loaded.
    ''' </summary>
    Public Sub LoadDetails()

        objError = New ErrorObj
        Manage.EmployeeManagement.GetEmployeeDetailsById(objEmployee, objError)
        txt_employeeName.Text = objEmployee.EmployeeName
        txt_Employeecode.Text = objEmployee.EmployeeCode
        drp_company.SelectedValue = objEmployee.CompanyId
        drp_department.SelectedValue = objEmployee.DepartmentId
        drp_category.SelectedValue = objEmployee.CategoryId
        drp_shiftGroup.SelectedValue = objEmployee.ShiftGroupId
        drp_status.SelectedItem = objEmployee.Status
        dtp_DOJ.Value = objEmployee.DOJ
        drp_Location.Text = objEmployee.Location
        drp_Grade.Text = objEmployee.Grade
        drp_Team.Text = objEmployee.Team
        ' The index is the stored group plus one, so a stored -1 selects index 0.
        ComboBox1.SelectedIndex = objEmployee.HolidayGroup + 1
        ' A gender other than "Female" or "Male" leaves both radio buttons as they were.
        If objEmployee.Gender = "Female" Then
            rbtn_female.Checked = True
        ElseIf objEmployee.Gender = "Male" Then
            rbtn_male.Checked = True
        End If
        ' DOR is applied only when present, so for a working employee the picker keeps its current
        ' value.
        If objEmployee.DOR <> Nothing Then
            dtp_DOR.Value = objEmployee.DOR
        End If
        dtp_DOC.Value = objEmployee.DOC
        txt_DeviceCode.Text = objEmployee.DeviceCode
        drp_Designation.Text = objEmployee.Designation
        drp_EmploymentType.Text = objEmployee.EmployementType
        txt_AadhaarNumber.Text = objEmployee.AadhaarNumber
        drp_ShiftRoster.SelectedValue = objEmployee.ShiftRosterId
    End Sub

    ''' <summary>
    ''' The biometrics form receives the device code as its EmpCode, not the employee code.
    ''' </summary>
    Private Sub lnk_vwBiometrisDetails_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_vwBiometrisDetails.LinkClicked
        Dim Frm As New frmEmployeeBiometricsDetails
        Frm.EmpCode = txt_DeviceCode.Text
        Frm.EmpName = txt_employeeName.Text
        Frm.EmpId = objEmployee.EmployeeId
        Frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' The leave summary form gets the id and gender of the saved record, not any unsaved edits.
    ''' </summary>
    Private Sub lbl_emloyeeLeaveSummary_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lbl_emloyeeLeaveSummary.LinkClicked
        Dim Frm As New frmEmployeeLeaves
        Frm.EmployeeId = objEmployee.EmployeeId
        Frm.Gender = objEmployee.Gender
        Frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Passes the saved id, name and code into the other-details form's own employee object.
    ''' </summary>
    Private Sub lnk_Remarks_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_otherDetails.LinkClicked
        Dim form As New FrmEmployeeotherDetails
        form.objEmployee.EmployeeId = objEmployee.EmployeeId
        form.objEmployee.EmployeeName = objEmployee.EmployeeName
        form.objEmployee.EmployeeCode = objEmployee.EmployeeCode
        form.ShowDialog()
    End Sub

    ''' <summary>
    ''' Saves the form before capturing a photo, so edits made so far are stored and capture only
    ''' starts when the save succeeds. The picture box is cleared first; afterwards the captured
    ''' bytes, or Nothing when none were taken, go onto objEmployee before the photo is redrawn.
    ''' </summary>
    Private Sub pcb_Employee_Click(sender As Object, e As EventArgs) Handles pcb_Employee.Click
        pcb_Employee.Image = Nothing
        pcb_Employee.ImageLocation = ""
        pcb_Employee.Refresh()
        Dim IsSelected As Boolean = SaveEmployee(objEmployee, objError)
        If IsSelected Then
            Dim objFrm As New frmCaptureEmployeePhoto
            objFrm.EmployeeCode = objEmployee.EmployeeCode
            objFrm.Owner = Me
            objFrm.ShowDialog()
            If (objFrm.EmployeePic IsNot Nothing) Then
                Me.EmployeePic = objFrm.EmployeePic
                Me.objEmployee.EmployeePic = Me.EmployeePic
            Else
                Me.objEmployee.EmployeePic = Nothing
            End If

            LoadEmployeePhoto()
        End If

    End Sub
    ''' <summary>
    ''' Shows objEmployee.EmployeePic when it has bytes, decoding them through a MemoryStream;
    ''' without bytes it points the box at noPhoto.jpg in the configured photo folder. Any
    ''' exception, such as bytes that are not an image, is ignored and the box keeps its current
    ''' picture.
    ''' </summary>
    Public Sub LoadEmployeePhoto()
        Dim objImg As Byte() = Nothing
        Try

            objImg = objEmployee.EmployeePic
            If objImg IsNot Nothing Then
                Dim ms As New MemoryStream(objImg, 0, objImg.Length)
                ms.Write(objImg, 0, objImg.Length)
                pcb_Employee.Image = Image.FromStream(ms, False)
            Else
                pcb_Employee.ImageLocation = Main.ObjMasterSettings.EmployeePhotoPath & "\noPhoto.jpg"
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The pay details form is keyed by employee id and shows name and code joined by a colon.
    ''' </summary>
    Private Sub lnk_EmployeePayDetails_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_EmployeePayDetails.LinkClicked

        Dim frm As New frmEmployeePayDetails
        frm.objEmployeePayDetails.EmployeeId = objEmployee.EmployeeId
        frm.lbl_EmployeeName.Text = objEmployee.EmployeeName & ":" & objEmployee.EmployeeCode
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Moves the single selected department from the available list to the allowed list, then
    ''' rebinds both boxes; nothing happens when no item is selected.
    ''' </summary>
    Private Sub btn_add_Click(sender As Object, e As EventArgs) Handles btn_add.Click
        'For Department Add
        If lst_Department.SelectedItems.Count > 0 Then
            objAllowedDepartmentList.Add(lst_Department.SelectedItem)
            objAvailableDepartmentList.Remove(lst_Department.SelectedItem)
            LoadUpdate()
        End If
    End Sub

    ''' <summary>
    ''' Moves every department shown in lst_Department to the allowed list and rebinds once after
    ''' the loop.
    ''' </summary>
    Private Sub btn_addAll_Click(sender As Object, e As EventArgs) Handles btn_addAll.Click
        'For Department Add ALL
        For i = 0 To lst_Department.Items.Count - 1
            objAllowedDepartmentList.Add(lst_Department.Items(i))
            objAvailableDepartmentList.Remove(lst_Department.Items(i))
        Next
        LoadUpdate()
    End Sub

    ''' <summary>
    ''' Moves the selected allowed department back to the available list; nothing happens without a
    ''' selection.
    ''' </summary>
    Private Sub btn_Remove_Click(sender As Object, e As EventArgs) Handles btn_Remove.Click
        'For Department Remove 
        If lst_AllowedDepartmentList.SelectedItems.Count > 0 Then
            objAvailableDepartmentList.Add(lst_AllowedDepartmentList.SelectedItem)
            objAllowedDepartmentList.Remove(lst_AllowedDepartmentList.SelectedItem)
            LoadUpdate()
        End If
    End Sub

    ''' <summary>
    ''' Moves every allowed department back to the available list and rebinds once after the loop.
    ''' </summary>
    Private Sub btn_RemoveAll_Click(sender As Object, e As EventArgs) Handles btn_RemoveAll.Click
        'For Department Remove All
        For i = 0 To lst_AllowedDepartmentList.Items.Count - 1
            objAvailableDepartmentList.Add(lst_AllowedDepartmentList.Items(i))
            objAllowedDepartmentList.Remove(lst_AllowedDepartmentList.Items(i))
        Next
        LoadUpdate()
    End Sub

    ''' <summary>
    ''' Rebinds both list boxes after a move and enables only the buttons that have something to act
    ''' on. DataSource is set to Nothing first because assigning the same ArrayList again would not
    ''' make the box re-read it; an empty list stays unbound, so its box shows nothing.
    ''' </summary>
    Private Sub LoadUpdate()
        ''For UI REFLECTION ON THE LISTBOX
        lst_Department.DataSource = Nothing
        If objAvailableDepartmentList.Count > 0 Then
            lst_Department.DataSource = objAvailableDepartmentList
            lst_Department.ValueMember = "Id"
            lst_Department.DisplayMember = "Name"
        End If

        lst_AllowedDepartmentList.DataSource = Nothing
        If objAllowedDepartmentList.Count > 0 Then
            lst_AllowedDepartmentList.DataSource = objAllowedDepartmentList
            lst_AllowedDepartmentList.ValueMember = "Id"
            lst_AllowedDepartmentList.DisplayMember = "Name"
        End If

        If lst_AllowedDepartmentList.Items.Count <= 0 Then
            btn_Remove.Enabled = False
            btn_RemoveAll.Enabled = False
        Else
            btn_Remove.Enabled = True
            btn_RemoveAll.Enabled = True
        End If

        If lst_Department.Items.Count <= 0 Then
            btn_add.Enabled = False
            btn_addAll.Enabled = False
        Else
            btn_add.Enabled = True
            btn_addAll.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Loads login name, notification flag and granted department ids into objEmployee, then moves
    ''' each granted department from the available list to the allowed list by matching ids against
    ''' lst_Department items. An id with no matching department is skipped, and Exit For stops at
    ''' the first match so each stored id moves one department.
    ''' </summary>
    Private Sub LoadLoginDetails()
        Dim EmployeeList As New ArrayList
        ' A local ErrorObj that hides the shared field within this method.
        Dim objError As New ErrorObj
        Manage.EmployeeManagement.GetEmployeeDepartmentsList(objEmployee, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            txt_LoginName.Text = objEmployee.LoginName
            ' The flag is stored as a number; CBool turns any nonzero value, such as the -1
            ' written by btn_UpdateLoginDetails_Click, into a checked box.
            If objEmployee.IsRecieveNotification IsNot Nothing Then
                chk_RecieveNotification.Checked = CBool(objEmployee.IsRecieveNotification)
            End If
            For index1 As Integer = 0 To objEmployee.EmployeeDepartmentList.Count - 1
                For index2 As Integer = 0 To lst_Department.Items.Count - 1
                    If CInt(objEmployee.EmployeeDepartmentList.Item(index1)) = DirectCast(lst_Department.Items(index2), RecordList).Id Then
                        objAllowedDepartmentList.Add(lst_Department.Items(index2))
                        objAvailableDepartmentList.Remove(lst_Department.Items(index2))
                        Exit For
                    End If
                Next
            Next
            LoadUpdate()
        End If

    End Sub

    ''' <summary>
    ''' Saves login name, notification flag, password and the allowed department ids in one library
    ''' call.
    ''' </summary>
    Private Sub btn_UpdateLoginDetails_Click(sender As Object, e As EventArgs) Handles btn_UpdateLoginDetails.Click
        objError = New ErrorObj
        objEmployee.LoginName = Trim(txt_LoginName.Text)
        ' CInt of a checked box gives -1, of an unchecked one 0.
        objEmployee.IsRecieveNotification = CInt(chk_RecieveNotification.Checked)

        ' A blank password box leaves LoginPassword unchanged on objEmployee; only a typed value
        ' is encrypted and replaces it.
        If Trim(txt_LoginPassword.Text) <> "" Then
            objEmployee.LoginPassword = EncryptPassword.getEncryptedPassword(Trim(txt_LoginPassword.Text))
        End If

        ' The id list is rebuilt from scratch out of objAllowedDepartmentList, so the saved set is
        ' exactly what the allowed box shows.
        Dim index As Integer = 0
        objEmployee.EmployeeDepartmentList = New ArrayList
        While objAllowedDepartmentList.Count > index
            objEmployee.EmployeeDepartmentList.Add(DirectCast(objAllowedDepartmentList.Item(index), RecordList).Id)
            index += 1
        End While

        objEmployee.LastModifiedBy = Main.objLoginUser.Login
        Manage.EmployeeManagement.UpdateEmployeeLoginDetailsByEmployeeId(objEmployee, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("Employee Login & Department Access details Updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            IsDirty = True
        End If
    End Sub

    ''' <summary>
    ''' Refreshes ArrDatelist through PopulateDataGrid, then lays the chosen month out as a calendar
    ''' with seven columns, one per weekday starting with Sunday at DayOfWeek 0, and up to six rows.
    ''' Each cell shows the two-digit day, followed by a dash and the shift short name when
    ''' ArrDatelist has an entry for that date.
    ''' </summary>
    Public Sub LoadMonth(ByVal MonthDate As DateTimePicker)
        PopulateDataGrid()
        Dim determinedate As Date
        Dim tempdate, shiftSName As String
        Dim dateDay As Integer
        Dim noOfDays As Integer
        Dim startCol, startRow, daycount, j As Integer

        With MonthDate.Value
            dateDay = .Day
            noOfDays = Date.DaysInMonth(.Year, .Month)

            ' Six rows is the most a month can need, since at most 6 leading blanks plus 31 days
            ' fit in 42 cells; unused trailing rows are dropped after the loop.
            dg_Schedular.RowCount = 6
            dg_Schedular.ColumnCount = 7

            ' Day 1 of the month, so DayOfWeek gives its starting column: a month whose first day
            ' is a Wednesday starts at column 3.
            tempdate = .Year.ToString + "-" + .Month.ToString + "-01"
            determinedate = CDate(tempdate)
            startRow = 0
            startCol = determinedate.DayOfWeek

            daycount = 0
            ' The outer loop runs per row and the inner per column; the inner stops at column 7 or
            ' when every day is placed, and the next row restarts at column 0. A 31-day month
            ' starting at column 3 fills 4 days in row 0, 7 in each of rows 1 to 3 and the last 6
            ' in row 4, ending with startRow 5.
            While daycount < noOfDays
                While (startCol) < dg_Schedular.Columns.Count And daycount < noOfDays
                    j = 0
                    ' Scans ArrDatelist for this date. A match writes the day with its shift name
                    ' on grey and sets j to Count to end the scan; entries before the match write
                    ' the plain day, which the match then overwrites.
                    If ArrDatelist.Count > 0 Then
                        While (j < ArrDatelist.Count)
                            If determinedate = CDate(CType(ArrDatelist(j), Data.Master.Scheduler).ShiftCalendarShiftDate) Then

                                shiftSName = CType(ArrDatelist(j), Data.Master.Scheduler).ShiftCalendarShiftName

                                dg_Schedular.Rows(startRow).Cells(startCol).Value = determinedate.ToString("dd") + "-" + shiftSName
                                dg_Schedular.Rows(startRow).Cells(startCol).Style.BackColor = Color.LightGray
                                j = ArrDatelist.Count
                            Else
                                dg_Schedular.Rows(startRow).Cells(startCol).Value = determinedate.ToString("dd")
                                dg_Schedular.Rows(startRow).Cells(startCol).Style.BackColor = Color.FromName("WhiteSmoke")
                                dg_Schedular.Rows(startRow).Cells(startCol).Style.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                            End If
                            j = j + 1
                        End While

                    Else
                        dg_Schedular.Rows(startRow).Cells(startCol).Value = determinedate.ToString("dd")
                        dg_Schedular.Rows(startRow).Cells(startCol).Style.BackColor = Color.FromName("WhiteSmoke")
                    End If
                    ' Today's cell is coloured after the shift colouring, so this highlight wins;
                    ' the date text is converted to a Date for the comparison.
                    If determinedate = Now.ToString("yyyy-MM-dd") Then
                        dg_Schedular.Rows(startRow).Cells(startCol).Style.BackColor = Color.FromName("InactiveCaptionText")
                        dg_Schedular.Rows(startRow).Cells(startCol).Style.ForeColor = Color.Black
                    End If
                    determinedate = DateAdd(DateInterval.Day, 1, determinedate)
                    startCol = startCol + 1

                    daycount = daycount + 1
                End While

                startCol = 0
                startRow = startRow + 1
            End While
            ' startRow now equals the number of rows used; with 5 the sixth row is removed, while
            ' a month needing all 6 keeps them.
            If startRow <= 5 Then
                dg_Schedular.RowCount = startRow
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same calendar layout as LoadMonth, drawn into DataGridView1 from ArrLeaveDatelist with the
    ''' leave short name after the dash. Days without leave show only the day number with no dash,
    ''' which ToolStripMenuItem3_Click relies on.
    ''' </summary>
    Public Sub LoadLeaveMonth(ByVal MonthDate As DateTimePicker)
        PopulateLeaveDataGrid()
        Dim determinedate As Date
        Dim tempdate As String
        Dim shiftSName As String
        Dim dateDay, noOfDays, startCol, startRow, daycount, j As Integer

        With MonthDate.Value
            dateDay = .Day
            noOfDays = Date.DaysInMonth(.Year, .Month)

            DataGridView1.RowCount = 6
            DataGridView1.ColumnCount = 7

            tempdate = .Year.ToString + "-" + .Month.ToString + "-01"
            determinedate = CDate(tempdate)
            startRow = 0
            startCol = determinedate.DayOfWeek

            daycount = 0
            While daycount < noOfDays
                While (startCol) < DataGridView1.Columns.Count And daycount < noOfDays
                    j = 0
                    If ArrLeaveDatelist.Count > 0 Then
                        While (j < ArrLeaveDatelist.Count)
                            If determinedate = CDate(CType(ArrLeaveDatelist(j), Data.Master.LeaveEntry).FromDate) Then
                                shiftSName = CType(ArrLeaveDatelist(j), Data.Master.LeaveEntry).LeaveTypeSName
                                DataGridView1.Rows(startRow).Cells(startCol).Value = determinedate.ToString("dd") + "-" + shiftSName
                                DataGridView1.Rows(startRow).Cells(startCol).Style.BackColor = Color.LightGray
                                j = ArrLeaveDatelist.Count
                            Else
                                DataGridView1.Rows(startRow).Cells(startCol).Value = determinedate.ToString("dd")
                                DataGridView1.Rows(startRow).Cells(startCol).Style.BackColor = Color.FromName("WhiteSmoke")
                                DataGridView1.Rows(startRow).Cells(startCol).Style.Font = New System.Drawing.Font("Microsoft Sans Serif", 8, FontStyle.Regular)
                            End If
                            j = j + 1
                        End While

                    Else
                        DataGridView1.Rows(startRow).Cells(startCol).Value = determinedate.ToString("dd")
                        DataGridView1.Rows(startRow).Cells(startCol).Style.BackColor = Color.FromName("WhiteSmoke")
                    End If
                    If determinedate = Now.ToString("yyyy-MM-dd") Then
                        DataGridView1.Rows(startRow).Cells(startCol).Style.BackColor = Color.FromName("InactiveCaptionText")
                        DataGridView1.Rows(startRow).Cells(startCol).Style.ForeColor = Color.Black
                    End If
                    determinedate = DateAdd(DateInterval.Day, 1, determinedate)
                    startCol = startCol + 1

                    daycount = daycount + 1
                End While

                startCol = 0
                startRow = startRow + 1
            End While
            If startRow <= 5 Then
                DataGridView1.RowCount = startRow
            End If
        End With
    End Sub


    ''' <summary>
    ''' Fetches the employee's shift data for the month in dtp_Month and appends one Scheduler per
    ''' day to ArrDatelist, with an empty name on days without a shift. Each day prefers an
    ''' EmployeeShift row covering it and falls back to the department's Departmentshift rows.
    ''' </summary>
    Sub PopulateDataGrid()
        Dim tmpstartdate, tmpenddate As String
        Dim determinedate As Date
        Dim ShiftId As Integer
        Dim ShiftSName As String
        Dim ObjError As New ErrorObj

        objDataView = New DataView
        ds = New DataSet

        ' The range runs from day 1 to the first day of the next month: adding DaysInMonth days to
        ' day 1 of a 30-day month lands one day past day 30. The loop below stops before that end,
        ' so each day of the month is visited once.
        tmpstartdate = dtp_Month.Value.ToString("yyyy") + "-" + dtp_Month.Value.ToString("MM") + "-1"
        tmpenddate = DateAdd(DateInterval.Day, Date.DaysInMonth(dtp_Month.Value.Year, dtp_Month.Value.Month), CDate(tmpstartdate)).ToString("yyyy-MM-dd")
        Manage.EmployeeManagement.GetEmployeeShifts(ds, tmpstartdate, tmpenddate, objEmployee.EmployeeId, objEmployee.DepartmentId, objEmployee.CompanyId, ObjError)
        ' On error nothing is appended, so LoadMonth then draws plain day numbers.
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If


        determinedate = CDate(tmpstartdate)
        While determinedate < CDate(tmpenddate)
            ShiftSName = ""
            ShiftId = 0
            ' When several employee shift ranges cover the date, the first row of the view is
            ' used.
            Dim dv As DataView = New DataView(ds.Tables("EmployeeShift"), " FromDate <= #" & determinedate.ToString("yyyy-MM-dd") & "# and ToDate >= #" & determinedate.ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)
            If dv.Count > 0 Then
                ShiftId = CInt(dv(0)("ShiftId"))
                ' A ShiftCalendar row names a calendar, not a shift: its ShiftId is used as
                ' ShiftCalendarId to find the shift for this exact date in ShiftCalendershift, and
                ' only a single matching row is accepted. With none or several, the name stays
                ' empty.
                If dv(0)("ShiftType") <> "ShiftCalendar" Then
                    ShiftSName = CStr(dv(0)("ShiftSName"))
                Else
                    Dim dveach As DataView = New DataView(ds.Tables("ShiftCalendershift"), "ShiftDate = #" & determinedate.ToString("yyyy-MM-dd") & "# and ShiftCalendarId=" & ShiftId, "", DataViewRowState.CurrentRows)
                    If dveach.Count = 1 Then
                        ShiftId = CInt(dveach(0)("ShiftId"))
                        ShiftSName = CStr(dveach(0)("ShiftSName"))
                    End If
                End If
            Else
                ' No employee-level shift covers the date, so the department's shift ranges are
                ' tried the same way.
                Dim dvDef As DataView = New DataView(ds.Tables("Departmentshift"), " FromDate <= #" & determinedate.ToString("yyyy-MM-dd") & "# and ToDate >= #" & determinedate.ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)
                If dvDef.Count > 0 Then
                    ShiftId = CInt(dvDef(0)("ShiftId"))
                    If dvDef(0)("ShiftType") <> "ShiftCalendar" Then
                        ShiftSName = CStr(dvDef(0)("ShiftSName"))
                    Else
                        Dim dveach As DataView = New DataView(ds.Tables("ShiftCalendershift"), "ShiftDate = #" & determinedate.ToString("yyyy-MM-dd") & "# and ShiftCalendarId=" & ShiftId, "", DataViewRowState.CurrentRows)
                        If dveach.Count = 1 Then
                            ShiftId = CInt(dveach(0)("ShiftId"))
                            ShiftSName = CStr(dveach(0)("ShiftSName"))
                        End If
                    End If
                End If
            End If

            ' Added even when no shift was found, so such days are drawn as the day number and a
            ' bare dash.
            Dim objScheduler As New Scheduler
            objScheduler.ShiftCalendarShiftDate = determinedate.ToString("yyyy-MM-dd")
            objScheduler.ShiftCalendarShiftName = ShiftSName
            ArrDatelist.Add(objScheduler)
            determinedate = DateAdd(DateInterval.Day, 1, determinedate)
        End While

    End Sub

    ''' <summary>
    ''' Loads this employee's leave entries that touch the month in dtp_Leavemonth and appends a
    ''' LeaveEntry to ArrLeaveDatelist for each day that falls inside one. The filter keeps a leave
    ''' that starts within the range, ends within it, or spans all of it, which together cover every
    ''' overlap.
    ''' </summary>
    Sub PopulateLeaveDataGrid()
        Dim tmpstartdate, tmpenddate, StrFilterExpression As String
        Dim determinedate As Date
        Dim ObjError As New ErrorObj

        objDataView = New DataView


        tmpstartdate = dtp_Leavemonth.Value.ToString("yyyy") + "-" + dtp_Leavemonth.Value.ToString("MM") + "-1"
        tmpenddate = DateAdd(DateInterval.Day, Date.DaysInMonth(dtp_Leavemonth.Value.Year, dtp_Leavemonth.Value.Month), CDate(tmpstartdate)).ToString("yyyy-MM-dd")
        StrFilterExpression = "EmployeeId=" & objEmployee.EmployeeId
        StrFilterExpression = StrFilterExpression & " and ((FromDate >= #" & tmpstartdate & "# and "
        StrFilterExpression = StrFilterExpression & " FromDate <= #" & tmpenddate & "#) or "
        StrFilterExpression = StrFilterExpression & " (ToDate >= #" & tmpstartdate & "# and "
        StrFilterExpression = StrFilterExpression & " ToDate <= #" & tmpenddate & "# ) or "
        StrFilterExpression = StrFilterExpression & " (FromDate <= #" & tmpstartdate & "# and "
        StrFilterExpression = StrFilterExpression & " ToDate >= #" & tmpenddate & "# ))  "

        Manage.LeaveEntryManagement.GetLeaveEntryDetailsWithFilterExperession(objDataView, Main.objLoginUser.CompanyIdList, Main.objLoginUser.AccessInvisible, StrFilterExpression, ObjError, " asc")

        determinedate = CDate(tmpstartdate)
        While determinedate < CDate(tmpenddate)
            Dim TempStr As String = ""
            ' When several leaves cover the same day, the first row of the filtered view is used.
            Dim dv As DataView = New DataView(objDataView.ToTable, " FromDate <= #" & determinedate.ToString("yyyy-MM-dd") & "# and ToDate >= #" & determinedate.ToString("yyyy-MM-dd") & "#", "", DataViewRowState.CurrentRows)

            If dv.Count > 0 Then
                ' Part-day statuses put a fraction sign before the short name, so a "HalfDay"
                ' leave with short name CL shows as ½CL; other statuses add nothing.
                If dv(0)("LeaveStatus") = "HalfDay" Then
                    TempStr = "½"
                ElseIf dv(0)("LeaveStatus") = "QuarterDay" Then
                    TempStr = "¼"
                ElseIf dv(0)("LeaveStatus") = "3/4Day" Then
                    TempStr = "¾"
                End If

                TempStr = TempStr & dv(0)("LeaveTypeSName")
                Dim objLeaveEntry As New LeaveEntry
                ' Cut back to the date part so it compares equal to the midnight dates
                ' LoadLeaveMonth steps through.
                objLeaveEntry.FromDate = CDate(determinedate.ToString("yyyy-MM-dd"))
                objLeaveEntry.LeaveTypeSName = TempStr
                ArrLeaveDatelist.Add(objLeaveEntry)
            End If
            determinedate = DateAdd(DateInterval.Day, 1, determinedate)
        End While
    End Sub

    ''' <summary>
    ''' Changing the month clears the grid and redraws it, then deselects the first cell the grid
    ''' selects on its own. ArrDatelist is not replaced here; PopulateDataGrid appends the new
    ''' month's days and LoadMonth finds them by date.
    ''' </summary>
    Private Sub dtp_Month_ValueChanged(sender As Object, e As EventArgs) Handles dtp_Month.ValueChanged
        If dg_Schedular.Rows.Count > 0 Then
            dg_Schedular.Rows.Clear()
        End If
        LoadMonth(dtp_Month)
        dg_Schedular.Rows(0).Cells(0).Selected = False
    End Sub

    ''' <summary>
    ''' Steps the shift calendar back one month; the ValueChanged handler does the redraw.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        dtp_Month.Value = DateAdd(DateInterval.Month, -1, dtp_Month.Value)
    End Sub

    ''' <summary>
    ''' Steps the shift calendar forward one month; the ValueChanged handler does the redraw.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        dtp_Month.Value = DateAdd(DateInterval.Month, 1, dtp_Month.Value)
    End Sub

    ''' <summary>
    ''' Fills the assign form's Fromdate and ToDate lists with the selected date runs, then redraws
    ''' from a fresh ArrDatelist after the dialog closes so newly assigned shifts show.
    ''' </summary>
    Private Sub CreateShiftToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreateShiftToolStripMenuItem.Click
        Dim FrmAssignShiftObj As New frmAssignShift
        GetDateForEmployeeShiftList(FrmAssignShiftObj.Fromdate, FrmAssignShiftObj.ToDate)
        FrmAssignShiftObj.AssignEmployeeId = objEmployee.EmployeeId
        FrmAssignShiftObj.ShowDialog()

        dg_Schedular.Refresh()
        ArrDatelist = New ArrayList
        LoadMonth(dtp_Month)
    End Sub

    ''' <summary>
    ''' Each selected run becomes one EmployeeShift for this employee with ShiftId 1 and type
    ''' "Shift". The loop stops at the first library error, so later runs are not added, and a
    ''' single message reports either that error or success.
    ''' </summary>
    Private Sub WeeklyOffToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WeeklyOffToolStripMenuItem.Click
        Dim ArrFromDate As New ArrayList
        Dim ArrToDate As New ArrayList

        GetDateForEmployeeShiftList(ArrFromDate, ArrToDate)
        For index = 0 To ArrFromDate.Count - 1
            Dim objEmployeeShift As New EmployeeShift
            objEmployeeShift.FromDate = CDate(ArrFromDate.Item(index))
            objEmployeeShift.ToDate = CDate(ArrToDate.Item(index))
            objEmployeeShift.ShiftId = 1
            objEmployeeShift.ShiftType = "Shift"
            objEmployeeShift.EmployeeList = New ArrayList
            objEmployeeShift.EmployeeList.Add(objEmployee.EmployeeId)
            Manage.EmployeeShiftManagement.AddEmployeeShift(objEmployeeShift, objError)
            If objError.Message <> "" Then
                Exit For

            End If
        Next
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("Weekly Off Added Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        ArrDatelist = New ArrayList
        LoadMonth(dtp_Month)
    End Sub

    ''' <summary>
    ''' Turns the selected cells of dg_Schedular into runs of consecutive days, adding each run's
    ''' first and last date to ArrFromDate and ArrToDate at the same index. Cells are read in
    ''' row-major order, which is calendar order, so a run can wrap from column 6 of one row to
    ''' column 0 of the next.
    ''' </summary>
    Private Sub GetDateForEmployeeShiftList(ByRef ArrFromDate As ArrayList, ByRef ArrToDate As ArrayList)
        Dim index_row, index_Col As Integer
        Dim tempdate As String
        Dim FromDate, ToDate As Date
        Dim IsSelected As Boolean

        index_Col = 0
        index_row = 0

        tempdate = ""
        ' Year and month prefix; each date is rebuilt from it and the number before the dash in
        ' the cell text.
        tempdate = dtp_Month.Value.ToString("yyyy-MM")
        IsSelected = False

        While index_row < dg_Schedular.RowCount

            index_Col = 0
            While index_Col < dg_Schedular.ColumnCount
                ' Empty cells, before day 1 or after the last day, are skipped.
                If dg_Schedular.Rows(index_row).Cells(index_Col).Value <> Nothing Then
                    If dg_Schedular.Rows(index_row).Cells(index_Col).Selected Then
                        FromDate = CDate(tempdate & "-" & (dg_Schedular.Rows(index_row).Cells(index_Col).Value.Split("-"))(0))
                        IsSelected = True
                    End If

                    ' Walks forward while cells stay selected, wrapping to the next row after
                    ' column 6, and stops at an unselected or empty cell. On the grid's last cell
                    ' it moves the column one past the end instead, so the check below still looks
                    ' one cell back.
                    While dg_Schedular.Rows(index_row).Cells(index_Col).Selected
                        If dg_Schedular.Rows(index_row).Cells(index_Col).Value = Nothing Then
                            Exit While
                        End If
                        If index_row + 1 = dg_Schedular.RowCount And index_Col + 1 = dg_Schedular.ColumnCount Then
                            index_Col = index_Col + 1
                            Exit While
                        Else
                            If index_Col + 1 <> dg_Schedular.ColumnCount Then
                                index_Col = index_Col + 1
                            Else
                                index_Col = 0
                                index_row = index_row + 1
                            End If
                        End If
                    End While
                End If

                ' The run ends at the cell just before the stop position: the previous column, or
                ' column 6 of the previous row when the walk wrapped to column 0. Days 3, 4 and 5
                ' selected in columns 2 to 4 of one row give FromDate day 3, the walk stops at
                ' column 5, and column 4 gives ToDate day 5.
                If IsSelected Then

                    If index_row + 1 = dg_Schedular.RowCount Then

                        If index_Col = 0 Then
                            If dg_Schedular.Rows(index_row - 1).Cells(6).Selected Then
                                ToDate = CDate(tempdate & "-" & (dg_Schedular.Rows(index_row - 1).Cells(6).Value.Split("-"))(0))
                                ArrFromDate.Add(FromDate)
                                ArrToDate.Add(ToDate)
                            End If
                        Else
                            If dg_Schedular.Rows(index_row).Cells(index_Col - 1).Selected Then
                                ToDate = CDate(tempdate & "-" & (dg_Schedular.Rows(index_row).Cells(index_Col - 1).Value.Split("-"))(0))
                                ArrFromDate.Add(FromDate)
                                ArrToDate.Add(ToDate)
                            End If
                        End If
                    Else

                        If index_Col = 0 Then
                            If dg_Schedular.Rows(index_row - 1).Cells(6).Selected Then
                                ToDate = CDate(tempdate & "-" & (dg_Schedular.Rows(index_row - 1).Cells(6).Value.Split("-"))(0))
                                ArrFromDate.Add(FromDate)
                                ArrToDate.Add(ToDate)
                            End If
                        Else
                            If dg_Schedular.Rows(index_row).Cells(index_Col - 1).Selected Then
                                ToDate = CDate(tempdate & "-" & (dg_Schedular.Rows(index_row).Cells(index_Col - 1).Value.Split("-"))(0))
                                ArrFromDate.Add(FromDate)
                                ArrToDate.Add(ToDate)
                            End If
                        End If
                    End If

                    ' Cleared so the next selected cell starts a new run.
                    IsSelected = False
                End If

                ' Also steps over the stop cell, which is not selected.
                index_Col = index_Col + 1
            End While

            index_row = index_row + 1
        End While
    End Sub

    ''' <summary>
    ''' Deletes the shift of one selected day. The cell text must have a non-empty part after the
    ''' dash, which days drawn from PopulateDataGrid have only when a shift was found, so a cell
    ''' reading 07- is refused.
    ''' </summary>
    Private Sub DeleteShiftToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteShiftToolStripMenuItem.Click
        Dim tempdate As Date

        If dg_Schedular.SelectedCells.Count > 1 Then
            MessageBox.Show("You can't Delete multiple shift at a time.Please Select Single Cell.", "Select Single Shift", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            Exit Sub
        ElseIf dg_Schedular.SelectedCells.Count = 1 AndAlso dg_Schedular.SelectedCells(0).Value <> Nothing Then
            str = CStr(dg_Schedular.SelectedCells(0).Value)
            If str.Split("-")(1) <> "" Then
                ' The date is rebuilt from the shown month and the day number before the dash.
                tempdate = CDate(dtp_Month.Value.ToString("yyyy-MM") & "-" & str.Split("-")(0) & ",")
            Else
                MessageBox.Show("No Shift Exists no Selected Cell.", "Select Single Shift", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

        Else
            MessageBox.Show("No Shift Exists no Selected Cell.", "Select Single Shift", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Manage.EmployeeShiftManagement.DeleteEmployeeShiftByEmployeeIdandDate(objEmployee.EmployeeId, tempdate, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show("Employee Shift Delete Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' A fresh list makes the redraw show only the data fetched after the delete.
            ArrDatelist = New ArrayList
            LoadMonth(dtp_Month)
        End If
    End Sub

    ''' <summary>
    ''' Opens the leave entry form in assign mode for this employee alone; the leave grid is redrawn
    ''' from a fresh list only when that form reports a change through IsDirty.
    ''' </summary>
    Private Sub btn_assign_Click(sender As Object, e As EventArgs) Handles btn_assign.Click
        Dim objFrmUpdateLeaveEntry As New frmUpadeLeaveEntry
        objFrmUpdateLeaveEntry.btn_update.Text = "Assign"
        objFrmUpdateLeaveEntry.txt_EmployeeName.Text = objEmployee.EmployeeName
        objFrmUpdateLeaveEntry.objLeaveEntry = New LeaveEntry
        objFrmUpdateLeaveEntry.objLeaveEntry.EmployeeList = New ArrayList
        objFrmUpdateLeaveEntry.objLeaveEntry.EmployeeList.Add(objEmployee.EmployeeId)
        objFrmUpdateLeaveEntry.Owner = Me
        objFrmUpdateLeaveEntry.ShowDialog()
        If objFrmUpdateLeaveEntry.IsDirty = True Then
            ArrLeaveDatelist = New ArrayList
            LoadLeaveMonth(dtp_Leavemonth)
        End If
    End Sub

    ''' <summary>
    ''' Deletes the leave on the selected leave-grid day. Only cells with text after the dash hold a
    ''' leave, since days without leave show the bare day number. Any exception, such as having no
    ''' selected cell, ends the handler with no message.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        Dim tempdate As Date

        Try
            If DataGridView1.SelectedCells(0).Value <> Nothing Then
                str = CStr(DataGridView1.SelectedCells(0).Value)
                If str.Split("-").Length > 1 AndAlso str.Split("-")(1) <> "" Then
                    tempdate = CDate(dtp_Leavemonth.Value.ToString("yyyy-MM") & "-" & str.Split("-")(0) & ",")
                Else
                    MessageBox.Show("No Leave Exists no Selected Cell.", "Select Single Shift", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

            Else
                MessageBox.Show("No Leave Exists no Selected Cell.", "Select Single Shift", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Manage.LeaveEntryManagement.DeleteEmployeeLeaveByEmployeeIdandDate(objEmployee.EmployeeId, tempdate, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                MessageBox.Show("Employee Leave Deleted Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)

                ArrLeaveDatelist = New ArrayList
                LoadLeaveMonth(dtp_Leavemonth)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Steps the leave calendar back one month; dtp_Leavemonth_ValueChanged redraws it.
    ''' </summary>
    Private Sub btn_preMonth_Click(sender As Object, e As EventArgs) Handles btn_preMonth.Click
        dtp_Leavemonth.Value = DateAdd(DateInterval.Month, -1, dtp_Leavemonth.Value)
    End Sub

    ''' <summary>
    ''' Steps the leave calendar forward one month; dtp_Leavemonth_ValueChanged redraws it.
    ''' </summary>
    Private Sub btn_nextMonth_Click(sender As Object, e As EventArgs) Handles btn_nextMonth.Click
        dtp_Leavemonth.Value = DateAdd(DateInterval.Month, 1, dtp_Leavemonth.Value)
    End Sub

    ''' <summary>
    ''' Same redraw as dtp_Month_ValueChanged, for the leave grid and ArrLeaveDatelist.
    ''' </summary>
    Private Sub dtp_Leavemonth_ValueChanged(sender As Object, e As EventArgs) Handles dtp_Leavemonth.ValueChanged
        If DataGridView1.Rows.Count > 0 Then
            DataGridView1.Rows.Clear()
        End If
        LoadLeaveMonth(dtp_Leavemonth)
        DataGridView1.Rows(0).Cells(0).Selected = False
    End Sub


    ''' <summary>
    ''' Stamps the entry with the IP address from CommonFunctions, the current local time as
    ''' yyyy-MM-dd HH:mm:ss and a fixed form name; callers set user, operation and outcome before
    ''' calling and save the entry afterwards.
    ''' </summary>
    Private Sub GenerateAuditLog(ByRef objAuditLog As AuditLogs)
        Dim tempIp As String = CommonFunctions.GetIpAddress()
        objAuditLog.IPAddress = tempIp
        objAuditLog.LogDateTime = Date.Now.ToString("yyyy-MM-dd HH:mm:ss")
        objAuditLog.URLDetail = "Employee Form"
    End Sub
End Class
