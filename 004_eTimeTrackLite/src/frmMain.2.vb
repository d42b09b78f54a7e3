Imports eTimeTrackLiteLibrary

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each click builds a new form, so nothing carries over from an earlier run of the same
    ''' dialog. ReportName is the value handed to the filter form, while Text only sets the window
    ''' caption.
    ''' </summary>
    Private Sub AttendanceSummaryReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmReportFilter3
        frm.ReportName = "Attendance Summary Report"
        frm.Text = "Attendance Summary Report"
        ' Owner keeps the dialog in front of the main window and minimizes it along with it.
        ' ShowDialog blocks this handler until the dialog closes, so every preset must be assigned
        ' before that call.
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub SAPP10P20ExportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmP10P20Export
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub ExtendEvaluationPeriodToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) 
        Dim frm As New frmExtendEvaluation
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) 
        ' This handler and MonthlyHourwiseSummaryToolStripMenuItem_Click pass the same ReportName.
        ' They differ only in the drp_ReportType preset and the caption.
        Dim frm As New frmReportFilterMonthlyandYearly
        frm.ReportName = "Monthly Status Report"
        frm.Text = "Monthly Status Report"
        ' SelectedItem only takes effect when this string exactly matches an entry already in
        ' drp_ReportType. Renaming that entry leaves the preset unapplied, and no error is raised.
        frm.drp_ReportType.SelectedItem = "CSV Export(Short Report)"
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub ShiftGroupsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShiftGroupsToolStripMenuItem.Click
        Dim frm As New frmShiftGroupList
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub DeviceStatusLogsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) 
        Dim frm As New frmDeviceStatusLogs
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub PunchMonitoringToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) 
        Dim Frm As New frmPunchMonitoring
        ' MdiParent is set before Show so the form opens inside the main window instead of as a
        ' separate top-level window.
        Frm.MdiParent = Me
        Frm.Show()
        ' The child is maximized only after it has an MDI parent and has been shown, so it fills
        ' the main window's client area rather than the screen. Every MDI child opened here
        ' follows the same order: MdiParent, Show, then Normal and Maximized.
        Frm.WindowState = FormWindowState.Normal
        Frm.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub ControllersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) 
        Dim frm As New frmControllers
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmControllerHolidays
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmBuildingLocation
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Opens the same form as ControllersToolStripMenuItem_Click, so both menu entries behave
        ' identically.
        Dim frm As New frmControllers
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmTimeZones
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmAccessGroups
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmMultiGroups
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmServerSentCommands
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmOnlineDownloader
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub AttendanceInOutStatusReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmReportFilterdaily
        ' Owner is assigned before the presets here, which is harmless because all of them are
        ' still set before ShowDialog.
        frm.Owner = Me
        frm.ReportName = "Daily Attendance IN/OUT Punch Report"
        frm.Text = "Daily Attendance IN/OUT Punch Report"
        frm.drp_ReportType.SelectedItem = "IN/OUT Punch Report"
        frm.ShowDialog()
    End Sub

    Private Sub LastDayStatusReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmReportFilter3
        ' This handler uses the same frmReportFilter3 form as the daily reports. Only ReportName
        ' tells this report apart from them.
        frm.ReportName = "Last Day Status Report"
        frm.Text = "Last Day Status Report"
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub GreetingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Frm As New frmDeviceGreetings
        Frm.Owner = Me
        Frm.ShowDialog()
    End Sub

    Private Sub EmployeesGreetingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Frm As New frmEmployeesGreetings
        Frm.MdiParent = Me
        Frm.Show()
        Frm.WindowState = FormWindowState.Normal
        Frm.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub ShiftRotationMastersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShiftRotationMastersToolStripMenuItem.Click
        Dim frm As New frmShiftRoster
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub MonthlyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmReportFilterMonthlyandYearly
        frm.ReportName = "Monthly Late Arrival/Early Departure Report"
        frm.Text = "Monthly Late Arrival/Early Departure Report"
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub CustomMonthlyStatusReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmReportFilterMonthlyandYearly
        frm.ReportName = "Custom Monthly Status Report"
        frm.Text = "Custom Monthly Status Report"
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub ExportLeaveSummaryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportLeaveSummaryToolStripMenuItem.Click
        Dim frm As New frmExportEmployeeLeaveSummary
        frm.Owner = Me
        ' Unlike the other forms opened here, this one uses Show, which is modeless. The handler
        ' returns at once and the main window stays usable while the export form is open. Because
        ' it is owned, it still stays in front of the main window.
        frm.Show()
    End Sub

    Private Sub ManualEntryReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmReportFilter3
        frm.ReportName = "Manual Entries Report"
        frm.Text = "Manual Entries Report"
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub AttendanceCalculationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New FrmTestAttendanceLogs
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub ImportUsersFromUSBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmImportUsersFromUSB
        frm.Owner = Me
        frm.ShowDialog()
    End Sub
    Private Sub ExportUsersToUSBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) 
        Dim frm As New frmExportUsersToUSB
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub UploadUsersToMultipleDeviceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmUploadUsersToMultipleDevice
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub DeleteUsersFromMultipleDeviceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmDeleteUsersFromMultipleDevice
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub ImportFromOtherDatabaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmImportFromOtherDatabase
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub MonthlyHourwiseSummaryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmReportFilterMonthlyandYearly
        ' This is the same ReportName as the plain Monthly Status Report. The hour-wise variant is
        ' selected only by the drp_ReportType value, so changing the caption alone does not change
        ' the report.
        frm.ReportName = "Monthly Status Report"
        frm.Text = "Monthly Status Report(Hour Wise Summary)"
        frm.drp_ReportType.SelectedItem = "Monthly Hour Wise Summary"
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub MonthlyDesignationSheetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmReportFilterMonthlyandYearly
        ' Shares the Monthly Status Report name. Only the drp_ReportType value makes this the
        ' designation sheet.
        frm.ReportName = "Monthly Status Report"
        frm.Text = "Monthly Sheet Designation Summary"
        frm.drp_ReportType.SelectedItem = "Monthly Sheet Designation"
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub SMSSettingsToolStripMenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmSMSSettings
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub WorkCodeReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub WorkCodeReportDailyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmReportFilter3
        frm.ReportName = "Work Code Report(Daily)"
        frm.Text = "Work Code Report(Daily)"
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub WorkCodeReportConsolidatedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmReportFilter3
        frm.ReportName = "Work Code Report(Consolidated)"
        frm.Text = "Work Code Report(Consolidated)"
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub PunchReportByDatetimeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) 
        Dim frm As New frmReportFilterdailySnap
        frm.ReportName = "Daily Snapshot Report"
        frm.Text = "Daily Snapshot Report"
        ' Starts the snapshot filter on the "All" entry, which must exist in drp_ReportType for
        ' the preset to apply.
        frm.drp_ReportType.SelectedItem = "All"
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub DeviceLogsCountReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmReportFilterLogReports
        frm.ReportName = "Device Logs Count Report"
        frm.Text = "Device Logs Count Report"
        frm.Owner = Me
        frm.ShowDialog()
    End Sub
    Private Sub MonthlyFirstInReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmReportFilterMonthlyandYearly
        frm.ReportName = "Monthly First In Report"
        frm.Text = "Monthly First In Report"
        frm.Owner = Me
        frm.ShowDialog()

    End Sub

    Private Sub MonthlyLateEarlyMusterReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmReportFilterMonthlyandYearly
        ' Shares the Monthly Status Report name. The Late+Early Muster Detail variant comes only
        ' from the combo preset.
        frm.ReportName = "Monthly Status Report"
        frm.Text = "Monthly Status Report"
        frm.drp_ReportType.SelectedItem = "Late+Early Muster Detail"
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub EmployeeShiftScheduleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeShiftScheduleToolStripMenuItem.Click
        Dim Frm As New frmEmployeeShiftSchedule
        Frm.MdiParent = Me
        Frm.Show()
        Frm.WindowState = FormWindowState.Normal
        Frm.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub AuditLogsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) 
        Dim Frm As New frmAuditLogs
        Frm.MdiParent = Me
        Frm.Show()
        Frm.WindowState = FormWindowState.Normal
        Frm.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub DailyExceptionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmReportFilter3
        frm.ReportName = "Daily Exception Report"
        frm.Text = "Daily Exception Report"
        frm.Owner = Me
        frm.ShowDialog()
    End Sub
    Private Sub MonthlySummaryDurationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) 
        Dim frm As New frmReportFilterMonthlyandYearly
        frm.ReportName = "Monthly Duration Summary Report"
        frm.Text = "Monthly Duration Summary Report"
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub CustomOTReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) 
        Dim frm As New frmReportFilterMonthlyCustomOT
        frm.ReportName = "Custom OT Report"
        frm.Text = "Custom OT Report"
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub MonthlyCSVExportSpineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmReportFilterMonthlyandYearly
        frm.ReportName = "Monthly CSV Export Report"
        frm.Text = "Monthly CSV Export Report"
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub RaisingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmRaiseComplaintWithTorrania
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub MonthlyDetailedWorkDurationReportFourPunchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmReportFilterMonthlyandYearly
        ' Shares the Monthly Status Report name. The four-punch variant comes only from the combo
        ' preset, and the caption is for display.
        frm.ReportName = "Monthly Status Report"
        frm.Text = "Monthly Status Report(Four Punch)"
        frm.drp_ReportType.SelectedItem = "Detailed Work Duration(Four Punch)"
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub DailySheetDeisgnationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmReportFilter3
        frm.ReportName = "Daily Sheet Designation"
        frm.Text = "Daily Sheet Designation"
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

End Class
