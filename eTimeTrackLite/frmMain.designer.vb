Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AdminToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangePasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AuditLogsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.LogOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FolderPathForEmployeePhotoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MastersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompanyDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MasterSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MailSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SMSSettingsToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShiftDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShiftGroupsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShiftCalendarsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShiftRotationMastersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LeaveTypesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CategoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HolidaysToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.DepartmentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DepartmentShiftsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.EmployeeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeeShiftsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeeShiftScheduleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.LeaveEntriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpecialEntriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MultiShiftEntriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.LogRecordsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AttendanceRegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OTRegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LeaveSummaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AttLogsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManageWorkcodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WorkCodeListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WorkCodeWiseDailyReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WorkCodeWiseSummaryReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.GreetingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeesGreetingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DownloadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeviceStatusLogsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImportEmployeesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripImportEmpOtherDetails = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportEmployeesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripExportEmpOtherDetails4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportLeaveSummaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripimportFromeTimeTrack = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BackUpDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackAndClearLogRecordsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestoreLogRecordsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParallelDatabaseExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportUsersFromUSBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportUsersToUSBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UploadUsersToMultipleDeviceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteUsersFromMultipleDeviceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportFromOtherDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalculateAttendanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.DailyReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BasicAttendanceReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetailedAttendanceReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DailySummaryAttendanceReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DailySummaryAttendanceReportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InOutDurationReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AttendanceInOutStatusReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PresentReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AbsentReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LateComingReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EarlyGoingReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShortWorkedRecordsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MissedOutPunchReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LeaveRecordsReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutDoorDutyRecordsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtraWorkedRecordsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CSVExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AttendanceSummaryReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonthlyReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonthlyBasicReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonthlySummaryReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonthlyBasicWorkDurationReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonthlyDetailedWorkDurationReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonthlyDetailedWorkDurationReportFourPunchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonthlyPeriodWiseReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeeShiftSchedulerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OTSummaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CSVExportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonthlyFirstInReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YearlyReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LeaveEntriesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutDoorEntriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DepartmentSummaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LeaveSummaryToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DailyEmployeeWiseLogReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContinuesAbnormallyReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LastDayStatusReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GenerateMemo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DepartmentMatrix = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompanyMatrix = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeeGraph = New System.Windows.Forms.ToolStripMenuItem()
        Me.DepartmentGraph = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompanyGraph = New System.Windows.Forms.ToolStripMenuItem()
        Me.MahtrastraReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MusterRollReportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormJToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetailedFormJToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManualEntryReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonthlyCSVExportSpineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WorkingEmployeesReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResignedEmployeesReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AttendanceLogsEmployeeWiseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportDeviceLogsInCustomFormatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SAPP10P20ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtraReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomMonthlyStatusReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonthlyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonthlyHourwiseSummaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonthlyDesignationSheetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PunchReportByDatetimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeviceLogsCountReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonthlyLateEarlyMusterReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DailyExceptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonthlySummaryDurationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomOTReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CanteenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CanteenMenuItemsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CanteenTimingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CanteenReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DailyEmployeeWiseConsumptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SummaryReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WorkCodeReportDailyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WorkCodeReportConsolidatedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PayrollToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalaryStructuresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoansToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReimbursementRecordsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PayslipRecordsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PayrollReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonthlyReportsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GeneratePayslipToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GeneratePayslipWithAttendanceDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PTReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ESICReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PFReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TDSReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OTReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LOPReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BankTransferStatementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Form2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoanReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReimbursementReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PunchMonitoringToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileHorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileVerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArrangeIconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LicenseDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtendEvaluationPeriodToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RaisingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stlbl_LoginUser = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stlbl_Role = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stlbl_LoginTime = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stlbl_Link = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsAndLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stllbl_link1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripButtonUser = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonChangePassword = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonLogOff = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonMasterSettings = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonCompanyDetails = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonDepartments = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonPublicHoliday = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonShiftDetails = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonshiftCalender = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonEmpCategory = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonLeaveTypes = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonDepartmentShift = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonEmployeeDetails = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonEmployeeShiftDetails = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonLeaveEntries = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSpecialoffEntries = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonLogRecords = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompaniesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControllersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimeZonesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AccessGroupsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MultiGroupsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ServerSenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OnlineDownloaderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DailySheetDeisgnationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdminToolStripMenuItem, Me.MastersToolStripMenuItem, Me.UtilitiesToolStripMenuItem, Me.ReportsToolStripMenuItem, Me.ToolStripMenuItem7, Me.CanteenToolStripMenuItem, Me.PayrollToolStripMenuItem, Me.PunchMonitoringToolStripMenuItem, Me.WindowsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.MdiWindowListItem = Me.WindowsToolStripMenuItem
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1034, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AdminToolStripMenuItem
        '
        Me.AdminToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UsersToolStripMenuItem, Me.ChangePasswordToolStripMenuItem, Me.AuditLogsToolStripMenuItem, Me.ToolStripSeparator10, Me.LogOffToolStripMenuItem, Me.FolderPathForEmployeePhotoToolStripMenuItem})
        Me.AdminToolStripMenuItem.Name = "AdminToolStripMenuItem"
        Me.AdminToolStripMenuItem.Size = New System.Drawing.Size(55, 20)
        Me.AdminToolStripMenuItem.Text = "Admin"
        '
        'UsersToolStripMenuItem
        '
        Me.UsersToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.UsersToolStripMenuItem.Image = CType(resources.GetObject("UsersToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UsersToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.MatchOnly
        Me.UsersToolStripMenuItem.Name = "UsersToolStripMenuItem"
        Me.UsersToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.UsersToolStripMenuItem.Text = "Users"
        '
        'ChangePasswordToolStripMenuItem
        '
        Me.ChangePasswordToolStripMenuItem.Image = CType(resources.GetObject("ChangePasswordToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ChangePasswordToolStripMenuItem.Name = "ChangePasswordToolStripMenuItem"
        Me.ChangePasswordToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.ChangePasswordToolStripMenuItem.Text = "Change Password"
        '
        'AuditLogsToolStripMenuItem
        '
        Me.AuditLogsToolStripMenuItem.Image = My.Resources.Resources.c_c1
        Me.AuditLogsToolStripMenuItem.Name = "AuditLogsToolStripMenuItem"
        Me.AuditLogsToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.AuditLogsToolStripMenuItem.Text = "Audit Logs"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(221, 6)
        '
        'LogOffToolStripMenuItem
        '
        Me.LogOffToolStripMenuItem.Image = CType(resources.GetObject("LogOffToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LogOffToolStripMenuItem.Name = "LogOffToolStripMenuItem"
        Me.LogOffToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.LogOffToolStripMenuItem.Text = "Log Off"
        '
        'FolderPathForEmployeePhotoToolStripMenuItem
        '
        Me.FolderPathForEmployeePhotoToolStripMenuItem.Image = CType(resources.GetObject("FolderPathForEmployeePhotoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FolderPathForEmployeePhotoToolStripMenuItem.Name = "FolderPathForEmployeePhotoToolStripMenuItem"
        Me.FolderPathForEmployeePhotoToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.FolderPathForEmployeePhotoToolStripMenuItem.Text = "Employee Photo Folder Path"
        '
        'MastersToolStripMenuItem
        '
        Me.MastersToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CompanyDetailsToolStripMenuItem, Me.MasterSettingsToolStripMenuItem, Me.ToolStripSeparator9, Me.MailSettingsToolStripMenuItem, Me.SMSSettingsToolStripMenuItem13, Me.ShiftDetailsToolStripMenuItem, Me.ShiftGroupsToolStripMenuItem, Me.ShiftCalendarsToolStripMenuItem, Me.ShiftRotationMastersToolStripMenuItem, Me.LeaveTypesToolStripMenuItem, Me.CategoryToolStripMenuItem, Me.HolidaysToolStripMenuItem, Me.ToolStripSeparator5, Me.DepartmentsToolStripMenuItem, Me.DepartmentShiftsToolStripMenuItem, Me.ToolStripSeparator6, Me.EmployeeToolStripMenuItem, Me.EmployeeShiftsToolStripMenuItem, Me.EmployeeShiftScheduleToolStripMenuItem, Me.ToolStripSeparator7, Me.LeaveEntriesToolStripMenuItem, Me.SpecialEntriesToolStripMenuItem, Me.MultiShiftEntriesToolStripMenuItem, Me.ToolStripSeparator8, Me.LogRecordsToolStripMenuItem, Me.AttendanceRegisterToolStripMenuItem, Me.OTRegisterToolStripMenuItem, Me.LeaveSummaryToolStripMenuItem, Me.AttLogsToolStripMenuItem, Me.ManageWorkcodeToolStripMenuItem, Me.ToolStripSeparator4, Me.GreetingsToolStripMenuItem, Me.EmployeesGreetingsToolStripMenuItem})
        Me.MastersToolStripMenuItem.Name = "MastersToolStripMenuItem"
        Me.MastersToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.MastersToolStripMenuItem.Text = "Masters"
        '
        'CompanyDetailsToolStripMenuItem
        '
        Me.CompanyDetailsToolStripMenuItem.Image = CType(resources.GetObject("CompanyDetailsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CompanyDetailsToolStripMenuItem.Name = "CompanyDetailsToolStripMenuItem"
        Me.CompanyDetailsToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.CompanyDetailsToolStripMenuItem.Text = "Companies"
        '
        'MasterSettingsToolStripMenuItem
        '
        Me.MasterSettingsToolStripMenuItem.Image = CType(resources.GetObject("MasterSettingsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MasterSettingsToolStripMenuItem.Name = "MasterSettingsToolStripMenuItem"
        Me.MasterSettingsToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.MasterSettingsToolStripMenuItem.Text = "Master Settings"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(201, 6)
        '
        'MailSettingsToolStripMenuItem
        '
        Me.MailSettingsToolStripMenuItem.Image = CType(resources.GetObject("MailSettingsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MailSettingsToolStripMenuItem.Name = "MailSettingsToolStripMenuItem"
        Me.MailSettingsToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.MailSettingsToolStripMenuItem.Text = "Mail Settings"
        '
        'SMSSettingsToolStripMenuItem13
        '
        Me.SMSSettingsToolStripMenuItem13.Image = CType(resources.GetObject("SMSSettingsToolStripMenuItem13.Image"), System.Drawing.Image)
        Me.SMSSettingsToolStripMenuItem13.Name = "SMSSettingsToolStripMenuItem13"
        Me.SMSSettingsToolStripMenuItem13.Size = New System.Drawing.Size(204, 22)
        Me.SMSSettingsToolStripMenuItem13.Text = "SMS Settings"
        '
        'ShiftDetailsToolStripMenuItem
        '
        Me.ShiftDetailsToolStripMenuItem.Image = CType(resources.GetObject("ShiftDetailsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ShiftDetailsToolStripMenuItem.Name = "ShiftDetailsToolStripMenuItem"
        Me.ShiftDetailsToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.ShiftDetailsToolStripMenuItem.Text = "Shift Details"
        '
        'ShiftGroupsToolStripMenuItem
        '
        Me.ShiftGroupsToolStripMenuItem.Image = CType(resources.GetObject("ShiftGroupsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ShiftGroupsToolStripMenuItem.Name = "ShiftGroupsToolStripMenuItem"
        Me.ShiftGroupsToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.ShiftGroupsToolStripMenuItem.Text = "Shift Groups"
        '
        'ShiftCalendarsToolStripMenuItem
        '
        Me.ShiftCalendarsToolStripMenuItem.Image = CType(resources.GetObject("ShiftCalendarsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ShiftCalendarsToolStripMenuItem.Name = "ShiftCalendarsToolStripMenuItem"
        Me.ShiftCalendarsToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.ShiftCalendarsToolStripMenuItem.Text = "Shift Calendars"
        '
        'ShiftRotationMastersToolStripMenuItem
        '
        Me.ShiftRotationMastersToolStripMenuItem.Image = CType(resources.GetObject("ShiftRotationMastersToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ShiftRotationMastersToolStripMenuItem.Name = "ShiftRotationMastersToolStripMenuItem"
        Me.ShiftRotationMastersToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.ShiftRotationMastersToolStripMenuItem.Text = "Shift Roster"
        '
        'LeaveTypesToolStripMenuItem
        '
        Me.LeaveTypesToolStripMenuItem.Image = CType(resources.GetObject("LeaveTypesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LeaveTypesToolStripMenuItem.Name = "LeaveTypesToolStripMenuItem"
        Me.LeaveTypesToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.LeaveTypesToolStripMenuItem.Text = "Leave Types"
        '
        'CategoryToolStripMenuItem
        '
        Me.CategoryToolStripMenuItem.Image = CType(resources.GetObject("CategoryToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CategoryToolStripMenuItem.Name = "CategoryToolStripMenuItem"
        Me.CategoryToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.CategoryToolStripMenuItem.Text = "Emp Categories"
        '
        'HolidaysToolStripMenuItem
        '
        Me.HolidaysToolStripMenuItem.Image = CType(resources.GetObject("HolidaysToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HolidaysToolStripMenuItem.Name = "HolidaysToolStripMenuItem"
        Me.HolidaysToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.HolidaysToolStripMenuItem.Text = "Public Holidays"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(201, 6)
        '
        'DepartmentsToolStripMenuItem
        '
        Me.DepartmentsToolStripMenuItem.Image = CType(resources.GetObject("DepartmentsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DepartmentsToolStripMenuItem.Name = "DepartmentsToolStripMenuItem"
        Me.DepartmentsToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.DepartmentsToolStripMenuItem.Text = "Departments"
        '
        'DepartmentShiftsToolStripMenuItem
        '
        Me.DepartmentShiftsToolStripMenuItem.Image = CType(resources.GetObject("DepartmentShiftsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DepartmentShiftsToolStripMenuItem.Name = "DepartmentShiftsToolStripMenuItem"
        Me.DepartmentShiftsToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.DepartmentShiftsToolStripMenuItem.Text = "Department Shifts"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(201, 6)
        '
        'EmployeeToolStripMenuItem
        '
        Me.EmployeeToolStripMenuItem.Image = CType(resources.GetObject("EmployeeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EmployeeToolStripMenuItem.Name = "EmployeeToolStripMenuItem"
        Me.EmployeeToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.EmployeeToolStripMenuItem.Text = "Employees"
        '
        'EmployeeShiftsToolStripMenuItem
        '
        Me.EmployeeShiftsToolStripMenuItem.Image = CType(resources.GetObject("EmployeeShiftsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EmployeeShiftsToolStripMenuItem.Name = "EmployeeShiftsToolStripMenuItem"
        Me.EmployeeShiftsToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.EmployeeShiftsToolStripMenuItem.Text = "Employee Shifts"
        '
        'EmployeeShiftScheduleToolStripMenuItem
        '
        Me.EmployeeShiftScheduleToolStripMenuItem.Image = CType(resources.GetObject("EmployeeShiftScheduleToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EmployeeShiftScheduleToolStripMenuItem.Name = "EmployeeShiftScheduleToolStripMenuItem"
        Me.EmployeeShiftScheduleToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.EmployeeShiftScheduleToolStripMenuItem.Text = "Employee Shift Schedule"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(201, 6)
        '
        'LeaveEntriesToolStripMenuItem
        '
        Me.LeaveEntriesToolStripMenuItem.Image = CType(resources.GetObject("LeaveEntriesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LeaveEntriesToolStripMenuItem.Name = "LeaveEntriesToolStripMenuItem"
        Me.LeaveEntriesToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.LeaveEntriesToolStripMenuItem.Text = "Leave Entries"
        '
        'SpecialEntriesToolStripMenuItem
        '
        Me.SpecialEntriesToolStripMenuItem.Image = CType(resources.GetObject("SpecialEntriesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SpecialEntriesToolStripMenuItem.Name = "SpecialEntriesToolStripMenuItem"
        Me.SpecialEntriesToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.SpecialEntriesToolStripMenuItem.Text = "OutDoor Entries"
        '
        'MultiShiftEntriesToolStripMenuItem
        '
        Me.MultiShiftEntriesToolStripMenuItem.Enabled = False
        Me.MultiShiftEntriesToolStripMenuItem.Image = CType(resources.GetObject("MultiShiftEntriesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MultiShiftEntriesToolStripMenuItem.Name = "MultiShiftEntriesToolStripMenuItem"
        Me.MultiShiftEntriesToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.MultiShiftEntriesToolStripMenuItem.Text = "Multi Shift Entries"
        Me.MultiShiftEntriesToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(201, 6)
        '
        'LogRecordsToolStripMenuItem
        '
        Me.LogRecordsToolStripMenuItem.Image = CType(resources.GetObject("LogRecordsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LogRecordsToolStripMenuItem.Name = "LogRecordsToolStripMenuItem"
        Me.LogRecordsToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.LogRecordsToolStripMenuItem.Text = "Log Records"
        '
        'AttendanceRegisterToolStripMenuItem
        '
        Me.AttendanceRegisterToolStripMenuItem.Image = CType(resources.GetObject("AttendanceRegisterToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AttendanceRegisterToolStripMenuItem.Name = "AttendanceRegisterToolStripMenuItem"
        Me.AttendanceRegisterToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.AttendanceRegisterToolStripMenuItem.Text = "Attendance Register"
        '
        'OTRegisterToolStripMenuItem
        '
        Me.OTRegisterToolStripMenuItem.Image = CType(resources.GetObject("OTRegisterToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OTRegisterToolStripMenuItem.Name = "OTRegisterToolStripMenuItem"
        Me.OTRegisterToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.OTRegisterToolStripMenuItem.Text = "OT Register"
        '
        'LeaveSummaryToolStripMenuItem
        '
        Me.LeaveSummaryToolStripMenuItem.Image = CType(resources.GetObject("LeaveSummaryToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LeaveSummaryToolStripMenuItem.Name = "LeaveSummaryToolStripMenuItem"
        Me.LeaveSummaryToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.LeaveSummaryToolStripMenuItem.Text = "Leave Summary"
        '
        'AttLogsToolStripMenuItem
        '
        Me.AttLogsToolStripMenuItem.Image = CType(resources.GetObject("AttLogsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AttLogsToolStripMenuItem.Name = "AttLogsToolStripMenuItem"
        Me.AttLogsToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.AttLogsToolStripMenuItem.Text = "Attendance Logs"
        '
        'ManageWorkcodeToolStripMenuItem
        '
        Me.ManageWorkcodeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WorkCodeListToolStripMenuItem, Me.WorkCodeWiseDailyReportToolStripMenuItem, Me.WorkCodeWiseSummaryReportToolStripMenuItem})
        Me.ManageWorkcodeToolStripMenuItem.Image = CType(resources.GetObject("ManageWorkcodeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ManageWorkcodeToolStripMenuItem.Name = "ManageWorkcodeToolStripMenuItem"
        Me.ManageWorkcodeToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.ManageWorkcodeToolStripMenuItem.Text = "Manage Work Code"
        '
        'WorkCodeListToolStripMenuItem
        '
        Me.WorkCodeListToolStripMenuItem.Name = "WorkCodeListToolStripMenuItem"
        Me.WorkCodeListToolStripMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.WorkCodeListToolStripMenuItem.Text = "Work Code List"
        '
        'WorkCodeWiseDailyReportToolStripMenuItem
        '
        Me.WorkCodeWiseDailyReportToolStripMenuItem.Name = "WorkCodeWiseDailyReportToolStripMenuItem"
        Me.WorkCodeWiseDailyReportToolStripMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.WorkCodeWiseDailyReportToolStripMenuItem.Text = "Work Code Wise Daily Report"
        '
        'WorkCodeWiseSummaryReportToolStripMenuItem
        '
        Me.WorkCodeWiseSummaryReportToolStripMenuItem.Name = "WorkCodeWiseSummaryReportToolStripMenuItem"
        Me.WorkCodeWiseSummaryReportToolStripMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.WorkCodeWiseSummaryReportToolStripMenuItem.Text = "Work Code Wise Summary Report"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(201, 6)
        '
        'GreetingsToolStripMenuItem
        '
        Me.GreetingsToolStripMenuItem.Name = "GreetingsToolStripMenuItem"
        Me.GreetingsToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.GreetingsToolStripMenuItem.Text = "Device Greetings"
        '
        'EmployeesGreetingsToolStripMenuItem
        '
        Me.EmployeesGreetingsToolStripMenuItem.Name = "EmployeesGreetingsToolStripMenuItem"
        Me.EmployeesGreetingsToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.EmployeesGreetingsToolStripMenuItem.Text = "Employees Greetings"
        '
        'UtilitiesToolStripMenuItem
        '
        Me.UtilitiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DownloadToolStripMenuItem, Me.DeviceStatusLogsToolStripMenuItem, Me.ToolStripSeparator1, Me.ImportEmployeesToolStripMenuItem, Me.ToolStripImportEmpOtherDetails, Me.ExportEmployeesToolStripMenuItem, Me.ToolStripExportEmpOtherDetails4, Me.ExportLeaveSummaryToolStripMenuItem, Me.ToolStripimportFromeTimeTrack, Me.ToolStripSeparator2, Me.BackUpDatabaseToolStripMenuItem, Me.BackAndClearLogRecordsToolStripMenuItem, Me.RestoreLogRecordsToolStripMenuItem, Me.ParallelDatabaseExportToolStripMenuItem, Me.ImportUsersFromUSBToolStripMenuItem, Me.ExportUsersToUSBToolStripMenuItem, Me.UploadUsersToMultipleDeviceToolStripMenuItem, Me.DeleteUsersFromMultipleDeviceToolStripMenuItem, Me.ImportFromOtherDatabaseToolStripMenuItem})
        Me.UtilitiesToolStripMenuItem.Name = "UtilitiesToolStripMenuItem"
        Me.UtilitiesToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.UtilitiesToolStripMenuItem.Text = "Utilities"
        '
        'DownloadToolStripMenuItem
        '
        Me.DownloadToolStripMenuItem.Image = CType(resources.GetObject("DownloadToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DownloadToolStripMenuItem.Name = "DownloadToolStripMenuItem"
        Me.DownloadToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.DownloadToolStripMenuItem.Text = "Device Management"
        '
        'DeviceStatusLogsToolStripMenuItem
        '
        Me.DeviceStatusLogsToolStripMenuItem.Image = CType(resources.GetObject("DeviceStatusLogsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DeviceStatusLogsToolStripMenuItem.Name = "DeviceStatusLogsToolStripMenuItem"
        Me.DeviceStatusLogsToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.DeviceStatusLogsToolStripMenuItem.Text = "Device Status Logs"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(261, 6)
        '
        'ImportEmployeesToolStripMenuItem
        '
        Me.ImportEmployeesToolStripMenuItem.Image = CType(resources.GetObject("ImportEmployeesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ImportEmployeesToolStripMenuItem.Name = "ImportEmployeesToolStripMenuItem"
        Me.ImportEmployeesToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.ImportEmployeesToolStripMenuItem.Text = "Import Employees Details"
        '
        'ToolStripImportEmpOtherDetails
        '
        Me.ToolStripImportEmpOtherDetails.Image = CType(resources.GetObject("ToolStripImportEmpOtherDetails.Image"), System.Drawing.Image)
        Me.ToolStripImportEmpOtherDetails.Name = "ToolStripImportEmpOtherDetails"
        Me.ToolStripImportEmpOtherDetails.Size = New System.Drawing.Size(264, 22)
        Me.ToolStripImportEmpOtherDetails.Text = "Import Employees Other Details"
        '
        'ExportEmployeesToolStripMenuItem
        '
        Me.ExportEmployeesToolStripMenuItem.Image = CType(resources.GetObject("ExportEmployeesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExportEmployeesToolStripMenuItem.Name = "ExportEmployeesToolStripMenuItem"
        Me.ExportEmployeesToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.ExportEmployeesToolStripMenuItem.Text = "Export Employees Details"
        '
        'ToolStripExportEmpOtherDetails4
        '
        Me.ToolStripExportEmpOtherDetails4.Image = CType(resources.GetObject("ToolStripExportEmpOtherDetails4.Image"), System.Drawing.Image)
        Me.ToolStripExportEmpOtherDetails4.Name = "ToolStripExportEmpOtherDetails4"
        Me.ToolStripExportEmpOtherDetails4.Size = New System.Drawing.Size(264, 22)
        Me.ToolStripExportEmpOtherDetails4.Text = "Export Employees Other Details"
        '
        'ExportLeaveSummaryToolStripMenuItem
        '
        Me.ExportLeaveSummaryToolStripMenuItem.Image = My.Resources.Resources.export
        Me.ExportLeaveSummaryToolStripMenuItem.Name = "ExportLeaveSummaryToolStripMenuItem"
        Me.ExportLeaveSummaryToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.ExportLeaveSummaryToolStripMenuItem.Text = "Export Employees Leave Summary"
        '
        'ToolStripimportFromeTimeTrack
        '
        Me.ToolStripimportFromeTimeTrack.Image = CType(resources.GetObject("ToolStripimportFromeTimeTrack.Image"), System.Drawing.Image)
        Me.ToolStripimportFromeTimeTrack.Name = "ToolStripimportFromeTimeTrack"
        Me.ToolStripimportFromeTimeTrack.Size = New System.Drawing.Size(264, 22)
        Me.ToolStripimportFromeTimeTrack.Text = "Import From eTimeTrack"
        Me.ToolStripimportFromeTimeTrack.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(261, 6)
        '
        'BackUpDatabaseToolStripMenuItem
        '
        Me.BackUpDatabaseToolStripMenuItem.Image = CType(resources.GetObject("BackUpDatabaseToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BackUpDatabaseToolStripMenuItem.Name = "BackUpDatabaseToolStripMenuItem"
        Me.BackUpDatabaseToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.BackUpDatabaseToolStripMenuItem.Text = "Back Up Database"
        '
        'BackAndClearLogRecordsToolStripMenuItem
        '
        Me.BackAndClearLogRecordsToolStripMenuItem.Name = "BackAndClearLogRecordsToolStripMenuItem"
        Me.BackAndClearLogRecordsToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.BackAndClearLogRecordsToolStripMenuItem.Text = "Back Up and Clear Log Records"
        '
        'RestoreLogRecordsToolStripMenuItem
        '
        Me.RestoreLogRecordsToolStripMenuItem.Name = "RestoreLogRecordsToolStripMenuItem"
        Me.RestoreLogRecordsToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.RestoreLogRecordsToolStripMenuItem.Text = "Restore Log Records"
        '
        'ParallelDatabaseExportToolStripMenuItem
        '
        Me.ParallelDatabaseExportToolStripMenuItem.Name = "ParallelDatabaseExportToolStripMenuItem"
        Me.ParallelDatabaseExportToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.ParallelDatabaseExportToolStripMenuItem.Text = "Parallel Database Export"
        '
        'ImportUsersFromUSBToolStripMenuItem
        '
        Me.ImportUsersFromUSBToolStripMenuItem.Name = "ImportUsersFromUSBToolStripMenuItem"
        Me.ImportUsersFromUSBToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.ImportUsersFromUSBToolStripMenuItem.Text = "Import Users From USB"
        '
        'ExportUsersToUSBToolStripMenuItem
        '
        Me.ExportUsersToUSBToolStripMenuItem.Name = "ExportUsersToUSBToolStripMenuItem"
        Me.ExportUsersToUSBToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.ExportUsersToUSBToolStripMenuItem.Text = "Export Users To USB"
        '
        'UploadUsersToMultipleDeviceToolStripMenuItem
        '
        Me.UploadUsersToMultipleDeviceToolStripMenuItem.Name = "UploadUsersToMultipleDeviceToolStripMenuItem"
        Me.UploadUsersToMultipleDeviceToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.UploadUsersToMultipleDeviceToolStripMenuItem.Text = "Upload Users To Multiple Device"
        '
        'DeleteUsersFromMultipleDeviceToolStripMenuItem
        '
        Me.DeleteUsersFromMultipleDeviceToolStripMenuItem.Name = "DeleteUsersFromMultipleDeviceToolStripMenuItem"
        Me.DeleteUsersFromMultipleDeviceToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.DeleteUsersFromMultipleDeviceToolStripMenuItem.Text = "Delete Users From Multiple Device"
        '
        'ImportFromOtherDatabaseToolStripMenuItem
        '
        Me.ImportFromOtherDatabaseToolStripMenuItem.Name = "ImportFromOtherDatabaseToolStripMenuItem"
        Me.ImportFromOtherDatabaseToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.ImportFromOtherDatabaseToolStripMenuItem.Text = "Import From Smart Office  Database"
        Me.ImportFromOtherDatabaseToolStripMenuItem.Visible = False
        '
        'ReportsToolStripMenuItem
        '
        Me.ReportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CalculateAttendanceToolStripMenuItem, Me.ToolStripSeparator3, Me.DailyReportsToolStripMenuItem, Me.MonthlyReportsToolStripMenuItem, Me.YearlyReportsToolStripMenuItem, Me.LeaveEntriesToolStripMenuItem1, Me.OutDoorEntriesToolStripMenuItem, Me.DepartmentSummaryToolStripMenuItem, Me.LeaveSummaryToolStripMenuItem1, Me.ToolStripMenuItem8, Me.ToolStripMenuItem9, Me.DailyEmployeeWiseLogReportToolStripMenuItem, Me.ContinuesAbnormallyReportToolStripMenuItem, Me.LastDayStatusReportToolStripMenuItem, Me.GenerateMemo, Me.ToolStripMenuItem1, Me.MahtrastraReportToolStripMenuItem, Me.ToolStripMenuItem10, Me.ToolStripMenuItem2, Me.ExtraReportsToolStripMenuItem})
        Me.ReportsToolStripMenuItem.Name = "ReportsToolStripMenuItem"
        Me.ReportsToolStripMenuItem.Size = New System.Drawing.Size(123, 20)
        Me.ReportsToolStripMenuItem.Text = "Attendance Reports"
        '
        'CalculateAttendanceToolStripMenuItem
        '
        Me.CalculateAttendanceToolStripMenuItem.Image = CType(resources.GetObject("CalculateAttendanceToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CalculateAttendanceToolStripMenuItem.Name = "CalculateAttendanceToolStripMenuItem"
        Me.CalculateAttendanceToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.CalculateAttendanceToolStripMenuItem.Text = "Re Calculate Attendance"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(219, 6)
        '
        'DailyReportsToolStripMenuItem
        '
        Me.DailyReportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BasicAttendanceReportToolStripMenuItem, Me.DetailedAttendanceReportToolStripMenuItem, Me.DailySummaryAttendanceReportToolStripMenuItem, Me.DailySummaryAttendanceReportToolStripMenuItem1, Me.InOutDurationReportToolStripMenuItem, Me.AttendanceInOutStatusReportToolStripMenuItem, Me.PresentReportToolStripMenuItem, Me.AbsentReportToolStripMenuItem, Me.LateComingReportToolStripMenuItem, Me.EarlyGoingReportToolStripMenuItem, Me.ShortWorkedRecordsToolStripMenuItem, Me.MissedOutPunchReportToolStripMenuItem, Me.LeaveRecordsReportToolStripMenuItem, Me.OutDoorDutyRecordsToolStripMenuItem, Me.ExtraWorkedRecordsToolStripMenuItem, Me.CSVExportToolStripMenuItem, Me.AttendanceSummaryReportToolStripMenuItem})
        Me.DailyReportsToolStripMenuItem.Image = CType(resources.GetObject("DailyReportsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DailyReportsToolStripMenuItem.Name = "DailyReportsToolStripMenuItem"
        Me.DailyReportsToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.DailyReportsToolStripMenuItem.Text = "Daily Attendance Reports"
        '
        'BasicAttendanceReportToolStripMenuItem
        '
        Me.BasicAttendanceReportToolStripMenuItem.Image = CType(resources.GetObject("BasicAttendanceReportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BasicAttendanceReportToolStripMenuItem.Name = "BasicAttendanceReportToolStripMenuItem"
        Me.BasicAttendanceReportToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.BasicAttendanceReportToolStripMenuItem.Text = "Basic Attendance Report"
        '
        'DetailedAttendanceReportToolStripMenuItem
        '
        Me.DetailedAttendanceReportToolStripMenuItem.Image = CType(resources.GetObject("DetailedAttendanceReportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DetailedAttendanceReportToolStripMenuItem.Name = "DetailedAttendanceReportToolStripMenuItem"
        Me.DetailedAttendanceReportToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.DetailedAttendanceReportToolStripMenuItem.Text = "Detailed Attendance Report"
        '
        'DailySummaryAttendanceReportToolStripMenuItem
        '
        Me.DailySummaryAttendanceReportToolStripMenuItem.Image = CType(resources.GetObject("DailySummaryAttendanceReportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DailySummaryAttendanceReportToolStripMenuItem.Name = "DailySummaryAttendanceReportToolStripMenuItem"
        Me.DailySummaryAttendanceReportToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.DailySummaryAttendanceReportToolStripMenuItem.Text = "Daily Summary Attendance Report"
        '
        'DailySummaryAttendanceReportToolStripMenuItem1
        '
        Me.DailySummaryAttendanceReportToolStripMenuItem1.Image = CType(resources.GetObject("DailySummaryAttendanceReportToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.DailySummaryAttendanceReportToolStripMenuItem1.Name = "DailySummaryAttendanceReportToolStripMenuItem1"
        Me.DailySummaryAttendanceReportToolStripMenuItem1.Size = New System.Drawing.Size(302, 22)
        Me.DailySummaryAttendanceReportToolStripMenuItem1.Text = "Daily Detailed Summary Attendance Report"
        '
        'InOutDurationReportToolStripMenuItem
        '
        Me.InOutDurationReportToolStripMenuItem.Image = My.Resources.Resources.c_c
        Me.InOutDurationReportToolStripMenuItem.Name = "InOutDurationReportToolStripMenuItem"
        Me.InOutDurationReportToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.InOutDurationReportToolStripMenuItem.Text = "In Out Duration Report"
        '
        'AttendanceInOutStatusReportToolStripMenuItem
        '
        Me.AttendanceInOutStatusReportToolStripMenuItem.Image = CType(resources.GetObject("AttendanceInOutStatusReportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AttendanceInOutStatusReportToolStripMenuItem.Name = "AttendanceInOutStatusReportToolStripMenuItem"
        Me.AttendanceInOutStatusReportToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.AttendanceInOutStatusReportToolStripMenuItem.Text = "Attendance In/Out  Punch Report"
        '
        'PresentReportToolStripMenuItem
        '
        Me.PresentReportToolStripMenuItem.Image = CType(resources.GetObject("PresentReportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PresentReportToolStripMenuItem.Name = "PresentReportToolStripMenuItem"
        Me.PresentReportToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.PresentReportToolStripMenuItem.Text = "Present Report"
        '
        'AbsentReportToolStripMenuItem
        '
        Me.AbsentReportToolStripMenuItem.Image = CType(resources.GetObject("AbsentReportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AbsentReportToolStripMenuItem.Name = "AbsentReportToolStripMenuItem"
        Me.AbsentReportToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.AbsentReportToolStripMenuItem.Text = "Absent Report"
        '
        'LateComingReportToolStripMenuItem
        '
        Me.LateComingReportToolStripMenuItem.Image = CType(resources.GetObject("LateComingReportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LateComingReportToolStripMenuItem.Name = "LateComingReportToolStripMenuItem"
        Me.LateComingReportToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.LateComingReportToolStripMenuItem.Text = "Late Coming Report"
        '
        'EarlyGoingReportToolStripMenuItem
        '
        Me.EarlyGoingReportToolStripMenuItem.Image = CType(resources.GetObject("EarlyGoingReportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EarlyGoingReportToolStripMenuItem.Name = "EarlyGoingReportToolStripMenuItem"
        Me.EarlyGoingReportToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.EarlyGoingReportToolStripMenuItem.Text = "Early Going Report"
        '
        'ShortWorkedRecordsToolStripMenuItem
        '
        Me.ShortWorkedRecordsToolStripMenuItem.Image = CType(resources.GetObject("ShortWorkedRecordsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ShortWorkedRecordsToolStripMenuItem.Name = "ShortWorkedRecordsToolStripMenuItem"
        Me.ShortWorkedRecordsToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.ShortWorkedRecordsToolStripMenuItem.Text = "Short Worked Records"
        '
        'MissedOutPunchReportToolStripMenuItem
        '
        Me.MissedOutPunchReportToolStripMenuItem.Image = CType(resources.GetObject("MissedOutPunchReportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MissedOutPunchReportToolStripMenuItem.Name = "MissedOutPunchReportToolStripMenuItem"
        Me.MissedOutPunchReportToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.MissedOutPunchReportToolStripMenuItem.Text = "Missed Out Punch Report"
        '
        'LeaveRecordsReportToolStripMenuItem
        '
        Me.LeaveRecordsReportToolStripMenuItem.Image = CType(resources.GetObject("LeaveRecordsReportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LeaveRecordsReportToolStripMenuItem.Name = "LeaveRecordsReportToolStripMenuItem"
        Me.LeaveRecordsReportToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.LeaveRecordsReportToolStripMenuItem.Text = "Leave Records"
        '
        'OutDoorDutyRecordsToolStripMenuItem
        '
        Me.OutDoorDutyRecordsToolStripMenuItem.Image = CType(resources.GetObject("OutDoorDutyRecordsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OutDoorDutyRecordsToolStripMenuItem.Name = "OutDoorDutyRecordsToolStripMenuItem"
        Me.OutDoorDutyRecordsToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.OutDoorDutyRecordsToolStripMenuItem.Text = "Out Door Duty Records"
        '
        'ExtraWorkedRecordsToolStripMenuItem
        '
        Me.ExtraWorkedRecordsToolStripMenuItem.Image = CType(resources.GetObject("ExtraWorkedRecordsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExtraWorkedRecordsToolStripMenuItem.Name = "ExtraWorkedRecordsToolStripMenuItem"
        Me.ExtraWorkedRecordsToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.ExtraWorkedRecordsToolStripMenuItem.Text = "Extra Worked Records"
        '
        'CSVExportToolStripMenuItem
        '
        Me.CSVExportToolStripMenuItem.Image = CType(resources.GetObject("CSVExportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CSVExportToolStripMenuItem.Name = "CSVExportToolStripMenuItem"
        Me.CSVExportToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.CSVExportToolStripMenuItem.Text = "CSV Export"
        '
        'AttendanceSummaryReportToolStripMenuItem
        '
        Me.AttendanceSummaryReportToolStripMenuItem.Image = CType(resources.GetObject("AttendanceSummaryReportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AttendanceSummaryReportToolStripMenuItem.Name = "AttendanceSummaryReportToolStripMenuItem"
        Me.AttendanceSummaryReportToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.AttendanceSummaryReportToolStripMenuItem.Text = "Attendance Summary Report"
        '
        'MonthlyReportsToolStripMenuItem
        '
        Me.MonthlyReportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MonthlyBasicReportToolStripMenuItem, Me.MonthlySummaryReportToolStripMenuItem, Me.MonthlyBasicWorkDurationReportToolStripMenuItem, Me.MonthlyDetailedWorkDurationReportToolStripMenuItem, Me.MonthlyDetailedWorkDurationReportFourPunchToolStripMenuItem, Me.MonthlyPeriodWiseReportToolStripMenuItem, Me.EmployeeShiftSchedulerToolStripMenuItem, Me.OTSummaryToolStripMenuItem, Me.CSVExportToolStripMenuItem1, Me.ToolStripMenuItem5, Me.MonthlyFirstInReportToolStripMenuItem})
        Me.MonthlyReportsToolStripMenuItem.Image = CType(resources.GetObject("MonthlyReportsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MonthlyReportsToolStripMenuItem.Name = "MonthlyReportsToolStripMenuItem"
        Me.MonthlyReportsToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.MonthlyReportsToolStripMenuItem.Text = "Monthly Reports"
        '
        'MonthlyBasicReportToolStripMenuItem
        '
        Me.MonthlyBasicReportToolStripMenuItem.Image = CType(resources.GetObject("MonthlyBasicReportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MonthlyBasicReportToolStripMenuItem.Name = "MonthlyBasicReportToolStripMenuItem"
        Me.MonthlyBasicReportToolStripMenuItem.Size = New System.Drawing.Size(352, 22)
        Me.MonthlyBasicReportToolStripMenuItem.Text = "Monthly Basic Report"
        '
        'MonthlySummaryReportToolStripMenuItem
        '
        Me.MonthlySummaryReportToolStripMenuItem.Image = CType(resources.GetObject("MonthlySummaryReportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MonthlySummaryReportToolStripMenuItem.Name = "MonthlySummaryReportToolStripMenuItem"
        Me.MonthlySummaryReportToolStripMenuItem.Size = New System.Drawing.Size(352, 22)
        Me.MonthlySummaryReportToolStripMenuItem.Text = "Monthly Summary Report"
        '
        'MonthlyBasicWorkDurationReportToolStripMenuItem
        '
        Me.MonthlyBasicWorkDurationReportToolStripMenuItem.Image = CType(resources.GetObject("MonthlyBasicWorkDurationReportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MonthlyBasicWorkDurationReportToolStripMenuItem.Name = "MonthlyBasicWorkDurationReportToolStripMenuItem"
        Me.MonthlyBasicWorkDurationReportToolStripMenuItem.Size = New System.Drawing.Size(352, 22)
        Me.MonthlyBasicWorkDurationReportToolStripMenuItem.Text = "Monthly Basic Work Duration Report"
        '
        'MonthlyDetailedWorkDurationReportToolStripMenuItem
        '
        Me.MonthlyDetailedWorkDurationReportToolStripMenuItem.Image = CType(resources.GetObject("MonthlyDetailedWorkDurationReportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MonthlyDetailedWorkDurationReportToolStripMenuItem.Name = "MonthlyDetailedWorkDurationReportToolStripMenuItem"
        Me.MonthlyDetailedWorkDurationReportToolStripMenuItem.Size = New System.Drawing.Size(352, 22)
        Me.MonthlyDetailedWorkDurationReportToolStripMenuItem.Text = "Monthly Detailed Work Duration Report"
        '
        'MonthlyDetailedWorkDurationReportFourPunchToolStripMenuItem
        '
        Me.MonthlyDetailedWorkDurationReportFourPunchToolStripMenuItem.Image = My.Resources.Resources.c_c
        Me.MonthlyDetailedWorkDurationReportFourPunchToolStripMenuItem.Name = "MonthlyDetailedWorkDurationReportFourPunchToolStripMenuItem"
        Me.MonthlyDetailedWorkDurationReportFourPunchToolStripMenuItem.Size = New System.Drawing.Size(352, 22)
        Me.MonthlyDetailedWorkDurationReportFourPunchToolStripMenuItem.Text = "Monthly Detailed Work Duration Report(Four Punch)"
        '
        'MonthlyPeriodWiseReportToolStripMenuItem
        '
        Me.MonthlyPeriodWiseReportToolStripMenuItem.Image = CType(resources.GetObject("MonthlyPeriodWiseReportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MonthlyPeriodWiseReportToolStripMenuItem.Name = "MonthlyPeriodWiseReportToolStripMenuItem"
        Me.MonthlyPeriodWiseReportToolStripMenuItem.Size = New System.Drawing.Size(352, 22)
        Me.MonthlyPeriodWiseReportToolStripMenuItem.Text = "Monthly Period Wise Report"
        '
        'EmployeeShiftSchedulerToolStripMenuItem
        '
        Me.EmployeeShiftSchedulerToolStripMenuItem.Image = CType(resources.GetObject("EmployeeShiftSchedulerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EmployeeShiftSchedulerToolStripMenuItem.Name = "EmployeeShiftSchedulerToolStripMenuItem"
        Me.EmployeeShiftSchedulerToolStripMenuItem.Size = New System.Drawing.Size(352, 22)
        Me.EmployeeShiftSchedulerToolStripMenuItem.Text = "Employee Shift Scheduler"
        '
        'OTSummaryToolStripMenuItem
        '
        Me.OTSummaryToolStripMenuItem.Image = My.Resources.Resources.c_c
        Me.OTSummaryToolStripMenuItem.Name = "OTSummaryToolStripMenuItem"
        Me.OTSummaryToolStripMenuItem.Size = New System.Drawing.Size(352, 22)
        Me.OTSummaryToolStripMenuItem.Text = "OT Summary"
        '
        'CSVExportToolStripMenuItem1
        '
        Me.CSVExportToolStripMenuItem1.Image = CType(resources.GetObject("CSVExportToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.CSVExportToolStripMenuItem1.Name = "CSVExportToolStripMenuItem1"
        Me.CSVExportToolStripMenuItem1.Size = New System.Drawing.Size(352, 22)
        Me.CSVExportToolStripMenuItem1.Text = "CSV Export"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Image = My.Resources.Resources.c_c
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(352, 22)
        Me.ToolStripMenuItem5.Text = "CSV Export(Short Report)"
        '
        'MonthlyFirstInReportToolStripMenuItem
        '
        Me.MonthlyFirstInReportToolStripMenuItem.Image = My.Resources.Resources.c_c1
        Me.MonthlyFirstInReportToolStripMenuItem.Name = "MonthlyFirstInReportToolStripMenuItem"
        Me.MonthlyFirstInReportToolStripMenuItem.Size = New System.Drawing.Size(352, 22)
        Me.MonthlyFirstInReportToolStripMenuItem.Text = "Monthly First In Report"
        '
        'YearlyReportsToolStripMenuItem
        '
        Me.YearlyReportsToolStripMenuItem.Image = CType(resources.GetObject("YearlyReportsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.YearlyReportsToolStripMenuItem.Name = "YearlyReportsToolStripMenuItem"
        Me.YearlyReportsToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.YearlyReportsToolStripMenuItem.Text = "Yearly  Report"
        '
        'LeaveEntriesToolStripMenuItem1
        '
        Me.LeaveEntriesToolStripMenuItem1.Image = CType(resources.GetObject("LeaveEntriesToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.LeaveEntriesToolStripMenuItem1.Name = "LeaveEntriesToolStripMenuItem1"
        Me.LeaveEntriesToolStripMenuItem1.Size = New System.Drawing.Size(222, 22)
        Me.LeaveEntriesToolStripMenuItem1.Text = "Leave Entries"
        '
        'OutDoorEntriesToolStripMenuItem
        '
        Me.OutDoorEntriesToolStripMenuItem.Image = CType(resources.GetObject("OutDoorEntriesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OutDoorEntriesToolStripMenuItem.Name = "OutDoorEntriesToolStripMenuItem"
        Me.OutDoorEntriesToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.OutDoorEntriesToolStripMenuItem.Text = "OutDoor Entries"
        '
        'DepartmentSummaryToolStripMenuItem
        '
        Me.DepartmentSummaryToolStripMenuItem.Image = CType(resources.GetObject("DepartmentSummaryToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DepartmentSummaryToolStripMenuItem.Name = "DepartmentSummaryToolStripMenuItem"
        Me.DepartmentSummaryToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.DepartmentSummaryToolStripMenuItem.Text = "Department Summary"
        '
        'LeaveSummaryToolStripMenuItem1
        '
        Me.LeaveSummaryToolStripMenuItem1.Image = CType(resources.GetObject("LeaveSummaryToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.LeaveSummaryToolStripMenuItem1.Name = "LeaveSummaryToolStripMenuItem1"
        Me.LeaveSummaryToolStripMenuItem1.Size = New System.Drawing.Size(222, 22)
        Me.LeaveSummaryToolStripMenuItem1.Text = "Leave Summary"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Image = CType(resources.GetObject("ToolStripMenuItem8.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(222, 22)
        Me.ToolStripMenuItem8.Text = "Random Check Report"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Image = CType(resources.GetObject("ToolStripMenuItem9.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(222, 22)
        Me.ToolStripMenuItem9.Text = "Log Report"
        '
        'DailyEmployeeWiseLogReportToolStripMenuItem
        '
        Me.DailyEmployeeWiseLogReportToolStripMenuItem.Image = CType(resources.GetObject("DailyEmployeeWiseLogReportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DailyEmployeeWiseLogReportToolStripMenuItem.Name = "DailyEmployeeWiseLogReportToolStripMenuItem"
        Me.DailyEmployeeWiseLogReportToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.DailyEmployeeWiseLogReportToolStripMenuItem.Text = "Daily Log Report Matrix"
        '
        'ContinuesAbnormallyReportToolStripMenuItem
        '
        Me.ContinuesAbnormallyReportToolStripMenuItem.Image = CType(resources.GetObject("ContinuesAbnormallyReportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ContinuesAbnormallyReportToolStripMenuItem.Name = "ContinuesAbnormallyReportToolStripMenuItem"
        Me.ContinuesAbnormallyReportToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.ContinuesAbnormallyReportToolStripMenuItem.Text = "Continues Abnormal Report"
        '
        'LastDayStatusReportToolStripMenuItem
        '
        Me.LastDayStatusReportToolStripMenuItem.Image = CType(resources.GetObject("LastDayStatusReportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LastDayStatusReportToolStripMenuItem.Name = "LastDayStatusReportToolStripMenuItem"
        Me.LastDayStatusReportToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.LastDayStatusReportToolStripMenuItem.Text = "Last Day Status Report"
        '
        'GenerateMemo
        '
        Me.GenerateMemo.Image = CType(resources.GetObject("GenerateMemo.Image"), System.Drawing.Image)
        Me.GenerateMemo.Name = "GenerateMemo"
        Me.GenerateMemo.Size = New System.Drawing.Size(222, 22)
        Me.GenerateMemo.Text = "Generate Memo"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DepartmentMatrix, Me.CompanyMatrix, Me.EmployeeGraph, Me.DepartmentGraph, Me.CompanyGraph})
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(222, 22)
        Me.ToolStripMenuItem1.Text = "Special Reports"
        '
        'DepartmentMatrix
        '
        Me.DepartmentMatrix.Image = CType(resources.GetObject("DepartmentMatrix.Image"), System.Drawing.Image)
        Me.DepartmentMatrix.Name = "DepartmentMatrix"
        Me.DepartmentMatrix.Size = New System.Drawing.Size(269, 22)
        Me.DepartmentMatrix.Text = "Department Vs EmployeeType Matrix"
        '
        'CompanyMatrix
        '
        Me.CompanyMatrix.Image = CType(resources.GetObject("CompanyMatrix.Image"), System.Drawing.Image)
        Me.CompanyMatrix.Name = "CompanyMatrix"
        Me.CompanyMatrix.Size = New System.Drawing.Size(269, 22)
        Me.CompanyMatrix.Text = "Company Vs EmployeeType Matrix"
        '
        'EmployeeGraph
        '
        Me.EmployeeGraph.Image = CType(resources.GetObject("EmployeeGraph.Image"), System.Drawing.Image)
        Me.EmployeeGraph.Name = "EmployeeGraph"
        Me.EmployeeGraph.Size = New System.Drawing.Size(269, 22)
        Me.EmployeeGraph.Text = "Employee Graph"
        '
        'DepartmentGraph
        '
        Me.DepartmentGraph.Image = CType(resources.GetObject("DepartmentGraph.Image"), System.Drawing.Image)
        Me.DepartmentGraph.Name = "DepartmentGraph"
        Me.DepartmentGraph.Size = New System.Drawing.Size(269, 22)
        Me.DepartmentGraph.Text = "Department Graph"
        '
        'CompanyGraph
        '
        Me.CompanyGraph.Image = CType(resources.GetObject("CompanyGraph.Image"), System.Drawing.Image)
        Me.CompanyGraph.Name = "CompanyGraph"
        Me.CompanyGraph.Size = New System.Drawing.Size(269, 22)
        Me.CompanyGraph.Text = "Company Graph"
        '
        'MahtrastraReportToolStripMenuItem
        '
        Me.MahtrastraReportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MusterRollReportToolStripMenuItem1, Me.FormJToolStripMenuItem, Me.DetailedFormJToolStripMenuItem, Me.ManualEntryReportToolStripMenuItem, Me.MonthlyCSVExportSpineToolStripMenuItem})
        Me.MahtrastraReportToolStripMenuItem.Image = CType(resources.GetObject("MahtrastraReportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MahtrastraReportToolStripMenuItem.Name = "MahtrastraReportToolStripMenuItem"
        Me.MahtrastraReportToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.MahtrastraReportToolStripMenuItem.Text = "Customised Reports"
        '
        'MusterRollReportToolStripMenuItem1
        '
        Me.MusterRollReportToolStripMenuItem1.Image = CType(resources.GetObject("MusterRollReportToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.MusterRollReportToolStripMenuItem1.Name = "MusterRollReportToolStripMenuItem1"
        Me.MusterRollReportToolStripMenuItem1.Size = New System.Drawing.Size(211, 22)
        Me.MusterRollReportToolStripMenuItem1.Text = "Muster Roll Report"
        '
        'FormJToolStripMenuItem
        '
        Me.FormJToolStripMenuItem.Image = CType(resources.GetObject("FormJToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FormJToolStripMenuItem.Name = "FormJToolStripMenuItem"
        Me.FormJToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.FormJToolStripMenuItem.Text = "Form J"
        '
        'DetailedFormJToolStripMenuItem
        '
        Me.DetailedFormJToolStripMenuItem.Image = CType(resources.GetObject("DetailedFormJToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DetailedFormJToolStripMenuItem.Name = "DetailedFormJToolStripMenuItem"
        Me.DetailedFormJToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.DetailedFormJToolStripMenuItem.Text = "Detailed Form J"
        '
        'ManualEntryReportToolStripMenuItem
        '
        Me.ManualEntryReportToolStripMenuItem.Image = My.Resources.Resources.c_c1
        Me.ManualEntryReportToolStripMenuItem.Name = "ManualEntryReportToolStripMenuItem"
        Me.ManualEntryReportToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ManualEntryReportToolStripMenuItem.Text = "Manual Entry Report"
        '
        'MonthlyCSVExportSpineToolStripMenuItem
        '
        Me.MonthlyCSVExportSpineToolStripMenuItem.Image = My.Resources.Resources.c_c
        Me.MonthlyCSVExportSpineToolStripMenuItem.Name = "MonthlyCSVExportSpineToolStripMenuItem"
        Me.MonthlyCSVExportSpineToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.MonthlyCSVExportSpineToolStripMenuItem.Text = "Monthly CSV Export Spine"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WorkingEmployeesReportToolStripMenuItem, Me.ResignedEmployeesReportToolStripMenuItem})
        Me.ToolStripMenuItem10.Image = CType(resources.GetObject("ToolStripMenuItem10.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(222, 22)
        Me.ToolStripMenuItem10.Text = "Employee Details Report"
        '
        'WorkingEmployeesReportToolStripMenuItem
        '
        Me.WorkingEmployeesReportToolStripMenuItem.Image = CType(resources.GetObject("WorkingEmployeesReportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WorkingEmployeesReportToolStripMenuItem.Name = "WorkingEmployeesReportToolStripMenuItem"
        Me.WorkingEmployeesReportToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.WorkingEmployeesReportToolStripMenuItem.Text = "Working Employees Report"
        '
        'ResignedEmployeesReportToolStripMenuItem
        '
        Me.ResignedEmployeesReportToolStripMenuItem.Image = CType(resources.GetObject("ResignedEmployeesReportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ResignedEmployeesReportToolStripMenuItem.Name = "ResignedEmployeesReportToolStripMenuItem"
        Me.ResignedEmployeesReportToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.ResignedEmployeesReportToolStripMenuItem.Text = "Resigned Employees Report"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.AttendanceLogsEmployeeWiseToolStripMenuItem, Me.ToolStripMenuItem6, Me.ToolStripMenuItem4, Me.ExportDeviceLogsInCustomFormatToolStripMenuItem, Me.SAPP10P20ExportToolStripMenuItem})
        Me.ToolStripMenuItem2.Image = CType(resources.GetObject("ToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(222, 22)
        Me.ToolStripMenuItem2.Text = "Export Logs"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Image = CType(resources.GetObject("ToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(272, 22)
        Me.ToolStripMenuItem3.Text = "Attendance Logs"
        '
        'AttendanceLogsEmployeeWiseToolStripMenuItem
        '
        Me.AttendanceLogsEmployeeWiseToolStripMenuItem.Image = CType(resources.GetObject("AttendanceLogsEmployeeWiseToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AttendanceLogsEmployeeWiseToolStripMenuItem.Name = "AttendanceLogsEmployeeWiseToolStripMenuItem"
        Me.AttendanceLogsEmployeeWiseToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.AttendanceLogsEmployeeWiseToolStripMenuItem.Text = "Attendance Logs (Employee Wise)"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Image = CType(resources.GetObject("ToolStripMenuItem6.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(272, 22)
        Me.ToolStripMenuItem6.Text = "Device Logs"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Image = CType(resources.GetObject("ToolStripMenuItem4.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(272, 22)
        Me.ToolStripMenuItem4.Text = "Logs in Third party Payroll Format"
        '
        'ExportDeviceLogsInCustomFormatToolStripMenuItem
        '
        Me.ExportDeviceLogsInCustomFormatToolStripMenuItem.Image = My.Resources.Resources.c_c
        Me.ExportDeviceLogsInCustomFormatToolStripMenuItem.Name = "ExportDeviceLogsInCustomFormatToolStripMenuItem"
        Me.ExportDeviceLogsInCustomFormatToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.ExportDeviceLogsInCustomFormatToolStripMenuItem.Text = "Export Device Logs in Custom Format"
        '
        'SAPP10P20ExportToolStripMenuItem
        '
        Me.SAPP10P20ExportToolStripMenuItem.Image = CType(resources.GetObject("SAPP10P20ExportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SAPP10P20ExportToolStripMenuItem.Name = "SAPP10P20ExportToolStripMenuItem"
        Me.SAPP10P20ExportToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.SAPP10P20ExportToolStripMenuItem.Text = "SAP P10/P20 Export"
        '
        'ExtraReportsToolStripMenuItem
        '
        Me.ExtraReportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CustomMonthlyStatusReportToolStripMenuItem, Me.MonthlyToolStripMenuItem, Me.MonthlyHourwiseSummaryToolStripMenuItem, Me.MonthlyDesignationSheetToolStripMenuItem, Me.PunchReportByDatetimeToolStripMenuItem, Me.DeviceLogsCountReportToolStripMenuItem, Me.MonthlyLateEarlyMusterReportToolStripMenuItem, Me.DailyExceptionToolStripMenuItem, Me.MonthlySummaryDurationToolStripMenuItem, Me.CustomOTReportToolStripMenuItem, Me.DailySheetDeisgnationToolStripMenuItem})
        Me.ExtraReportsToolStripMenuItem.Image = My.Resources.Resources.c_c
        Me.ExtraReportsToolStripMenuItem.Name = "ExtraReportsToolStripMenuItem"
        Me.ExtraReportsToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.ExtraReportsToolStripMenuItem.Text = "Extra Reports"
        '
        'CustomMonthlyStatusReportToolStripMenuItem
        '
        Me.CustomMonthlyStatusReportToolStripMenuItem.Image = My.Resources.Resources.c_c
        Me.CustomMonthlyStatusReportToolStripMenuItem.Name = "CustomMonthlyStatusReportToolStripMenuItem"
        Me.CustomMonthlyStatusReportToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.CustomMonthlyStatusReportToolStripMenuItem.Text = "Custom Monthly Status Report"
        '
        'MonthlyToolStripMenuItem
        '
        Me.MonthlyToolStripMenuItem.Image = My.Resources.Resources.c_c
        Me.MonthlyToolStripMenuItem.Name = "MonthlyToolStripMenuItem"
        Me.MonthlyToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.MonthlyToolStripMenuItem.Text = "Monthly Late Arrival Early Departure Report"
        '
        'MonthlyHourwiseSummaryToolStripMenuItem
        '
        Me.MonthlyHourwiseSummaryToolStripMenuItem.Name = "MonthlyHourwiseSummaryToolStripMenuItem"
        Me.MonthlyHourwiseSummaryToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.MonthlyHourwiseSummaryToolStripMenuItem.Text = "Monthly Hour Wise Summary"
        '
        'MonthlyDesignationSheetToolStripMenuItem
        '
        Me.MonthlyDesignationSheetToolStripMenuItem.Name = "MonthlyDesignationSheetToolStripMenuItem"
        Me.MonthlyDesignationSheetToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.MonthlyDesignationSheetToolStripMenuItem.Text = "Monthly Sheet Designation"
        '
        'PunchReportByDatetimeToolStripMenuItem
        '
        Me.PunchReportByDatetimeToolStripMenuItem.Name = "PunchReportByDatetimeToolStripMenuItem"
        Me.PunchReportByDatetimeToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.PunchReportByDatetimeToolStripMenuItem.Text = "Punch Report By Datetime"
        '
        'DeviceLogsCountReportToolStripMenuItem
        '
        Me.DeviceLogsCountReportToolStripMenuItem.Name = "DeviceLogsCountReportToolStripMenuItem"
        Me.DeviceLogsCountReportToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.DeviceLogsCountReportToolStripMenuItem.Text = "Device Logs Count Report"
        '
        'MonthlyLateEarlyMusterReportToolStripMenuItem
        '
        Me.MonthlyLateEarlyMusterReportToolStripMenuItem.Name = "MonthlyLateEarlyMusterReportToolStripMenuItem"
        Me.MonthlyLateEarlyMusterReportToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.MonthlyLateEarlyMusterReportToolStripMenuItem.Text = "Monthly Late+Early Muster Report"
        '
        'DailyExceptionToolStripMenuItem
        '
        Me.DailyExceptionToolStripMenuItem.Name = "DailyExceptionToolStripMenuItem"
        Me.DailyExceptionToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.DailyExceptionToolStripMenuItem.Text = "Daily Exception Report"
        '
        'MonthlySummaryDurationToolStripMenuItem
        '
        Me.MonthlySummaryDurationToolStripMenuItem.Name = "MonthlySummaryDurationToolStripMenuItem"
        Me.MonthlySummaryDurationToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.MonthlySummaryDurationToolStripMenuItem.Text = "Monthly Summary(Duration) Report"
        Me.MonthlySummaryDurationToolStripMenuItem.Visible = False
        '
        'CustomOTReportToolStripMenuItem
        '
        Me.CustomOTReportToolStripMenuItem.Name = "CustomOTReportToolStripMenuItem"
        Me.CustomOTReportToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.CustomOTReportToolStripMenuItem.Text = "Custom OT Report"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator17, Me.ToolStripMenuItem14, Me.ToolStripMenuItem15, Me.ToolStripMenuItem16, Me.ToolStripMenuItem17, Me.ToolStripMenuItem18, Me.ToolStripMenuItem19, Me.ToolStripMenuItem20, Me.ToolStripMenuItem21})
        Me.ToolStripMenuItem7.Enabled = False
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(98, 20)
        Me.ToolStripMenuItem7.Text = "Access Control"
        Me.ToolStripMenuItem7.Visible = False
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(194, 6)
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Image = CType(resources.GetObject("ToolStripMenuItem14.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(197, 22)
        Me.ToolStripMenuItem14.Text = "Building Locations"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Image = CType(resources.GetObject("ToolStripMenuItem15.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(197, 22)
        Me.ToolStripMenuItem15.Text = "Controllers"
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Image = CType(resources.GetObject("ToolStripMenuItem16.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(197, 22)
        Me.ToolStripMenuItem16.Text = "TimeZones"
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(197, 22)
        Me.ToolStripMenuItem17.Text = "Access Groups"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Image = CType(resources.GetObject("ToolStripMenuItem18.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(197, 22)
        Me.ToolStripMenuItem18.Text = "Holidays"
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(197, 22)
        Me.ToolStripMenuItem19.Text = "Multi Groups"
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.Image = CType(resources.GetObject("ToolStripMenuItem20.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(197, 22)
        Me.ToolStripMenuItem20.Text = "Server Sent Commands"
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.Size = New System.Drawing.Size(197, 22)
        Me.ToolStripMenuItem21.Text = "Online Downloader"
        '
        'CanteenToolStripMenuItem
        '
        Me.CanteenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CanteenMenuItemsToolStripMenuItem, Me.CanteenTimingsToolStripMenuItem, Me.CanteenReportsToolStripMenuItem})
        Me.CanteenToolStripMenuItem.Name = "CanteenToolStripMenuItem"
        Me.CanteenToolStripMenuItem.Size = New System.Drawing.Size(63, 20)
        Me.CanteenToolStripMenuItem.Text = "Canteen"
        '
        'CanteenMenuItemsToolStripMenuItem
        '
        Me.CanteenMenuItemsToolStripMenuItem.Name = "CanteenMenuItemsToolStripMenuItem"
        Me.CanteenMenuItemsToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CanteenMenuItemsToolStripMenuItem.Text = "Canteen Items"
        '
        'CanteenTimingsToolStripMenuItem
        '
        Me.CanteenTimingsToolStripMenuItem.Name = "CanteenTimingsToolStripMenuItem"
        Me.CanteenTimingsToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CanteenTimingsToolStripMenuItem.Text = "Canteen Timings"
        '
        'CanteenReportsToolStripMenuItem
        '
        Me.CanteenReportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DailyEmployeeWiseConsumptionToolStripMenuItem, Me.SummaryReportToolStripMenuItem, Me.WorkCodeReportDailyToolStripMenuItem, Me.WorkCodeReportConsolidatedToolStripMenuItem})
        Me.CanteenReportsToolStripMenuItem.Image = CType(resources.GetObject("CanteenReportsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CanteenReportsToolStripMenuItem.Name = "CanteenReportsToolStripMenuItem"
        Me.CanteenReportsToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.CanteenReportsToolStripMenuItem.Text = "Canteen Reports"
        '
        'DailyEmployeeWiseConsumptionToolStripMenuItem
        '
        Me.DailyEmployeeWiseConsumptionToolStripMenuItem.Image = CType(resources.GetObject("DailyEmployeeWiseConsumptionToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DailyEmployeeWiseConsumptionToolStripMenuItem.Name = "DailyEmployeeWiseConsumptionToolStripMenuItem"
        Me.DailyEmployeeWiseConsumptionToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.DailyEmployeeWiseConsumptionToolStripMenuItem.Text = "Daily Report"
        '
        'SummaryReportToolStripMenuItem
        '
        Me.SummaryReportToolStripMenuItem.Image = CType(resources.GetObject("SummaryReportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SummaryReportToolStripMenuItem.Name = "SummaryReportToolStripMenuItem"
        Me.SummaryReportToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.SummaryReportToolStripMenuItem.Text = "Summary Report"
        '
        'WorkCodeReportDailyToolStripMenuItem
        '
        Me.WorkCodeReportDailyToolStripMenuItem.Name = "WorkCodeReportDailyToolStripMenuItem"
        Me.WorkCodeReportDailyToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.WorkCodeReportDailyToolStripMenuItem.Text = "Work Code Report(Daily)"
        '
        'WorkCodeReportConsolidatedToolStripMenuItem
        '
        Me.WorkCodeReportConsolidatedToolStripMenuItem.Name = "WorkCodeReportConsolidatedToolStripMenuItem"
        Me.WorkCodeReportConsolidatedToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.WorkCodeReportConsolidatedToolStripMenuItem.Text = "Work Code Report(Consolidated)"
        '
        'PayrollToolStripMenuItem
        '
        Me.PayrollToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalaryStructuresToolStripMenuItem, Me.LoansToolStripMenuItem, Me.ReimbursementRecordsToolStripMenuItem, Me.PayslipRecordsToolStripMenuItem, Me.PayrollReportsToolStripMenuItem})
        Me.PayrollToolStripMenuItem.Name = "PayrollToolStripMenuItem"
        Me.PayrollToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.PayrollToolStripMenuItem.Text = "Payroll "
        Me.PayrollToolStripMenuItem.Visible = False
        '
        'SalaryStructuresToolStripMenuItem
        '
        Me.SalaryStructuresToolStripMenuItem.Name = "SalaryStructuresToolStripMenuItem"
        Me.SalaryStructuresToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.SalaryStructuresToolStripMenuItem.Text = "Salary Structures"
        '
        'LoansToolStripMenuItem
        '
        Me.LoansToolStripMenuItem.Name = "LoansToolStripMenuItem"
        Me.LoansToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.LoansToolStripMenuItem.Text = "Loan Details"
        '
        'ReimbursementRecordsToolStripMenuItem
        '
        Me.ReimbursementRecordsToolStripMenuItem.Name = "ReimbursementRecordsToolStripMenuItem"
        Me.ReimbursementRecordsToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.ReimbursementRecordsToolStripMenuItem.Text = "Reimbursement Details"
        '
        'PayslipRecordsToolStripMenuItem
        '
        Me.PayslipRecordsToolStripMenuItem.Name = "PayslipRecordsToolStripMenuItem"
        Me.PayslipRecordsToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.PayslipRecordsToolStripMenuItem.Text = "Payslip Records"
        '
        'PayrollReportsToolStripMenuItem
        '
        Me.PayrollReportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MonthlyReportsToolStripMenuItem1, Me.Form2ToolStripMenuItem, Me.LoanReportToolStripMenuItem, Me.ReimbursementReportToolStripMenuItem})
        Me.PayrollReportsToolStripMenuItem.Name = "PayrollReportsToolStripMenuItem"
        Me.PayrollReportsToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.PayrollReportsToolStripMenuItem.Text = "Payroll Reports"
        '
        'MonthlyReportsToolStripMenuItem1
        '
        Me.MonthlyReportsToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GeneratePayslipToolStripMenuItem, Me.GeneratePayslipWithAttendanceDetailsToolStripMenuItem, Me.PTReportToolStripMenuItem, Me.ESICReportToolStripMenuItem, Me.PFReportToolStripMenuItem, Me.TDSReportToolStripMenuItem, Me.OTReportToolStripMenuItem, Me.LOPReportToolStripMenuItem, Me.BankTransferStatementToolStripMenuItem})
        Me.MonthlyReportsToolStripMenuItem1.Name = "MonthlyReportsToolStripMenuItem1"
        Me.MonthlyReportsToolStripMenuItem1.Size = New System.Drawing.Size(196, 22)
        Me.MonthlyReportsToolStripMenuItem1.Text = "Monthly Reports"
        '
        'GeneratePayslipToolStripMenuItem
        '
        Me.GeneratePayslipToolStripMenuItem.Name = "GeneratePayslipToolStripMenuItem"
        Me.GeneratePayslipToolStripMenuItem.Size = New System.Drawing.Size(291, 22)
        Me.GeneratePayslipToolStripMenuItem.Text = "Generate Payslip"
        '
        'GeneratePayslipWithAttendanceDetailsToolStripMenuItem
        '
        Me.GeneratePayslipWithAttendanceDetailsToolStripMenuItem.Name = "GeneratePayslipWithAttendanceDetailsToolStripMenuItem"
        Me.GeneratePayslipWithAttendanceDetailsToolStripMenuItem.Size = New System.Drawing.Size(291, 22)
        Me.GeneratePayslipWithAttendanceDetailsToolStripMenuItem.Text = "Generate Payslip With Attendance Details"
        '
        'PTReportToolStripMenuItem
        '
        Me.PTReportToolStripMenuItem.Name = "PTReportToolStripMenuItem"
        Me.PTReportToolStripMenuItem.Size = New System.Drawing.Size(291, 22)
        Me.PTReportToolStripMenuItem.Text = "PT Report"
        '
        'ESICReportToolStripMenuItem
        '
        Me.ESICReportToolStripMenuItem.Name = "ESICReportToolStripMenuItem"
        Me.ESICReportToolStripMenuItem.Size = New System.Drawing.Size(291, 22)
        Me.ESICReportToolStripMenuItem.Text = "ESIC Report"
        '
        'PFReportToolStripMenuItem
        '
        Me.PFReportToolStripMenuItem.Name = "PFReportToolStripMenuItem"
        Me.PFReportToolStripMenuItem.Size = New System.Drawing.Size(291, 22)
        Me.PFReportToolStripMenuItem.Text = "PF Report"
        '
        'TDSReportToolStripMenuItem
        '
        Me.TDSReportToolStripMenuItem.Name = "TDSReportToolStripMenuItem"
        Me.TDSReportToolStripMenuItem.Size = New System.Drawing.Size(291, 22)
        Me.TDSReportToolStripMenuItem.Text = "TDS Report"
        '
        'OTReportToolStripMenuItem
        '
        Me.OTReportToolStripMenuItem.Name = "OTReportToolStripMenuItem"
        Me.OTReportToolStripMenuItem.Size = New System.Drawing.Size(291, 22)
        Me.OTReportToolStripMenuItem.Text = "OT Report"
        '
        'LOPReportToolStripMenuItem
        '
        Me.LOPReportToolStripMenuItem.Name = "LOPReportToolStripMenuItem"
        Me.LOPReportToolStripMenuItem.Size = New System.Drawing.Size(291, 22)
        Me.LOPReportToolStripMenuItem.Text = "LOP Report"
        '
        'BankTransferStatementToolStripMenuItem
        '
        Me.BankTransferStatementToolStripMenuItem.Name = "BankTransferStatementToolStripMenuItem"
        Me.BankTransferStatementToolStripMenuItem.Size = New System.Drawing.Size(291, 22)
        Me.BankTransferStatementToolStripMenuItem.Text = "Bank Transfer Statement"
        '
        'Form2ToolStripMenuItem
        '
        Me.Form2ToolStripMenuItem.Name = "Form2ToolStripMenuItem"
        Me.Form2ToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.Form2ToolStripMenuItem.Text = "Form 2A"
        '
        'LoanReportToolStripMenuItem
        '
        Me.LoanReportToolStripMenuItem.Name = "LoanReportToolStripMenuItem"
        Me.LoanReportToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.LoanReportToolStripMenuItem.Text = "Loan Report"
        '
        'ReimbursementReportToolStripMenuItem
        '
        Me.ReimbursementReportToolStripMenuItem.Name = "ReimbursementReportToolStripMenuItem"
        Me.ReimbursementReportToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.ReimbursementReportToolStripMenuItem.Text = "Reimbursement Report"
        '
        'PunchMonitoringToolStripMenuItem
        '
        Me.PunchMonitoringToolStripMenuItem.Name = "PunchMonitoringToolStripMenuItem"
        Me.PunchMonitoringToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.PunchMonitoringToolStripMenuItem.Text = "Monitor"
        '
        'WindowsToolStripMenuItem
        '
        Me.WindowsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TileHorizontalToolStripMenuItem, Me.TileVerticalToolStripMenuItem, Me.ArrangeIconsToolStripMenuItem, Me.CascadeToolStripMenuItem, Me.CloseAllToolStripMenuItem, Me.ToolStripSeparator15})
        Me.WindowsToolStripMenuItem.Name = "WindowsToolStripMenuItem"
        Me.WindowsToolStripMenuItem.Size = New System.Drawing.Size(68, 20)
        Me.WindowsToolStripMenuItem.Text = "Windows"
        '
        'TileHorizontalToolStripMenuItem
        '
        Me.TileHorizontalToolStripMenuItem.Name = "TileHorizontalToolStripMenuItem"
        Me.TileHorizontalToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.TileHorizontalToolStripMenuItem.Text = "Tile Horizontal"
        '
        'TileVerticalToolStripMenuItem
        '
        Me.TileVerticalToolStripMenuItem.Name = "TileVerticalToolStripMenuItem"
        Me.TileVerticalToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.TileVerticalToolStripMenuItem.Text = "Tile Vertical"
        '
        'ArrangeIconsToolStripMenuItem
        '
        Me.ArrangeIconsToolStripMenuItem.Name = "ArrangeIconsToolStripMenuItem"
        Me.ArrangeIconsToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.ArrangeIconsToolStripMenuItem.Text = "Arrange Icons"
        '
        'CascadeToolStripMenuItem
        '
        Me.CascadeToolStripMenuItem.Name = "CascadeToolStripMenuItem"
        Me.CascadeToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.CascadeToolStripMenuItem.Text = "Cascade"
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        Me.CloseAllToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.CloseAllToolStripMenuItem.Text = "Close All"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(148, 6)
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LicenseDetailsToolStripMenuItem, Me.AboutToolStripMenuItem, Me.ExtendEvaluationPeriodToolStripMenuItem, Me.RaisingToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'LicenseDetailsToolStripMenuItem
        '
        Me.LicenseDetailsToolStripMenuItem.Name = "LicenseDetailsToolStripMenuItem"
        Me.LicenseDetailsToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.LicenseDetailsToolStripMenuItem.Text = "Support Details"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.AboutToolStripMenuItem.Text = "About eTimeTrackLite"
        '
        'ExtendEvaluationPeriodToolStripMenuItem
        '
        Me.ExtendEvaluationPeriodToolStripMenuItem.Name = "ExtendEvaluationPeriodToolStripMenuItem"
        Me.ExtendEvaluationPeriodToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ExtendEvaluationPeriodToolStripMenuItem.Text = "Extend Evaluation Period"
        '
        'RaisingToolStripMenuItem
        '
        Me.RaisingToolStripMenuItem.Name = "RaisingToolStripMenuItem"
        Me.RaisingToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.RaisingToolStripMenuItem.Text = "Raise complaint with torraNia"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.stlbl_LoginUser, Me.ToolStripStatusLabel5, Me.stlbl_Role, Me.ToolStripStatusLabel7, Me.stlbl_LoginTime, Me.ToolStripStatusLabel3, Me.stlbl_Link, Me.tsAndLabel, Me.stllbl_link1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 615)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1034, 22)
        Me.StatusStrip1.TabIndex = 15
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.AutoSize = False
        Me.ToolStripStatusLabel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(70, 17)
        Me.ToolStripStatusLabel2.Text = "Login User:"
        Me.ToolStripStatusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'stlbl_LoginUser
        '
        Me.stlbl_LoginUser.AutoSize = False
        Me.stlbl_LoginUser.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.stlbl_LoginUser.Name = "stlbl_LoginUser"
        Me.stlbl_LoginUser.Size = New System.Drawing.Size(100, 17)
        Me.stlbl_LoginUser.Text = "Login User"
        Me.stlbl_LoginUser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.AutoSize = False
        Me.ToolStripStatusLabel5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(70, 17)
        Me.ToolStripStatusLabel5.Text = "Role:"
        Me.ToolStripStatusLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'stlbl_Role
        '
        Me.stlbl_Role.AutoSize = False
        Me.stlbl_Role.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.stlbl_Role.Name = "stlbl_Role"
        Me.stlbl_Role.Size = New System.Drawing.Size(100, 17)
        Me.stlbl_Role.Text = "Role"
        Me.stlbl_Role.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.AutoSize = False
        Me.ToolStripStatusLabel7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(100, 17)
        Me.ToolStripStatusLabel7.Text = "Login Time:"
        Me.ToolStripStatusLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'stlbl_LoginTime
        '
        Me.stlbl_LoginTime.AutoSize = False
        Me.stlbl_LoginTime.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.stlbl_LoginTime.Name = "stlbl_LoginTime"
        Me.stlbl_LoginTime.Size = New System.Drawing.Size(150, 17)
        Me.stlbl_LoginTime.Text = "Login Time"
        Me.stlbl_LoginTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.AutoSize = False
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(285, 17)
        Me.ToolStripStatusLabel3.Spring = True
        Me.ToolStripStatusLabel3.Text = "Powered By: "
        Me.ToolStripStatusLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'stlbl_Link
        '
        Me.stlbl_Link.AutoSize = False
        Me.stlbl_Link.IsLink = True
        Me.stlbl_Link.Name = "stlbl_Link"
        Me.stlbl_Link.Size = New System.Drawing.Size(130, 17)
        Me.stlbl_Link.Text = "http://www.vendor.example"
        '
        'tsAndLabel
        '
        Me.tsAndLabel.AutoSize = False
        Me.tsAndLabel.Name = "tsAndLabel"
        Me.tsAndLabel.Size = New System.Drawing.Size(14, 17)
        Me.tsAndLabel.Text = "&&"
        '
        'stllbl_link1
        '
        Me.stllbl_link1.AutoSize = False
        Me.stllbl_link1.IsLink = True
        Me.stllbl_link1.Name = "stllbl_link1"
        Me.stllbl_link1.Size = New System.Drawing.Size(160, 17)
        Me.stllbl_link1.Text = "http://www.vendor.example"
        '
        'ToolStripButtonUser
        '
        Me.ToolStripButtonUser.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonUser.Image = CType(resources.GetObject("ToolStripButtonUser.Image"), System.Drawing.Image)
        Me.ToolStripButtonUser.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonUser.Name = "ToolStripButtonUser"
        Me.ToolStripButtonUser.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonUser.Text = "Users"
        '
        'ToolStripButtonChangePassword
        '
        Me.ToolStripButtonChangePassword.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonChangePassword.Image = CType(resources.GetObject("ToolStripButtonChangePassword.Image"), System.Drawing.Image)
        Me.ToolStripButtonChangePassword.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonChangePassword.Name = "ToolStripButtonChangePassword"
        Me.ToolStripButtonChangePassword.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonChangePassword.Text = "Change Password"
        '
        'ToolStripButtonLogOff
        '
        Me.ToolStripButtonLogOff.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonLogOff.Image = CType(resources.GetObject("ToolStripButtonLogOff.Image"), System.Drawing.Image)
        Me.ToolStripButtonLogOff.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonLogOff.Name = "ToolStripButtonLogOff"
        Me.ToolStripButtonLogOff.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonLogOff.Text = "Log Off"
        '
        'ToolStripButtonMasterSettings
        '
        Me.ToolStripButtonMasterSettings.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonMasterSettings.Image = CType(resources.GetObject("ToolStripButtonMasterSettings.Image"), System.Drawing.Image)
        Me.ToolStripButtonMasterSettings.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonMasterSettings.Name = "ToolStripButtonMasterSettings"
        Me.ToolStripButtonMasterSettings.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonMasterSettings.Text = "Master Settings"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonCompanyDetails
        '
        Me.ToolStripButtonCompanyDetails.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonCompanyDetails.Image = CType(resources.GetObject("ToolStripButtonCompanyDetails.Image"), System.Drawing.Image)
        Me.ToolStripButtonCompanyDetails.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonCompanyDetails.Name = "ToolStripButtonCompanyDetails"
        Me.ToolStripButtonCompanyDetails.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonCompanyDetails.Text = "Company"
        '
        'ToolStripButtonDepartments
        '
        Me.ToolStripButtonDepartments.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonDepartments.Image = CType(resources.GetObject("ToolStripButtonDepartments.Image"), System.Drawing.Image)
        Me.ToolStripButtonDepartments.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonDepartments.Name = "ToolStripButtonDepartments"
        Me.ToolStripButtonDepartments.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonDepartments.Text = "Departments"
        '
        'ToolStripButtonPublicHoliday
        '
        Me.ToolStripButtonPublicHoliday.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonPublicHoliday.Image = CType(resources.GetObject("ToolStripButtonPublicHoliday.Image"), System.Drawing.Image)
        Me.ToolStripButtonPublicHoliday.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonPublicHoliday.Name = "ToolStripButtonPublicHoliday"
        Me.ToolStripButtonPublicHoliday.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonPublicHoliday.Text = "Public Holidays"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonShiftDetails
        '
        Me.ToolStripButtonShiftDetails.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonShiftDetails.Image = CType(resources.GetObject("ToolStripButtonShiftDetails.Image"), System.Drawing.Image)
        Me.ToolStripButtonShiftDetails.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonShiftDetails.Name = "ToolStripButtonShiftDetails"
        Me.ToolStripButtonShiftDetails.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonShiftDetails.Text = "Shift Details"
        '
        'ToolStripButtonshiftCalender
        '
        Me.ToolStripButtonshiftCalender.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonshiftCalender.Image = CType(resources.GetObject("ToolStripButtonshiftCalender.Image"), System.Drawing.Image)
        Me.ToolStripButtonshiftCalender.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonshiftCalender.Name = "ToolStripButtonshiftCalender"
        Me.ToolStripButtonshiftCalender.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonshiftCalender.Text = "Shift Calendar"
        '
        'ToolStripButtonEmpCategory
        '
        Me.ToolStripButtonEmpCategory.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonEmpCategory.Image = CType(resources.GetObject("ToolStripButtonEmpCategory.Image"), System.Drawing.Image)
        Me.ToolStripButtonEmpCategory.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonEmpCategory.Name = "ToolStripButtonEmpCategory"
        Me.ToolStripButtonEmpCategory.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonEmpCategory.Text = "Emp. Categories"
        '
        'ToolStripButtonLeaveTypes
        '
        Me.ToolStripButtonLeaveTypes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonLeaveTypes.Image = CType(resources.GetObject("ToolStripButtonLeaveTypes.Image"), System.Drawing.Image)
        Me.ToolStripButtonLeaveTypes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonLeaveTypes.Name = "ToolStripButtonLeaveTypes"
        Me.ToolStripButtonLeaveTypes.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonLeaveTypes.Text = "Leave Types"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonDepartmentShift
        '
        Me.ToolStripButtonDepartmentShift.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonDepartmentShift.Image = CType(resources.GetObject("ToolStripButtonDepartmentShift.Image"), System.Drawing.Image)
        Me.ToolStripButtonDepartmentShift.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonDepartmentShift.Name = "ToolStripButtonDepartmentShift"
        Me.ToolStripButtonDepartmentShift.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonDepartmentShift.Text = "Department Shifts"
        '
        'ToolStripButtonEmployeeDetails
        '
        Me.ToolStripButtonEmployeeDetails.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonEmployeeDetails.Image = CType(resources.GetObject("ToolStripButtonEmployeeDetails.Image"), System.Drawing.Image)
        Me.ToolStripButtonEmployeeDetails.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonEmployeeDetails.Name = "ToolStripButtonEmployeeDetails"
        Me.ToolStripButtonEmployeeDetails.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonEmployeeDetails.Text = "Employee Details"
        '
        'ToolStripButtonEmployeeShiftDetails
        '
        Me.ToolStripButtonEmployeeShiftDetails.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonEmployeeShiftDetails.Image = CType(resources.GetObject("ToolStripButtonEmployeeShiftDetails.Image"), System.Drawing.Image)
        Me.ToolStripButtonEmployeeShiftDetails.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonEmployeeShiftDetails.Name = "ToolStripButtonEmployeeShiftDetails"
        Me.ToolStripButtonEmployeeShiftDetails.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonEmployeeShiftDetails.Text = "Employee Shift Details"
        '
        'ToolStripButtonLeaveEntries
        '
        Me.ToolStripButtonLeaveEntries.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonLeaveEntries.Image = CType(resources.GetObject("ToolStripButtonLeaveEntries.Image"), System.Drawing.Image)
        Me.ToolStripButtonLeaveEntries.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonLeaveEntries.Name = "ToolStripButtonLeaveEntries"
        Me.ToolStripButtonLeaveEntries.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonLeaveEntries.Text = "Leave Entries"
        '
        'ToolStripButtonSpecialoffEntries
        '
        Me.ToolStripButtonSpecialoffEntries.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonSpecialoffEntries.Image = CType(resources.GetObject("ToolStripButtonSpecialoffEntries.Image"), System.Drawing.Image)
        Me.ToolStripButtonSpecialoffEntries.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSpecialoffEntries.Name = "ToolStripButtonSpecialoffEntries"
        Me.ToolStripButtonSpecialoffEntries.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonSpecialoffEntries.Text = "OutDoor Entry"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonLogRecords
        '
        Me.ToolStripButtonLogRecords.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonLogRecords.Image = CType(resources.GetObject("ToolStripButtonLogRecords.Image"), System.Drawing.Image)
        Me.ToolStripButtonLogRecords.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonLogRecords.Name = "ToolStripButtonLogRecords"
        Me.ToolStripButtonLogRecords.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonLogRecords.Text = "Log Records"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonUser, Me.ToolStripButtonChangePassword, Me.ToolStripButtonLogOff, Me.ToolStripButtonMasterSettings, Me.ToolStripSeparator11, Me.ToolStripButtonCompanyDetails, Me.ToolStripButtonDepartments, Me.ToolStripButtonPublicHoliday, Me.ToolStripSeparator12, Me.ToolStripButtonShiftDetails, Me.ToolStripButtonshiftCalender, Me.ToolStripButtonEmpCategory, Me.ToolStripButtonLeaveTypes, Me.ToolStripSeparator14, Me.ToolStripButtonDepartmentShift, Me.ToolStripButtonEmployeeDetails, Me.ToolStripButtonEmployeeShiftDetails, Me.ToolStripButtonLeaveEntries, Me.ToolStripButtonSpecialoffEntries, Me.ToolStripSeparator13, Me.ToolStripButtonLogRecords})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1034, 25)
        Me.ToolStrip1.TabIndex = 11
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(194, 6)
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Image = CType(resources.GetObject("ToolStripMenuItem11.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(197, 22)
        Me.ToolStripMenuItem11.Text = "Mail Settings"
        '
        'CompaniesToolStripMenuItem
        '
        Me.CompaniesToolStripMenuItem.Image = CType(resources.GetObject("CompaniesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CompaniesToolStripMenuItem.Name = "CompaniesToolStripMenuItem"
        Me.CompaniesToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.CompaniesToolStripMenuItem.Text = "Building Locations"
        '
        'ControllersToolStripMenuItem
        '
        Me.ControllersToolStripMenuItem.Image = CType(resources.GetObject("ControllersToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ControllersToolStripMenuItem.Name = "ControllersToolStripMenuItem"
        Me.ControllersToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.ControllersToolStripMenuItem.Text = "Controllers"
        '
        'TimeZonesToolStripMenuItem
        '
        Me.TimeZonesToolStripMenuItem.Image = CType(resources.GetObject("TimeZonesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TimeZonesToolStripMenuItem.Name = "TimeZonesToolStripMenuItem"
        Me.TimeZonesToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.TimeZonesToolStripMenuItem.Text = "TimeZones"
        '
        'AccessGroupsToolStripMenuItem
        '
        Me.AccessGroupsToolStripMenuItem.Name = "AccessGroupsToolStripMenuItem"
        Me.AccessGroupsToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.AccessGroupsToolStripMenuItem.Text = "Access Groups"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Image = CType(resources.GetObject("ToolStripMenuItem12.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(197, 22)
        Me.ToolStripMenuItem12.Text = "Holidays"
        '
        'MultiGroupsToolStripMenuItem
        '
        Me.MultiGroupsToolStripMenuItem.Name = "MultiGroupsToolStripMenuItem"
        Me.MultiGroupsToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.MultiGroupsToolStripMenuItem.Text = "Multi Groups"
        '
        'ServerSenToolStripMenuItem
        '
        Me.ServerSenToolStripMenuItem.Image = CType(resources.GetObject("ServerSenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ServerSenToolStripMenuItem.Name = "ServerSenToolStripMenuItem"
        Me.ServerSenToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.ServerSenToolStripMenuItem.Text = "Server Sent Commands"
        '
        'OnlineDownloaderToolStripMenuItem
        '
        Me.OnlineDownloaderToolStripMenuItem.Name = "OnlineDownloaderToolStripMenuItem"
        Me.OnlineDownloaderToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.OnlineDownloaderToolStripMenuItem.Text = "Online Downloader"
        '
        'DailySheetDeisgnationToolStripMenuItem
        '
        Me.DailySheetDeisgnationToolStripMenuItem.Name = "DailySheetDeisgnationToolStripMenuItem"
        Me.DailySheetDeisgnationToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.DailySheetDeisgnationToolStripMenuItem.Text = "Daily Sheet Deisgnation"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(1034, 637)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "torraNia eTimeTrackLite 6.5"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
