Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Utilities
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
#Region "Public Functions"
    ''' <summary>
    ''' Recomputes the enabled state of every permission-controlled menu item and toolbar button. It
    ''' uses the licence limits in ObjMasterSettings and the signed-in user's PermissionNameList.
    ''' objLoginUser must be set before this runs.
    ''' </summary>
    Private Sub EnableDisableMenu()

        ' Both counters are passed to GetEmployeeAndDeviceCount and then read only in the licence
        ' test below, which runs after the error check, so a failed load never reaches that test.
        Dim Employeecount As Integer = 0
        Dim Devicecount As Integer = 0
        Dim objErrorObj As New ErrorObj
        ' Both loads share one ErrorObj, and its message is checked only once after both calls.
        Call EmployeeManagement.GetEmployeeAndDeviceCount(Employeecount, Devicecount, objErrorObj)
        ' ObjMasterSettings is passed here before any of its fields are read. The licence limits,
        ' DatabaseType and, later in UpdateStatus, Version and IsFixedShift all come from this
        ' object.
        MasterSettingsManagement.GetMasterSettingsDetails(ObjMasterSettings, objErrorObj, True)
        ' On error the method returns before touching any item, so menus keep whatever state they
        ' had before.
        If Not objErrorObj.Message = "" Then
            ' The box is modal and Exit Sub returns to the caller. Logoff goes on to call
            ' UpdateStatus even after an error here, so the status bar is still refreshed while
            ' the menus keep their earlier state.
            MessageBox.Show(objErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Either count above its licensed limit puts Reports and Utilities into the restricted
        ' path. For example, LEmployees 100 with 120 employees stored disables both menus even if
        ' LDevices is not exceeded. VB's Or evaluates both comparisons.
        If ObjMasterSettings.LEmployees < Employeecount Or ObjMasterSettings.LDevices < Devicecount Then
            ' Reports and Utilities are looked up by name in MenuStrip1.Items. The string indexer
            ' yields Nothing for an unknown name, so renaming either top-level item in the
            ' designer makes this line throw.
            MenuStrip1.Items("ReportsToolStripMenuItem").Enabled = False
            MenuStrip1.Items("UtilitiesToolStripMenuItem").Enabled = False

            ' Zero for both limits means any stored employee or device already exceeds them, so
            ' this branch is reached. Here Reports still follows the GenerateReports permission
            ' and Utilities stays enabled. For example, limits 0 and 0 with 5 employees and 2
            ' devices leaves both menus usable.
            If ObjMasterSettings.LEmployees = 0 And ObjMasterSettings.LDevices = 0 Then
                ' Zero-limit trace: LEmployees 0 and LDevices 0 with 3 employees make 0 < 3 true,
                ' so the outer test passes. Both limits then equal 0, which lands here, and the
                ' user's GenerateReports permission decides Reports.
                If objLoginUser.PermissionNameList.Contains("GenerateReports") Then
                    MenuStrip1.Items("ReportsToolStripMenuItem").Enabled = True
                Else
                    MenuStrip1.Items("ReportsToolStripMenuItem").Enabled = False
                End If
                ' With both limits at zero, Utilities is switched on for every user, with no
                ' permission check, just as in the within-limit branch.
                MenuStrip1.Items("UtilitiesToolStripMenuItem").Enabled = True
            Else
                ' Non-zero limits that are exceeded reach this branch. For example, LEmployees 50
                ' and LDevices 5 with 60 employees and 3 devices give 50 < 60 true. One limit is
                ' non-zero, so both menus are disabled whatever the permissions.
                MenuStrip1.Items("ReportsToolStripMenuItem").Enabled = False
                MenuStrip1.Items("UtilitiesToolStripMenuItem").Enabled = False
            End If
            ' This check runs last in the over-limit path, so it overrides the result above. With
            ' LDevices at 990 or more, both menus are enabled even without GenerateReports. Moving
            ' it above the zero-limit check would let that check undo it.
            If ObjMasterSettings.LDevices >= 990 Then
                ' For example, LEmployees 10 and LDevices 1000 with 200 employees: 10 < 200 sends
                ' control to the over-limit path. LEmployees is not 0, so the else branch disables
                ' both menus, and this block then enables them again.
                MenuStrip1.Items("ReportsToolStripMenuItem").Enabled = True
                MenuStrip1.Items("UtilitiesToolStripMenuItem").Enabled = True
            End If
        Else
            ' Within-limit trace: LEmployees 100 and LDevices 10 with 80 employees and exactly 10
            ' devices. Both 100 < 80 and 10 < 10 are false, so counts equal to a limit stay here
            ' and Reports follows GenerateReports.
            If objLoginUser.PermissionNameList.Contains("GenerateReports") Then
                MenuStrip1.Items("ReportsToolStripMenuItem").Enabled = True
            Else
                MenuStrip1.Items("ReportsToolStripMenuItem").Enabled = False
            End If
            ' Utilities is enabled on this path with no permission check. Only the over-limit
            ' branch with non-zero limits below 990 devices ever disables it.
            MenuStrip1.Items("UtilitiesToolStripMenuItem").Enabled = True
        End If

        ' The provider name starts as "sqloledb" and goes through GetSQLProviderType before the
        ' comparison below.
        Dim SQLProvider = "sqloledb"
        ' The variable is handed to GetSQLProviderType, and the comparison on the next statement
        ' uses whatever value it holds after that call, not necessarily the initial literal.
        CommonFunctions.GetSQLProviderType(SQLProvider)
        ' Backup is offered only when the database is neither the SQL Server provider nor Oracle,
        ' and then only with the BackUpDatabase permission.
        If ObjMasterSettings.DatabaseType = SQLProvider Or ObjMasterSettings.DatabaseType = "OraOLEDB.Oracle" Then
            ' The comparison is an exact string match under VB's default binary Option Compare. A
            ' DatabaseType differing only in letter case from either provider string falls through
            ' to the permission check.
            BackUpDatabaseToolStripMenuItem.Enabled = False
        Else
            ' On the remaining database types, the BackUpDatabase permission alone decides whether
            ' frmBackupDB can be opened from this item.
            If objLoginUser.PermissionNameList.Contains("BackUpDatabase") Then
                BackUpDatabaseToolStripMenuItem.Enabled = True
            Else
                BackUpDatabaseToolStripMenuItem.Enabled = False
            End If
        End If

        ' Each permission drives both the menu item and its toolbar button, so the two entry
        ' points stay in step. A screen reachable from both must be switched in both places.
        ' Permission names are matched as exact strings.
        If objLoginUser.PermissionNameList.Contains("ViewUsers") Then
            ' Both entry points open frmUsers modally, through UsersToolStripMenuItem_Click and
            ' ToolStripButtonUser_Click. Leaving either one enabled would keep the screen
            ' reachable.
            UsersToolStripMenuItem.Enabled = True
            ToolStripButtonUser.Enabled = True
        Else
            ToolStripButtonUser.Enabled = False
            UsersToolStripMenuItem.Enabled = False
        End If
        ' ViewCompanies gates the two routes to frmCompany, the menu item and the toolbar button,
        ' whose handlers are identical.
        If objLoginUser.PermissionNameList.Contains("ViewCompanies") Then
            CompanyDetailsToolStripMenuItem.Enabled = True
            ToolStripButtonCompanyDetails.Enabled = True
        Else
            CompanyDetailsToolStripMenuItem.Enabled = False
            ToolStripButtonCompanyDetails.Enabled = False
        End If
        ' ManageWorkCode has no toolbar counterpart, so only the menu item is switched.
        If objLoginUser.PermissionNameList.Contains("ManageWorkCode") Then
            ManageWorkcodeToolStripMenuItem.Enabled = True
        Else
            ManageWorkcodeToolStripMenuItem.Enabled = False
        End If
        ' ManageCanteen likewise switches a single menu item, with no toolbar button to keep in
        ' step.
        If objLoginUser.PermissionNameList.Contains("ManageCanteen") Then
            CanteenMenuItemsToolStripMenuItem.Enabled = True
        Else
            CanteenMenuItemsToolStripMenuItem.Enabled = False
        End If
        ' Both the Departments menu item and its toolbar button open frmDepartments modally, so
        ' they share this permission.
        If objLoginUser.PermissionNameList.Contains("ViewDepartments") Then
            DepartmentsToolStripMenuItem.Enabled = True
            ToolStripButtonDepartments.Enabled = True
        Else
            DepartmentsToolStripMenuItem.Enabled = False
            ToolStripButtonDepartments.Enabled = False
        End If
        ' ViewEmpCategories gates frmCategory from both the menu and the toolbar.
        If objLoginUser.PermissionNameList.Contains("ViewEmpCategories") Then
            CategoryToolStripMenuItem.Enabled = True
            ToolStripButtonEmpCategory.Enabled = True
        Else
            CategoryToolStripMenuItem.Enabled = False
            ToolStripButtonEmpCategory.Enabled = False
        End If

        ' ViewShifts also governs the shift rotation masters item, which UpdateStatus does not
        ' touch.
        If objLoginUser.PermissionNameList.Contains("ViewShifts") Then
            ' These shift items are written again by UpdateStatus, which runs after this method in
            ' Logoff. The final state therefore also depends on IsFixedShift.
            ShiftDetailsToolStripMenuItem.Enabled = True
            ToolStripButtonShiftDetails.Enabled = True
            ShiftRotationMastersToolStripMenuItem.Enabled = True
        Else
            ShiftDetailsToolStripMenuItem.Enabled = False
            ToolStripButtonShiftDetails.Enabled = False
            ShiftRotationMastersToolStripMenuItem.Enabled = False
        End If

        ' UpdateStatus rewrites these two items as well: from the same permission outside
        ' fixed-shift mode, and as disabled inside it.
        If objLoginUser.PermissionNameList.Contains("ViewShiftCalendars") Then
            ShiftCalendarsToolStripMenuItem.Enabled = True
            ToolStripButtonshiftCalender.Enabled = True
        Else
            ShiftCalendarsToolStripMenuItem.Enabled = False
            ToolStripButtonshiftCalender.Enabled = False
        End If

        ' ViewHolidays switches both routes to frmHolidays.
        If objLoginUser.PermissionNameList.Contains("ViewHolidays") Then
            HolidaysToolStripMenuItem.Enabled = True
            ToolStripButtonPublicHoliday.Enabled = True
        Else
            HolidaysToolStripMenuItem.Enabled = False
            ToolStripButtonPublicHoliday.Enabled = False
        End If

        ' Both the menu item and the button open a new maximized frmEmployees MDI child, so they
        ' share one permission.
        If objLoginUser.PermissionNameList.Contains("ViewEmployees") Then
            EmployeeToolStripMenuItem.Enabled = True
            ToolStripButtonEmployeeDetails.Enabled = True
        Else
            EmployeeToolStripMenuItem.Enabled = False
            ToolStripButtonEmployeeDetails.Enabled = False
        End If
        ' ViewLeaveTypes gates frmLeavesType from both the menu and the toolbar.
        If objLoginUser.PermissionNameList.Contains("ViewLeaveTypes") Then
            LeaveTypesToolStripMenuItem.Enabled = True
            ToolStripButtonLeaveTypes.Enabled = True
        Else
            LeaveTypesToolStripMenuItem.Enabled = False
            ToolStripButtonLeaveTypes.Enabled = False
        End If

        ' UpdateStatus sets these two items again afterwards, so in fixed-shift mode they end up
        ' disabled even when the user holds ViewDepartmentShifts.
        If objLoginUser.PermissionNameList.Contains("ViewDepartmentShifts") Then
            DepartmentShiftsToolStripMenuItem.Enabled = True
            ToolStripButtonDepartmentShift.Enabled = True
        Else
            DepartmentShiftsToolStripMenuItem.Enabled = False
            ToolStripButtonDepartmentShift.Enabled = False
        End If

        ' Three items hang on ViewEmployeeShifts here, and UpdateStatus sets the same three again
        ' from the same permission or disables them in fixed-shift mode.
        If objLoginUser.PermissionNameList.Contains("ViewEmployeeShifts") Then
            EmployeeShiftsToolStripMenuItem.Enabled = True
            ToolStripButtonEmployeeShiftDetails.Enabled = True
            EmployeeShiftScheduleToolStripMenuItem.Enabled = True
        Else
            EmployeeShiftsToolStripMenuItem.Enabled = False
            ToolStripButtonEmployeeShiftDetails.Enabled = False
            EmployeeShiftScheduleToolStripMenuItem.Enabled = False
        End If

        ' ViewLeaveEntries covers both routes that open frmLeaveEntries as an MDI child.
        If objLoginUser.PermissionNameList.Contains("ViewLeaveEntries") Then
            LeaveEntriesToolStripMenuItem.Enabled = True
            ToolStripButtonLeaveEntries.Enabled = True
        Else
            LeaveEntriesToolStripMenuItem.Enabled = False
            ToolStripButtonLeaveEntries.Enabled = False
        End If
        ' The menu item and button gated here both open frmSpecialOffEntries captioned "OutDoor
        ' Entries", hence the outdoor permission name.
        If objLoginUser.PermissionNameList.Contains("ViewOutDoorEntries") Then
            SpecialEntriesToolStripMenuItem.Enabled = True
            ToolStripButtonSpecialoffEntries.Enabled = True
        Else
            SpecialEntriesToolStripMenuItem.Enabled = False
            ToolStripButtonSpecialoffEntries.Enabled = False
        End If
        ' ViewLogRecords controls both routes into frmDeviceLogs.
        If objLoginUser.PermissionNameList.Contains("ViewLogRecords") Then
            LogRecordsToolStripMenuItem.Enabled = True
            ToolStripButtonLogRecords.Enabled = True
        Else
            LogRecordsToolStripMenuItem.Enabled = False
            ToolStripButtonLogRecords.Enabled = False
        End If
        ' Both items open frmMasterDetails. Only the menu handler refreshes the status afterwards,
        ' so this permission decides which of the two routes a user has.
        If objLoginUser.PermissionNameList.Contains("MasterSettings") Then
            MasterSettingsToolStripMenuItem.Enabled = True
            ToolStripButtonMasterSettings.Enabled = True
        Else
            MasterSettingsToolStripMenuItem.Enabled = False
            ToolStripButtonMasterSettings.Enabled = False
        End If
        'Mail Settings
        If objLoginUser.PermissionNameList.Contains("MailSettings") Then
            ' The SMS settings item is tied to the MailSettings permission, so the two settings
            ' screens are always enabled or disabled together.
            MailSettingsToolStripMenuItem.Enabled = True
            SMSSettingsToolStripMenuItem13.Enabled = True
        Else
            MailSettingsToolStripMenuItem.Enabled = False
            SMSSettingsToolStripMenuItem13.Enabled = False
        End If

        'OT Register
        If objLoginUser.PermissionNameList.Contains("OTRegister") Then
            ' OTRegister switches only the menu item that opens frmOTRegister as an MDI child.
            OTRegisterToolStripMenuItem.Enabled = True
        Else
            OTRegisterToolStripMenuItem.Enabled = False
        End If

        ' LeaveSummary enables viewing and exporting together. A user cannot hold one without the
        ' other.
        If objLoginUser.PermissionNameList.Contains("LeaveSummary") Then
            LeaveSummaryToolStripMenuItem.Enabled = True
            ExportLeaveSummaryToolStripMenuItem.Enabled = True
        Else
            LeaveSummaryToolStripMenuItem.Enabled = False
            ExportLeaveSummaryToolStripMenuItem.Enabled = False
        End If

        ' AttendanceLogs gates the item that opens frmAttLogs.
        If objLoginUser.PermissionNameList.Contains("AttendanceLogs") Then
            AttLogsToolStripMenuItem.Enabled = True
        Else
            AttLogsToolStripMenuItem.Enabled = False
        End If


        ' AttendanceRegister gates the item that opens frmAttendanceRegister.
        If objLoginUser.PermissionNameList.Contains("AttendanceRegister") Then
            AttendanceRegisterToolStripMenuItem.Enabled = True
        Else
            AttendanceRegisterToolStripMenuItem.Enabled = False
        End If


        ' DeviceManagement covers downloading, status logs and all multi-device and USB user
        ' transfers.
        If objLoginUser.PermissionNameList.Contains("DeviceManagement") Then
            ' All six device and USB items share this one permission, so a user with
            ' DeviceManagement gets every transfer direction and cannot be limited to downloading
            ' only.
            DownloadToolStripMenuItem.Enabled = True
            DeviceStatusLogsToolStripMenuItem.Enabled = True
            UploadUsersToMultipleDeviceToolStripMenuItem.Enabled = True
            DeleteUsersFromMultipleDeviceToolStripMenuItem.Enabled = True
            ImportUsersFromUSBToolStripMenuItem.Enabled = True
            ExportUsersToUSBToolStripMenuItem.Enabled = True
        Else
            DownloadToolStripMenuItem.Enabled = False
            DeviceStatusLogsToolStripMenuItem.Enabled = False
            UploadUsersToMultipleDeviceToolStripMenuItem.Enabled = False
            DeleteUsersFromMultipleDeviceToolStripMenuItem.Enabled = False
            ImportUsersFromUSBToolStripMenuItem.Enabled = False
            ExportUsersToUSBToolStripMenuItem.Enabled = False
        End If

        ' BackupRestoreOldLogs also governs the parallel database export item.
        If objLoginUser.PermissionNameList.Contains("BackupRestoreOldLogs") Then
            ' Backing up and clearing logs and restoring them are granted together with the
            ' parallel export under a single permission.
            BackAndClearLogRecordsToolStripMenuItem.Enabled = True
            RestoreLogRecordsToolStripMenuItem.Enabled = True
            ParallelDatabaseExportToolStripMenuItem.Enabled = True
        Else
            BackAndClearLogRecordsToolStripMenuItem.Enabled = False
            RestoreLogRecordsToolStripMenuItem.Enabled = False
            ParallelDatabaseExportToolStripMenuItem.Enabled = False
        End If


        ' ImportEmployees covers the import menu item and both import toolstrip entries.
        If objLoginUser.PermissionNameList.Contains("ImportEmployees") Then
            ' All three import routes end in frmImportEmployees, two of them through the toolstrip
            ' with ImportOtherDetails set, so they are switched as a group.
            ImportEmployeesToolStripMenuItem.Enabled = True
            ToolStripImportEmpOtherDetails.Enabled = True
            ToolStripimportFromeTimeTrack.Enabled = True
        Else
            ImportEmployeesToolStripMenuItem.Enabled = False
            ToolStripImportEmpOtherDetails.Enabled = False
            ToolStripimportFromeTimeTrack.Enabled = False
        End If
        ' ExportEmployees covers both frmExportEmployees routes, the plain menu item and the
        ' toolstrip entry that sets ExportOtherDEtails.
        If objLoginUser.PermissionNameList.Contains("ExportEmployees") Then
            ExportEmployeesToolStripMenuItem.Enabled = True
            ToolStripExportEmpOtherDetails4.Enabled = True
        Else
            ExportEmployeesToolStripMenuItem.Enabled = False
            ToolStripExportEmpOtherDetails4.Enabled = False
        End If
        ' Only PayrollToolStripMenuItem is switched. None of the payroll handlers in this class
        ' checks the permission itself.
        If objLoginUser.PermissionNameList.Contains("PayrollManagement") Then
            PayrollToolStripMenuItem.Enabled = True
        Else
            PayrollToolStripMenuItem.Enabled = False
        End If
        'Audit Logs
        If objLoginUser.PermissionNameList.Contains("AuditLogs") Then
            ' AuditLogs is the last permission applied. Any item not named in this method keeps
            ' its designer state whatever the user's role.
            AuditLogsToolStripMenuItem.Enabled = True
        Else
            AuditLogsToolStripMenuItem.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Ends the session and makes the user sign in again inside this same window, then rebuilds
    ''' menus and the status bar for the new user.
    ''' </summary>
    Private Sub Logoff()
        'Close all child window
        Dim ChildForm As Form
        ' MdiChildren returns an array built at the call, so closing children inside the loop does
        ' not disturb the iteration. A child that cancels its own closing stays open.
        For Each ChildForm In Me.MdiChildren
            ChildForm.Close()
        Next
        ' Child forms are closed before the database is unloaded and the user cleared, so no open
        ' screen is left working against the old session.
        DatabaseConnection.UnloadDB(True)
        ' From here until frmLogin sets it again, objLoginUser is Nothing. Anything that reads it
        ' during the dialog, such as UpdateStatus, would throw.
        objLoginUser = Nothing
        ' A new frmLogin is created on every log-off, owned by the main window, so it stays above
        ' it while the user signs in.
        Dim objLogin As New frmLogin
        objLogin.Owner = Me
        ' The dialog is modal, so menu state is rebuilt only after it returns. Both calls below
        ' read objLoginUser and rely on frmLogin having set it again.
        objLogin.ShowDialog()
        ' EnableDisableMenu must run before UpdateStatus. UpdateStatus overrides the shift items
        ' for fixed-shift mode, and calling them the other way round would re-enable those items
        ' from permissions alone.
        EnableDisableMenu()
        ' UpdateStatus also stamps the login time, so the status bar shows when this new sign-in
        ' finished, not when the application started.
        UpdateStatus()

    End Sub
#End Region

#Region "Form Component"
    ''' <summary>
    ''' Modal with the main window as owner, so the main window is blocked until the dialog closes.
    ''' </summary>
    Private Sub UsersToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UsersToolStripMenuItem.Click
        ' A fresh frmUsers is created on each click. Nothing from an earlier visit is kept on the
        ' main form.
        Dim Users As New frmUsers
        Users.Owner = Me
        Users.ShowDialog()
    End Sub

    Private Sub LogOffToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogOffToolStripMenuItem.Click
        ' The menu item and ToolStripButtonLogOff both route through Logoff, so the close, unload
        ' and re-login sequence lives in one place.
        Call Logoff()
    End Sub

    Private Sub ChangePasswordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangePasswordToolStripMenuItem.Click
        ' frmChangePassword is owned and modal. No menu state is recomputed after it closes, since
        ' a password change does not touch permissions here.
        Dim ChangePassword As New frmChangePassword
        ChangePassword.Owner = Me
        ChangePassword.ShowDialog()
    End Sub
    ''' <summary>
    ''' Refreshes the status bar and title from the current user and ObjMasterSettings. It also
    ''' re-applies the shift menu items according to IsFixedShift. objLoginUser must not be Nothing.
    ''' </summary>
    Private Sub UpdateStatus()
        ' The login time is the local time at the call, shown in 12-hour format with an AM/PM
        ' marker.
        stlbl_LoginTime.Text = Now.ToString("dd MMM yyyy hh:mm tt")
        ' The login name and role come straight from objLoginUser, which Logoff requires frmLogin
        ' to have set again before this runs.
        stlbl_LoginUser.Text = objLoginUser.Login
        stlbl_Role.Text = objLoginUser.RoleName
        ' The title is a fixed prefix joined with ObjMasterSettings.Version using +. Both operands
        ' are strings, so this is plain concatenation.
        Me.Text = "torraNia " + ObjMasterSettings.Version
        ' Outside fixed-shift mode the shift items follow the same permissions as in
        ' EnableDisableMenu. ShiftGroups and EmployeeShiftScheduler are set only in this method.
        If ObjMasterSettings.IsFixedShift = False Then
            ' The first three shift blocks below repeat EnableDisableMenu's permission logic so
            ' that the non-fixed-shift state is rebuilt on its own, for example after the master
            ' settings dialog.
            If objLoginUser.PermissionNameList.Contains("ViewShifts") Then
                ShiftDetailsToolStripMenuItem.Enabled = True
                ToolStripButtonShiftDetails.Enabled = True
                ' ShiftGroups is enabled only outside fixed-shift mode and only with ViewShifts.
                ' The fixed-shift branch below does not list it, so it keeps its previous state
                ' there.
                ShiftGroupsToolStripMenuItem.Enabled = True
            Else

                ShiftDetailsToolStripMenuItem.Enabled = False
                ToolStripButtonShiftDetails.Enabled = False
                ShiftGroupsToolStripMenuItem.Enabled = False
            End If

            ' Same rule as in EnableDisableMenu, repeated so that switching out of fixed-shift
            ' mode restores these items without a log-off.
            If objLoginUser.PermissionNameList.Contains("ViewDepartmentShifts") Then
                DepartmentShiftsToolStripMenuItem.Enabled = True
                ToolStripButtonDepartmentShift.Enabled = True
            Else
                DepartmentShiftsToolStripMenuItem.Enabled = False
                ToolStripButtonDepartmentShift.Enabled = False
            End If
            ' The shift scheduler item is gated by GenerateReports, not by a shift permission.
            If objLoginUser.PermissionNameList.Contains("GenerateReports") Then
                ' For example, a user holding ViewShifts but not GenerateReports gets shift
                ' details enabled but the scheduler item disabled.
                EmployeeShiftSchedulerToolStripMenuItem.Enabled = True
            Else
                EmployeeShiftSchedulerToolStripMenuItem.Enabled = False

            End If
            ' This repeats the three-item block from EnableDisableMenu, so both methods must
            ' change together if the item list changes.
            If objLoginUser.PermissionNameList.Contains("ViewEmployeeShifts") Then
                EmployeeShiftsToolStripMenuItem.Enabled = True
                ToolStripButtonEmployeeShiftDetails.Enabled = True
                EmployeeShiftScheduleToolStripMenuItem.Enabled = True
            Else
                EmployeeShiftsToolStripMenuItem.Enabled = False
                ToolStripButtonEmployeeShiftDetails.Enabled = False
                EmployeeShiftScheduleToolStripMenuItem.Enabled = False
            End If

            ' ViewShiftCalendars is applied to the same two items as in EnableDisableMenu.
            If objLoginUser.PermissionNameList.Contains("ViewShiftCalendars") Then
                ShiftCalendarsToolStripMenuItem.Enabled = True
                ToolStripButtonshiftCalender.Enabled = True
            Else
                ShiftCalendarsToolStripMenuItem.Enabled = False
                ToolStripButtonshiftCalender.Enabled = False
            End If
        Else
            ' In fixed-shift mode every shift screen is disabled whatever the user's permissions
            ' are. This undoes what EnableDisableMenu set for these items.
            ShiftDetailsToolStripMenuItem.Enabled = False
            ' Only the ten items listed here are forced off. ShiftRotationMasters and ShiftGroups
            ' are not touched in fixed-shift mode.
            ShiftCalendarsToolStripMenuItem.Enabled = False
            EmployeeShiftsToolStripMenuItem.Enabled = False
            DepartmentShiftsToolStripMenuItem.Enabled = False
            EmployeeShiftScheduleToolStripMenuItem.Enabled = False
            ToolStripButtonShiftDetails.Enabled = False
            ToolStripButtonDepartmentShift.Enabled = False
            ToolStripButtonEmployeeShiftDetails.Enabled = False
            ToolStripButtonshiftCalender.Enabled = False
            ' The scheduler is disabled here even for users holding GenerateReports, because
            ' fixed-shift mode takes precedence over that permission.
            EmployeeShiftSchedulerToolStripMenuItem.Enabled = False
        End If
    End Sub
    Private Sub CompanyDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompanyDetailsToolStripMenuItem.Click
        ' frmCompany is shown modally with the main form as owner, the same as the toolbar route.
        Dim objCompany As New frmCompany
        objCompany.Owner = Me
        objCompany.ShowDialog()
    End Sub
    Private Sub MasterSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MasterSettingsToolStripMenuItem.Click
        ' A new settings dialog is created per click. Changes it makes only reach the status bar
        ' through the UpdateStatus call after it returns.
        Dim objfrmMasterDetails As New frmMasterDetails
        objfrmMasterDetails.Owner = Me
        objfrmMasterDetails.ShowDialog()
        ' The status bar, title and shift items are re-applied after the settings dialog closes,
        ' so they reflect ObjMasterSettings without a log-off. The licence-based menu checks are
        ' not re-run here.
        UpdateStatus()
    End Sub

    Private Sub MailSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MailSettingsToolStripMenuItem.Click
        ' The object initializer sets Owner before ShowDialog runs, which is equivalent to the
        ' separate Owner assignment used elsewhere.
        Dim frm As New frmMailSettings With {.Owner = Me}
        frm.ShowDialog()
    End Sub

    Private Sub BackUpDatabaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackUpDatabaseToolStripMenuItem.Click
        ' The menu item that leads here is enabled only when the database type check and
        ' BackUpDatabase in EnableDisableMenu both allowed it.
        Dim frm As New frmBackupDB With {.Owner = Me}
        frm.ShowDialog()
    End Sub

    Private Sub FolderPathForEmployeePhotoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FolderPathForEmployeePhotoToolStripMenuItem.Click
        ' The caption is set in the initializer. frmFolderPath takes its heading from the caller,
        ' with no value of its own chosen here.
        Dim frm As New frmFolderPath With {.Owner = Me, .Text = "Employee Photo Path"}
        ' The text box is filled from ObjMasterSettings as last loaded, so a photo path changed
        ' elsewhere shows here only after settings are reloaded.
        frm.txt_path.Text = ObjMasterSettings.EmployeePhotoPath
        frm.ShowDialog()
    End Sub
    Private Sub ShiftDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShiftDetailsToolStripMenuItem.Click
        ' Modal frmShifts, the same as ToolStripButtonShiftDetails_Click. Both are gated by
        ' ViewShifts.
        Dim objfrmShift As New frmShifts
        objfrmShift.Owner = Me
        objfrmShift.ShowDialog()
    End Sub
    Private Sub CategoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CategoryToolStripMenuItem.Click
        ' frmCategory is shown modally, so the user must close it before using the main window
        ' again.
        Dim objfrmCategory As New frmCategory
        objfrmCategory.Owner = Me
        objfrmCategory.ShowDialog()
    End Sub
    Private Sub HolidaysToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HolidaysToolStripMenuItem.Click
        ' The holiday screen opens as an owned modal dialog.
        Dim objfrmHolidays As New frmHolidays
        objfrmHolidays.Owner = Me
        objfrmHolidays.ShowDialog()
    End Sub
    ''' <summary>
    ''' Opens a new MDI child on every click, and an already open employee window is not reused.
    ''' </summary>
    Private Sub EmployeeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeToolStripMenuItem.Click
        ' MdiParent is set before Show, so the window opens inside the main window's MDI client
        ' and is closed by Logoff's child loop.
        Dim frmEmployees As New frmEmployees
        frmEmployees.MdiParent = Me
        frmEmployees.Show()
        ' Going through Normal first makes the following Maximized assignment a real state change,
        ' so the child is laid out maximized inside the MDI client.
        frmEmployees.WindowState = Windows.Forms.FormWindowState.Normal
        frmEmployees.WindowState = Windows.Forms.FormWindowState.Maximized
    End Sub
    Private Sub LeaveTypesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LeaveTypesToolStripMenuItem.Click
        ' frmLeavesType is modal here, unlike the entry screens, which open as MDI children.
        Dim objfrmLeavesType As New frmLeavesType
        objfrmLeavesType.Owner = Me
        objfrmLeavesType.ShowDialog()
    End Sub
    Private Sub DepartmentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DepartmentsToolStripMenuItem.Click
        ' Departments open modally with the main form as owner.
        Dim objfrmDepartments As New frmDepartments
        objfrmDepartments.Owner = Me
        objfrmDepartments.ShowDialog()
    End Sub
    Private Sub ShiftCalendarsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShiftCalendarsToolStripMenuItem.Click
        ' frmShiftCalendars is modal and owned. ToolStripButtonshiftCalender_Click does the same.
        Dim objfrmShiftCalendars As New frmShiftCalendars
        objfrmShiftCalendars.Owner = Me
        objfrmShiftCalendars.ShowDialog()
    End Sub
    Private Sub SpecialEntriesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpecialEntriesToolStripMenuItem.Click
        Dim frmSpecialOffEntries As New frmSpecialOffEntries
        ' As an MDI child this window stays inside the main form and is closed on log-off.
        frmSpecialOffEntries.MdiParent = Me
        ' The same form serves outdoor and special-off entries. Only the caption set here tells
        ' them apart.
        frmSpecialOffEntries.Text = "OutDoor Entries"
        frmSpecialOffEntries.Show()
        frmSpecialOffEntries.WindowState = Windows.Forms.FormWindowState.Normal
        frmSpecialOffEntries.WindowState = Windows.Forms.FormWindowState.Maximized
    End Sub
    Private Sub LeaveEntriesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LeaveEntriesToolStripMenuItem.Click
        ' Each click opens a further leave-entries child. Several can be open at once and all are
        ' closed by Logoff.
        Dim objfrmLeaveEntries As New frmLeaveEntries
        objfrmLeaveEntries.MdiParent = Me
        objfrmLeaveEntries.Show()
        objfrmLeaveEntries.WindowState = Windows.Forms.FormWindowState.Normal
        objfrmLeaveEntries.WindowState = Windows.Forms.FormWindowState.Maximized
    End Sub
    Private Sub LogRecordsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogRecordsToolStripMenuItem.Click
        ' The menu item and ToolStripButtonLogRecords_Click create identical maximized
        ' frmDeviceLogs children.
        Dim objfrmDeviceLogs As New frmDeviceLogs
        objfrmDeviceLogs.MdiParent = Me
        objfrmDeviceLogs.Show()
        objfrmDeviceLogs.WindowState = Windows.Forms.FormWindowState.Normal
        objfrmDeviceLogs.WindowState = Windows.Forms.FormWindowState.Maximized
    End Sub
    Private Sub AttendanceRegisterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttendanceRegisterToolStripMenuItem.Click
        ' frmAttendanceRegister is opened as a maximized MDI child, like the other registers.
        Dim objfrmDeviceLogs As New frmAttendanceRegister
        objfrmDeviceLogs.MdiParent = Me
        objfrmDeviceLogs.Show()
        objfrmDeviceLogs.WindowState = Windows.Forms.FormWindowState.Normal
        objfrmDeviceLogs.WindowState = Windows.Forms.FormWindowState.Maximized
    End Sub
    Private Sub OTRegisterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OTRegisterToolStripMenuItem.Click
        ' A separate MDI child is created per click, so several register windows can be open at
        ' once.
        Dim objfrmDeviceLogs As New frmOTRegister
        objfrmDeviceLogs.MdiParent = Me
        objfrmDeviceLogs.Show()
        objfrmDeviceLogs.WindowState = Windows.Forms.FormWindowState.Normal
        objfrmDeviceLogs.WindowState = Windows.Forms.FormWindowState.Maximized
    End Sub
    Private Sub LeaveSummaryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LeaveSummaryToolStripMenuItem.Click
        ' frmleaveSummary opens as a maximized MDI child. The export item gated by the same
        ' permission is handled elsewhere.
        Dim objfrmleaveSummary As New frmleaveSummary
        objfrmleaveSummary.MdiParent = Me
        objfrmleaveSummary.Show()
        objfrmleaveSummary.WindowState = Windows.Forms.FormWindowState.Normal
        objfrmleaveSummary.WindowState = Windows.Forms.FormWindowState.Maximized
    End Sub
    Private Sub SalaryStructuresToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalaryStructuresToolStripMenuItem.Click
        ' A new instance is passed in, so ShowPayrollChild never reuses an open salary-structure
        ' window.
        ShowPayrollChild(New frmSalaryStructure)
    End Sub
    Private Sub LoansToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoansToolStripMenuItem.Click
        ' The loan screen uses the shared payroll child routine.
        ShowPayrollChild(New frmLoan)
    End Sub
    Private Sub ReimbursementRecordsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReimbursementRecordsToolStripMenuItem.Click
        ' The form type name is used as it stands.
        ShowPayrollChild(New frmReimbrusement)
    End Sub
    Private Sub PayslipRecordsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PayslipRecordsToolStripMenuItem.Click
        ' Payslip records open as a maximized MDI child through the shared routine.
        ShowPayrollChild(New frmEmployeePayslip)
    End Sub
    ''' <summary>Opens a payroll screen as a maximised MDI child, as the other registers open.</summary>
    Private Sub ShowPayrollChild(ByVal PayrollForm As Form)
        ' MdiParent must be set before Show. Otherwise the form would first appear as a separate
        ' top-level window.
        PayrollForm.MdiParent = Me
        PayrollForm.Show()
        PayrollForm.WindowState = Windows.Forms.FormWindowState.Normal
        PayrollForm.WindowState = Windows.Forms.FormWindowState.Maximized
    End Sub
    Private Sub GeneratePayslipToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GeneratePayslipToolStripMenuItem.Click
        ' The string passed becomes the filter form's label, caption and ReportName at once, so
        ' changing it here changes all three.
        ShowPayrollReportFilter("Generate Payslip")
    End Sub
    Private Sub GeneratePayslipWithAttendanceDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GeneratePayslipWithAttendanceDetailsToolStripMenuItem.Click
        ShowPayrollReportFilter("Generate Payslip With Attendance Details")
    End Sub
    Private Sub PTReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PTReportToolStripMenuItem.Click
        ShowPayrollReportFilter("Monthly PT Report")
    End Sub
    Private Sub ESICReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ESICReportToolStripMenuItem.Click
        ShowPayrollReportFilter("Monthly ESIC Report")
    End Sub
    Private Sub PFReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PFReportToolStripMenuItem.Click
        ShowPayrollReportFilter("Monthly PF Report")
    End Sub
    Private Sub TDSReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDSReportToolStripMenuItem.Click
        ShowPayrollReportFilter("Monthly TDS Report")
    End Sub
    Private Sub OTReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OTReportToolStripMenuItem.Click
        ' Each report handler differs only in the name string it passes to the shared filter
        ' routine.
        ShowPayrollReportFilter("Monthly OT Details Report")
    End Sub
    Private Sub LOPReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LOPReportToolStripMenuItem.Click
        ShowPayrollReportFilter("Monthly LOP Details Report")
    End Sub
    Private Sub BankTransferStatementToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BankTransferStatementToolStripMenuItem.Click
        ShowPayrollReportFilter("Bank Transfer Statement Report")
    End Sub
    Private Sub Form2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Form2ToolStripMenuItem.Click
        ' The filter form is the same. Only the name differs for this statutory form.
        ShowPayrollReportFilter("Form 2A")
    End Sub
    Private Sub LoanReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoanReportToolStripMenuItem.Click
        ShowPayrollReportFilter("Loan Details Report")
    End Sub
    Private Sub ReimbursementReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReimbursementReportToolStripMenuItem.Click
        ShowPayrollReportFilter("Reimbursement Details Report")
    End Sub
    ''' <summary>Opens the payroll report filter for a report, as the payroll program does.</summary>
    Private Sub ShowPayrollReportFilter(ByVal ReportName As String)
        ' A new filter dialog is built for each request, so no report name carries over from a
        ' previous run.
        Dim ReportForm As New frmPayrollReportFilter
        ReportForm.lbl_ReportName.Text = ReportName
        ReportForm.Text = ReportName
        ' ReportName is set before ShowDialog, so the value is in place by the time the dialog
        ' loads.
        ReportForm.ReportName = ReportName
        ReportForm.Owner = Me
        ReportForm.ShowDialog()
    End Sub
    Private Sub EmployeeShiftsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeShiftsToolStripMenuItem.Click
        ' frmEmployeeShifts opens as an MDI child, the same as the toolbar button route.
        Dim frmEmployeeShifts As New frmEmployeeShifts
        frmEmployeeShifts.MdiParent = Me
        frmEmployeeShifts.Show()
        frmEmployeeShifts.WindowState = Windows.Forms.FormWindowState.Normal
        frmEmployeeShifts.WindowState = Windows.Forms.FormWindowState.Maximized
    End Sub
    Private Sub MultiShiftEntriesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultiShiftEntriesToolStripMenuItem.Click
        ' MultiShiftEntries is not switched by EnableDisableMenu or UpdateStatus, so it keeps
        ' whatever Enabled state the designer gave it.
        Dim ExtraHourShift As New frmExtraHourShift
        ExtraHourShift.MdiParent = Me
        ExtraHourShift.Show()
        ExtraHourShift.WindowState = Windows.Forms.FormWindowState.Normal
        ExtraHourShift.WindowState = Windows.Forms.FormWindowState.Maximized

    End Sub
    Private Sub DepartmentShiftsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DepartmentShiftsToolStripMenuItem.Click
        ' Opened as a maximized MDI child, the same as ToolStripButtonDepartmentShift_Click.
        Dim frmCompanyDepartmentShifts As New frmCompanyDepartmentShifts
        frmCompanyDepartmentShifts.MdiParent = Me
        frmCompanyDepartmentShifts.Show()
        frmCompanyDepartmentShifts.WindowState = Windows.Forms.FormWindowState.Normal
        frmCompanyDepartmentShifts.WindowState = Windows.Forms.FormWindowState.Maximized
    End Sub
    Private Sub ToolStripButtonUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonUser.Click
        ' The toolbar route to frmUsers matches the menu route, modal and owned.
        Dim objUser As New frmUsers
        objUser.Owner = Me
        objUser.ShowDialog()
    End Sub
    Private Sub ToolStripButtonLogRecords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonLogRecords.Click
        ' This is the toolbar twin of LogRecordsToolStripMenuItem_Click.
        Dim objfrmDeviceLogs As New frmDeviceLogs
        objfrmDeviceLogs.MdiParent = Me
        objfrmDeviceLogs.Show()
        objfrmDeviceLogs.WindowState = Windows.Forms.FormWindowState.Normal
        objfrmDeviceLogs.WindowState = Windows.Forms.FormWindowState.Maximized
    End Sub
    Private Sub ToolStripButtonSpecialoffEntries_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSpecialoffEntries.Click
        ' The caption "OutDoor Entries" must match the menu route's caption, because the caption
        ' is what distinguishes the two uses of this form.
        Dim frmSpecialOffEntries As New frmSpecialOffEntries
        frmSpecialOffEntries.MdiParent = Me
        frmSpecialOffEntries.Text = "OutDoor Entries"
        frmSpecialOffEntries.Show()
        frmSpecialOffEntries.WindowState = Windows.Forms.FormWindowState.Normal
        frmSpecialOffEntries.WindowState = Windows.Forms.FormWindowState.Maximized
    End Sub
    Private Sub ToolStripButtonLeaveEntries_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonLeaveEntries.Click
        ' This is the toolbar twin of LeaveEntriesToolStripMenuItem_Click.
        Dim objfrmLeaveEntries As New frmLeaveEntries
        objfrmLeaveEntries.MdiParent = Me
        objfrmLeaveEntries.Show()
        objfrmLeaveEntries.WindowState = Windows.Forms.FormWindowState.Normal
        objfrmLeaveEntries.WindowState = Windows.Forms.FormWindowState.Maximized
    End Sub
    Private Sub ToolStripButtonDepartmentShift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonDepartmentShift.Click
        ' This is the toolbar twin of the department shifts menu handler.
        Dim frmCompanyDepartmentShifts As New frmCompanyDepartmentShifts
        frmCompanyDepartmentShifts.MdiParent = Me
        frmCompanyDepartmentShifts.Show()
        frmCompanyDepartmentShifts.WindowState = Windows.Forms.FormWindowState.Normal
        frmCompanyDepartmentShifts.WindowState = Windows.Forms.FormWindowState.Maximized
    End Sub
    Private Sub ToolStripButtonLeaveTypes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonLeaveTypes.Click
        ' The leave types screen opens modally from the toolbar.
        Dim objfrmLeavesType As New frmLeavesType
        objfrmLeavesType.Owner = Me
        objfrmLeavesType.ShowDialog()
    End Sub
    Private Sub ToolStripButtonEmpCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonEmpCategory.Click
        ' The category screen opens modally from the toolbar.
        Dim objfrmCategory As New frmCategory
        objfrmCategory.Owner = Me
        objfrmCategory.ShowDialog()
    End Sub
    Private Sub ToolStripButtonshiftCalender_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonshiftCalender.Click
        ' The shift calendars screen opens modally from the toolbar.
        Dim objfrmShiftCalendars As New frmShiftCalendars
        objfrmShiftCalendars.Owner = Me
        objfrmShiftCalendars.ShowDialog()
    End Sub
    Private Sub ToolStripButtonShiftDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonShiftDetails.Click
        ' The shifts screen opens modally from the toolbar.
        Dim objfrmShift As New frmShifts
        objfrmShift.Owner = Me
        objfrmShift.ShowDialog()
    End Sub
    Private Sub ToolStripButtonPublicHoliday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonPublicHoliday.Click
        ' The holidays screen opens modally from the toolbar.
        Dim objfrmHolidays As New frmHolidays
        objfrmHolidays.Owner = Me
        objfrmHolidays.ShowDialog()
    End Sub
    Private Sub ToolStripButtonDepartments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonDepartments.Click
        ' The departments screen opens modally from the toolbar.
        Dim objfrmDepartments As New frmDepartments
        objfrmDepartments.Owner = Me
        objfrmDepartments.ShowDialog()
    End Sub
    Private Sub ToolStripButtonCompanyDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonCompanyDetails.Click
        ' The company screen opens modally from the toolbar.
        Dim objCompany As New frmCompany
        objCompany.Owner = Me
        objCompany.ShowDialog()
    End Sub
    Private Sub ToolStripButtonMasterSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonMasterSettings.Click
        ' The settings dialog opens from the toolbar and returns without calling UpdateStatus.
        Dim objfrmMasterDetails As New frmMasterDetails
        objfrmMasterDetails.Owner = Me
        objfrmMasterDetails.ShowDialog()
    End Sub
    Private Sub ToolStripButtonLogOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonLogOff.Click
        ' The toolbar log-off runs the same Logoff sequence as the menu item.
        Call Logoff()
    End Sub
    Private Sub ToolStripButtonChangePassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonChangePassword.Click
        ' The change-password dialog opens modally from the toolbar.
        Dim ChangePassword As New frmChangePassword
        ChangePassword.Owner = Me
        ChangePassword.ShowDialog()
    End Sub
    Private Sub ToolStripButtonEmployeeShiftDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonEmployeeShiftDetails.Click
        ' This is the toolbar twin of EmployeeShiftsToolStripMenuItem_Click.
        Dim frmEmployeeShifts As New frmEmployeeShifts
        frmEmployeeShifts.MdiParent = Me
        frmEmployeeShifts.Show()
        frmEmployeeShifts.WindowState = Windows.Forms.FormWindowState.Normal
        frmEmployeeShifts.WindowState = Windows.Forms.FormWindowState.Maximized
    End Sub
    Private Sub ToolStripButtonEmployeeDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonEmployeeDetails.Click
        ' This is the toolbar twin of EmployeeToolStripMenuItem_Click.
        Dim frmEmployees As New frmEmployees
        frmEmployees.MdiParent = Me
        frmEmployees.Show()
        frmEmployees.WindowState = Windows.Forms.FormWindowState.Normal
        frmEmployees.WindowState = Windows.Forms.FormWindowState.Maximized
    End Sub
    Private Sub DownloadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadToolStripMenuItem.Click
        ' The devices screen opens as a maximized MDI child. Its menu item is enabled only with
        ' DeviceManagement.
        Dim frmDevices As New frmDevices
        ' Being an MDI child, the devices window is among those closed by Logoff before the
        ' database is unloaded.
        frmDevices.MdiParent = Me
        frmDevices.Show()
        frmDevices.WindowState = Windows.Forms.FormWindowState.Normal
        frmDevices.WindowState = Windows.Forms.FormWindowState.Maximized
    End Sub

    Private Sub CalculateAttendanceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculateAttendanceToolStripMenuItem.Click
        Dim objfrmCalculateAttendance As New frmCalculateAttendance
        ' Owner and ShowDialog act on the My.Forms default instance of frmCalculateAttendance, the
        ' one My.Forms returns for that form type.
        My.Forms.frmCalculateAttendance.Owner = Me
        My.Forms.frmCalculateAttendance.ShowDialog()

    End Sub

    Private Sub SpecialOffWithPermissionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' This handler has no Handles clause, so it runs only if it is attached to an event
        ' elsewhere.
        Dim frmSpecialOffEntries As New frmSpecialOffEntries
        frmSpecialOffEntries.MdiParent = Me
        ' The caption set here is what distinguishes this use of frmSpecialOffEntries from the
        ' outdoor entries screen.
        frmSpecialOffEntries.Text = "Specialoff Entries"
        frmSpecialOffEntries.Show()
        frmSpecialOffEntries.WindowState = Windows.Forms.FormWindowState.Normal
        frmSpecialOffEntries.WindowState = Windows.Forms.FormWindowState.Maximized
    End Sub

    Private Sub AttLogsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttLogsToolStripMenuItem.Click
        ' frmAttLogs opens as a maximized MDI child.
        Dim AttLogs As New frmAttLogs
        AttLogs.MdiParent = Me
        AttLogs.Show()
        AttLogs.WindowState = Windows.Forms.FormWindowState.Normal
        AttLogs.WindowState = Windows.Forms.FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Shown modeless but owned by the main window, so it stays above it and closes with it while
    ''' the main window remains usable.
    ''' </summary>
    Private Sub ImportEmployeesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportEmployeesToolStripMenuItem.Click
        Dim Import As New frmImportEmployees
        Import.Owner = Me
        Import.Show()
    End Sub

    ''' <summary>
    ''' Modeless and owned, like the import window, so the main window stays usable during export.
    ''' </summary>
    Private Sub ExportEmployeesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportEmployeesToolStripMenuItem.Click
        Dim Export As New frmExportEmployees
        Export.Owner = Me
        Export.Show()
    End Sub

    Private Sub ToolStripImportEmpOtherDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripImportEmpOtherDetails.Click
        ' ImportOtherDetails is set in the initializer before Show, so it is already in place when
        ' the form loads.
        Dim Import As New frmImportEmployees With {.ImportOtherDetails = True, .Owner = Me}
        Import.Show()
    End Sub

    Private Sub ToolStripExportEmpOtherDetails4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripExportEmpOtherDetails4.Click
        ' ExportOtherDEtails is set before Show, in the same way as the import variant.
        Dim Export As New frmExportEmployees With {.ExportOtherDEtails = True, .Owner = Me}
        Export.Show()
    End Sub

    Private Sub YearlyReportsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YearlyReportsToolStripMenuItem.Click
        Dim objfrmReportFilterMonthlyandYearly As New frmReportFilterMonthlyandYearly
        ' ReportName is assigned before ShowDialog, so the filter form already has it when it
        ' loads.
        objfrmReportFilterMonthlyandYearly.ReportName = "Yearly Summary Report"
        ' The caption and ReportName use the same literal, so the two must be edited together.
        objfrmReportFilterMonthlyandYearly.Text = "Yearly Summary Report"
        objfrmReportFilterMonthlyandYearly.Owner = Me
        objfrmReportFilterMonthlyandYearly.ShowDialog()
    End Sub

#End Region

End Class
