Imports eTimeTrackLiteLibrary

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each click builds a new form, so nothing carries over from an earlier run of the same
    ''' dialog. ReportName is the value handed to the filter form, while Text only sets the window
    ''' caption.
    ''' </summary>
    Private Sub AttendanceSummaryReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttendanceSummaryReportToolStripMenuItem.Click
        Dim frm As New frmReportFilter3
        frm.ReportName = "Attendance Summary Report"
        frm.Text = "Attendance Summary Report"
        ' Owner keeps the dialog in front of the main window and minimizes it along with it.
        ' ShowDialog blocks this handler until the dialog closes, so every preset must be assigned
        ' before that call.
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    ''' <summary>Opens a report filter form with its ReportName, caption and report type preset.</summary>
    Private Sub OpenReportFilter(ByVal frm As Form, ByVal ReportName As String, ByVal ReportType As String)
        ' frm is typed as Form, which has no ReportName member, so the property is set through a
        ' late-bound lookup at run time. Any form passed here must expose a public, settable
        ' ReportName. A misspelled or absent property is not caught by the compiler and fails only
        ' when the menu item is clicked. The frmReportFilterdaily,
        ' frmReportFilterMonthlyandYearly, frmReportFilter3 and frmReportFilterLogReports types
        ' passed below all have this property, as their direct ReportName assignments elsewhere in
        ' this class show.
        CallByName(frm, "ReportName", CallType.Let, ReportName)
        ' Forms opened through this helper always get the report name as their caption. A variant
        ' that needs its own caption, such as the hour-wise, four-punch and designation monthly
        ' reports, has to set the properties in its handler instead of calling here.
        frm.Text = ReportName
        ' An empty ReportType skips the preset and leaves the combo on the form's own initial
        ' choice. Otherwise Controls.Find with True also searches nested containers, and the first
        ' match is cast to ComboBox. A non-empty type therefore requires a ComboBox named
        ' drp_ReportType somewhere on the form, because an empty result array cannot be indexed.
        ' For example, "Basic Report" is applied only if the daily form's combo holds that exact
        ' item.
        If ReportType <> "" Then CType(frm.Controls.Find("drp_ReportType", True)(0), ComboBox).SelectedItem = ReportType
        ' Owner and the blocking ShowDialog come after the name, caption and type presets. Any
        ' other preset a caller needs has to be applied before it calls this helper.
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub BasicAttendanceReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BasicAttendanceReportToolStripMenuItem.Click
        ' The six daily handlers from here to the CSV export all open frmReportFilterdaily with
        ' the ReportName "Daily Attendance Report". Only the second string picks the variant.
        ' Because the helper copies ReportName into Text, each of them opens with the caption
        ' "Daily Attendance Report", whichever type is preset.
        OpenReportFilter(New frmReportFilterdaily, "Daily Attendance Report", "Basic Report")
    End Sub
    Private Sub DetailedAttendanceReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailedAttendanceReportToolStripMenuItem.Click
        OpenReportFilter(New frmReportFilterdaily, "Daily Attendance Report", "Detailed Report")
    End Sub
    Private Sub DailySummaryAttendanceReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DailySummaryAttendanceReportToolStripMenuItem.Click
        OpenReportFilter(New frmReportFilterdaily, "Daily Attendance Report", "Summary Report")
    End Sub
    ''' <summary>
    ''' This menu item's name ends in 1, and it selects "Detailed Summary Report" rather than the
    ''' plain "Summary Report" chosen by the handler just above.
    ''' </summary>
    Private Sub DailySummaryAttendanceReportToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DailySummaryAttendanceReportToolStripMenuItem1.Click
        OpenReportFilter(New frmReportFilterdaily, "Daily Attendance Report", "Detailed Summary Report")
    End Sub
    Private Sub InOutDurationReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InOutDurationReportToolStripMenuItem.Click
        OpenReportFilter(New frmReportFilterdaily, "Daily Attendance Report", "In Out Duration Report")
    End Sub
    Private Sub CSVExportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CSVExportToolStripMenuItem.Click
        ' This "CSV Export" preset is matched against the daily form's combo. The monthly CSV
        ' export further down passes the same string to a different form and list.
        OpenReportFilter(New frmReportFilterdaily, "Daily Attendance Report", "CSV Export")
    End Sub
    Private Sub PresentReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresentReportToolStripMenuItem.Click
        ' The object initializer assigns these properties right after construction and before
        ' ShowDialog, so the status preset is in place when the dialog appears. This group sets
        ' ReportFlag and SelectStatus instead of a drp_ReportType preset and does not set Text, so
        ' the caption is whatever the form itself defines. Each status handler down to Extra
        ' Worked differs only in the SelectStatus string, which is passed on unchanged.
        Dim frm As New frmReportFilterdaily With {.ReportName = "Daily Attendance Report", .ReportFlag = True, .SelectStatus = "Present", .Owner = Me}
        frm.ShowDialog()
    End Sub
    Private Sub AbsentReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbsentReportToolStripMenuItem.Click
        Dim frm As New frmReportFilterdaily With {.ReportName = "Daily Attendance Report", .ReportFlag = True, .SelectStatus = "Absent", .Owner = Me}
        frm.ShowDialog()
    End Sub
    Private Sub LateComingReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LateComingReportToolStripMenuItem.Click
        ' Status strings can contain spaces, as "Late Coming" does here. They reach the form
        ' exactly as written, so editing one changes the value the form receives.
        Dim frm As New frmReportFilterdaily With {.ReportName = "Daily Attendance Report", .ReportFlag = True, .SelectStatus = "Late Coming", .Owner = Me}
        frm.ShowDialog()
    End Sub
    Private Sub EarlyGoingReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EarlyGoingReportToolStripMenuItem.Click
        Dim frm As New frmReportFilterdaily With {.ReportName = "Daily Attendance Report", .ReportFlag = True, .SelectStatus = "Early Going", .Owner = Me}
        frm.ShowDialog()
    End Sub
    Private Sub ShortWorkedRecordsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShortWorkedRecordsToolStripMenuItem.Click
        Dim frm As New frmReportFilterdaily With {.ReportName = "Daily Attendance Report", .ReportFlag = True, .SelectStatus = "Short Worked", .Owner = Me}
        frm.ShowDialog()
    End Sub
    Private Sub MissedOutPunchReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MissedOutPunchReportToolStripMenuItem.Click
        Dim frm As New frmReportFilterdaily With {.ReportName = "Daily Attendance Report", .ReportFlag = True, .SelectStatus = "Missed Out Punch", .Owner = Me}
        frm.ShowDialog()
    End Sub
    Private Sub LeaveRecordsReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LeaveRecordsReportToolStripMenuItem.Click
        ' The value passed is "On Leave", which is not the menu's wording. The menu label and the
        ' status string can be changed independently of each other.
        Dim frm As New frmReportFilterdaily With {.ReportName = "Daily Attendance Report", .ReportFlag = True, .SelectStatus = "On Leave", .Owner = Me}
        frm.ShowDialog()
    End Sub
    Private Sub OutDoorDutyRecordsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutDoorDutyRecordsToolStripMenuItem.Click
        ' "On OutDoor Duty" is passed with this exact casing and spacing, in the same way as the
        ' other status presets.
        Dim frm As New frmReportFilterdaily With {.ReportName = "Daily Attendance Report", .ReportFlag = True, .SelectStatus = "On OutDoor Duty", .Owner = Me}
        frm.ShowDialog()
    End Sub
    Private Sub ExtraWorkedRecordsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtraWorkedRecordsToolStripMenuItem.Click
        Dim frm As New frmReportFilterdaily With {.ReportName = "Daily Attendance Report", .ReportFlag = True, .SelectStatus = "Extra Worked", .Owner = Me}
        frm.ShowDialog()
    End Sub

    Private Sub SAPP10P20ExportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SAPP10P20ExportToolStripMenuItem.Click
        ' The export dialog opens with no presets, so it starts from its own defaults. Because
        ' ShowDialog blocks, the handler returns only after the dialog closes.
        Dim frm As New frmP10P20Export
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub DepartmentSummaryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DepartmentSummaryToolStripMenuItem.Click
        ' ReportName comes from the initializer, but Text is left alone. Unlike the helper-opened
        ' reports, the caption therefore comes from the form's own definition.
        Dim frm As New frmReportFilterDepartmentsummary With {.ReportName = "Department Summary Report"}
        frm.Owner = Me
        frm.ShowDialog()
    End Sub
    Private Sub GenerateMemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenerateMemo.Click
        Dim frm As New frmGenerateMemo
        frm.Owner = Me
        frm.ShowDialog()
    End Sub
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ' frm_customReport serves two menu entries. "Attendance Logs" here and "Device Logs" in
        ' the next handler are the only difference between them.
        Dim frm As New frm_customReport With {.ReportName = "Attendance Logs"}
        frm.Owner = Me
        frm.ShowDialog()
    End Sub
    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        Dim frm As New frm_customReport With {.ReportName = "Device Logs"}
        frm.Owner = Me
        frm.ShowDialog()
    End Sub
    Private Sub AttendanceLogsEmployeeWiseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttendanceLogsEmployeeWiseToolStripMenuItem.Click
        Dim frm As New frmReportFilterLogReports With {.ReportName = "Log Records Report"}
        ' The filter's own Load presets "Device Wise"; this runs after it.
        AddHandler frm.Load, Sub() frm.drp_ReportType.Text = "Employee Wise"
        ' A value assigned to drp_ReportType here, before ShowDialog, would be overwritten when
        ' Load runs. The Load handler is attached to this one instance instead. The lambda
        ' captures frm, and ShowDialog raises Load, so "Employee Wise" is in place when the dialog
        ' first appears.
        frm.Owner = Me
        frm.ShowDialog()
    End Sub
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' This dialog is modal and owned, and opens with no presets.
        Dim frm As New frmThirdParty
        frm.Owner = Me
        frm.ShowDialog()
    End Sub
    Private Sub WorkCodeWiseDailyReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WorkCodeWiseDailyReportToolStripMenuItem.Click
        ' These two work code entries pass their ReportName to frmReportFilterLogReports. The Work
        ' Code Report handlers near the end pass the same two names to frmReportFilter3, so which
        ' filter form appears depends on the menu entry clicked, not on the report name.
        Dim frm As New frmReportFilterLogReports With {.ReportName = "Work Code Report(Daily)"}
        frm.Owner = Me
        frm.ShowDialog()
    End Sub
    Private Sub WorkCodeWiseSummaryReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WorkCodeWiseSummaryReportToolStripMenuItem.Click
        Dim frm As New frmReportFilterLogReports With {.ReportName = "Work Code Report(Consolidated)"}
        frm.Owner = Me
        frm.ShowDialog()
    End Sub
    Private Sub CanteenMenuItemsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CanteenMenuItemsToolStripMenuItem.Click
        ' The canteen item dialog and the timings dialog below are modal, owned and opened without
        ' presets.
        Dim frm As New frmCanteenItems
        frm.Owner = Me
        frm.ShowDialog()
    End Sub
    Private Sub CanteenTimingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CanteenTimingsToolStripMenuItem.Click
        Dim frm As New frmCanteenTimings
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub ExtendEvaluationPeriodToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtendEvaluationPeriodToolStripMenuItem.Click
        ' The evaluation dialog is modal and owned, with no presets, like the other utility
        ' dialogs in this class.
        Dim frm As New frmExtendEvaluation
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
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

    Private Sub MonthlyBasicReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonthlyBasicReportToolStripMenuItem.Click
        ' The monthly family mirrors the daily one. ReportName is fixed at "Monthly Status
        ' Report", and the helper presets drp_ReportType on frmReportFilterMonthlyandYearly, so
        ' that form must contain a ComboBox with that name. The direct frm.drp_ReportType
        ' assignments elsewhere in this class rely on the same control.
        OpenReportFilter(New frmReportFilterMonthlyandYearly, "Monthly Status Report", "Basic Report")
    End Sub
    Private Sub MonthlySummaryReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonthlySummaryReportToolStripMenuItem.Click
        OpenReportFilter(New frmReportFilterMonthlyandYearly, "Monthly Status Report", "Summary Report")
    End Sub
    Private Sub MonthlyBasicWorkDurationReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonthlyBasicWorkDurationReportToolStripMenuItem.Click
        OpenReportFilter(New frmReportFilterMonthlyandYearly, "Monthly Status Report", "Basic Work Duration")
    End Sub
    Private Sub MonthlyDetailedWorkDurationReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonthlyDetailedWorkDurationReportToolStripMenuItem.Click
        OpenReportFilter(New frmReportFilterMonthlyandYearly, "Monthly Status Report", "Detailed Work Duration")
    End Sub
    Private Sub MonthlyPeriodWiseReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonthlyPeriodWiseReportToolStripMenuItem.Click
        OpenReportFilter(New frmReportFilterMonthlyandYearly, "Monthly Status Report", "Periodwise Report")
    End Sub
    Private Sub OTSummaryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OTSummaryToolStripMenuItem.Click
        ' "OT Summary" is a type preset inside the Monthly Status Report, separate from the Custom
        ' OT Report, which opens its own filter form further down.
        OpenReportFilter(New frmReportFilterMonthlyandYearly, "Monthly Status Report", "OT Summary")
    End Sub
    Private Sub CSVExportToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CSVExportToolStripMenuItem1.Click
        ' This is the same type string as the daily CSV export, but it is handed to the monthly
        ' form, so it is matched against that form's combo list.
        OpenReportFilter(New frmReportFilterMonthlyandYearly, "Monthly Status Report", "CSV Export")
    End Sub
    Private Sub EmployeeShiftSchedulerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeShiftSchedulerToolStripMenuItem.Click
        ' From here to the leave summary the type is empty, so the helper sets only ReportName and
        ' the caption. These reports are told apart by ReportName alone. For example, "FORM J" and
        ' "Detailed FORM J" open the same form and differ only in that string.
        OpenReportFilter(New frmReportFilterMonthlyandYearly, "Employee Shift Scheduler", "")
    End Sub
    Private Sub MusterRollReportToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MusterRollReportToolStripMenuItem1.Click
        OpenReportFilter(New frmReportFilterMonthlyandYearly, "MUSTER ROLL CUM WAGES REGISTER", "")
    End Sub
    Private Sub FormJToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FormJToolStripMenuItem.Click
        OpenReportFilter(New frmReportFilterMonthlyandYearly, "FORM J", "")
    End Sub
    Private Sub DetailedFormJToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailedFormJToolStripMenuItem.Click
        OpenReportFilter(New frmReportFilterMonthlyandYearly, "Detailed FORM J", "")
    End Sub
    Private Sub LeaveSummaryToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LeaveSummaryToolStripMenuItem1.Click
        OpenReportFilter(New frmReportFilterMonthlyandYearly, "Leave Summary Report", "")
    End Sub

    Private Sub ShiftGroupsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShiftGroupsToolStripMenuItem.Click
        ' The shift group list opens as an owned modal dialog.
        Dim frm As New frmShiftGroupList
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub DeviceStatusLogsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeviceStatusLogsToolStripMenuItem.Click
        ' The device status log viewer is modal and owned, with no presets.
        Dim frm As New frmDeviceStatusLogs
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub ParallelDatabaseExportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParallelDatabaseExportToolStripMenuItem.Click
        ' The Call keyword lets the statement begin with a parenthesized New expression. The form
        ' is built, owned and shown modally in one line, with no variable kept afterwards. This is
        ' equivalent to the three-line Dim, Owner, ShowDialog pattern used elsewhere.
        Call (New frmManuallyExportToParallelDB With {.Owner = Me}).ShowDialog()
    End Sub

    Private Sub BackAndClearLogRecordsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackAndClearLogRecordsToolStripMenuItem.Click
        ' This uses the same one-line pattern as above. The handler resumes only after the backup
        ' dialog closes.
        Call (New frmBackupLogs With {.Owner = Me}).ShowDialog()
    End Sub

    Private Sub RestoreLogRecordsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreLogRecordsToolStripMenuItem.Click
        ' The restore dialog opens in the same one-line, owned and modal way.
        Call (New frmRestore With {.Owner = Me}).ShowDialog()
    End Sub

    Private Sub ExportDeviceLogsInCustomFormatToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportDeviceLogsInCustomFormatToolStripMenuItem.Click
        ' This uses the same one-line pattern. The custom-format export dialog receives no
        ' presets.
        Call (New frmCustomFormatLogs With {.Owner = Me}).ShowDialog()
    End Sub

    Private Sub WorkCodeListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WorkCodeListToolStripMenuItem.Click
        Call (New frmWorkCodeList With {.Owner = Me}).ShowDialog()
    End Sub

    Private Sub PunchMonitoringToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PunchMonitoringToolStripMenuItem.Click
        ' Show returns immediately, so this handler ends while the monitoring form stays open.
        ' Each click creates another instance, because nothing here checks for one that is already
        ' open.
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

    Private Sub ControllersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControllersToolStripMenuItem.Click
        Dim frm As New frmControllers
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem18.Click
        ' The numbered menu items 14 through 21 each open one dialog modally. The form type
        ' constructed in each handler is what identifies the entry, because the item names do not.
        Dim frm As New frmControllerHolidays
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem14.Click
        Dim frm As New frmBuildingLocation
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem15.Click
        ' Opens the same form as ControllersToolStripMenuItem_Click, so both menu entries behave
        ' identically.
        Dim frm As New frmControllers
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem16.Click
        ' The time zone dialog is owned and modal.
        Dim frm As New frmTimeZones
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem17.Click
        Dim frm As New frmAccessGroups
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem19.Click
        Dim frm As New frmMultiGroups
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem20.Click
        ' The server-sent commands dialog opens with no presets.
        Dim frm As New frmServerSentCommands
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem21.Click
        ' The online downloader dialog is modal. The main window is unusable until it closes.
        Dim frm As New frmOnlineDownloader
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub AttendanceInOutStatusReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttendanceInOutStatusReportToolStripMenuItem.Click
        Dim frm As New frmReportFilterdaily
        ' Owner is assigned before the presets here, which is harmless because all of them are
        ' still set before ShowDialog.
        frm.Owner = Me
        frm.ReportName = "Daily Attendance IN/OUT Punch Report"
        frm.Text = "Daily Attendance IN/OUT Punch Report"
        ' This preset must equal an item in the daily form's combo exactly, slash and spaces
        ' included, or the selection stays as the form set it.
        frm.drp_ReportType.SelectedItem = "IN/OUT Punch Report"
        frm.ShowDialog()
    End Sub

    Private Sub LastDayStatusReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LastDayStatusReportToolStripMenuItem.Click
        Dim frm As New frmReportFilter3
        ' This handler uses the same frmReportFilter3 form as the daily reports. Only ReportName
        ' tells this report apart from them.
        frm.ReportName = "Last Day Status Report"
        frm.Text = "Last Day Status Report"
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        ' The frmReportFilter3 reports from here to the canteen summary go through the helper with
        ' an empty type. Only ReportName, and the caption copied from it, distinguishes them. The
        ' strings are passed exactly as written.
        OpenReportFilter(New frmReportFilter3, "Random Check Report", "")
    End Sub
    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        ' "Log Records Report" is also opened by the employee-wise handler above. This entry has
        ' no Load override, so the form keeps its own initial report type.
        OpenReportFilter(New frmReportFilterLogReports, "Log Records Report", "")
    End Sub
    Private Sub ContinuesAbnormallyReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContinuesAbnormallyReportToolStripMenuItem.Click
        OpenReportFilter(New frmReportFilter3, "Continous Abnormally Report", "")
    End Sub
    Private Sub DailyEmployeeWiseLogReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DailyEmployeeWiseLogReportToolStripMenuItem.Click
        OpenReportFilter(New frmReportFilter3, "Daily Log Report", "")
    End Sub
    Private Sub LeaveEntriesToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LeaveEntriesToolStripMenuItem1.Click
        OpenReportFilter(New frmReportFilter3, "Leave Entries Report", "")
    End Sub
    Private Sub OutDoorEntriesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutDoorEntriesToolStripMenuItem.Click
        OpenReportFilter(New frmReportFilter3, "OutDoor Entries Report", "")
    End Sub
    Private Sub CompanyGraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompanyGraph.Click
        OpenReportFilter(New frmReportFilter3, "Company Graph", "")
    End Sub
    Private Sub CompanyMatrix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompanyMatrix.Click
        OpenReportFilter(New frmReportFilter3, "Company Employement Type Matrix", "")
    End Sub
    Private Sub DepartmentGraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DepartmentGraph.Click
        OpenReportFilter(New frmReportFilter3, "Department Graph", "")
    End Sub
    Private Sub DepartmentMatrix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DepartmentMatrix.Click
        OpenReportFilter(New frmReportFilter3, "Department Employement Type Matrix", "")
    End Sub
    Private Sub EmployeeGraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeGraph.Click
        OpenReportFilter(New frmReportFilter3, "Employee Graph", "")
    End Sub
    Private Sub WorkingEmployeesReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WorkingEmployeesReportToolStripMenuItem.Click
        Dim frm As New frmReportFilter3
        ' drp_status is preset before calling the helper because the helper's ShowDialog blocks.
        ' Any preset beyond ReportName and drp_ReportType must be in place before that call. This
        ' handler and the resigned one share a ReportName and differ only in this status.
        frm.drp_status.SelectedItem = "Working"
        OpenReportFilter(frm, "Employee Details Report", "")
    End Sub
    Private Sub ResignedEmployeesReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResignedEmployeesReportToolStripMenuItem.Click
        Dim frm As New frmReportFilter3
        ' "Resigned" here versus "Working" above is the whole difference between the two entries.
        ' As with any SelectedItem assignment, a string that matches no item leaves drp_status
        ' unchanged.
        frm.drp_status.SelectedItem = "Resigned"
        OpenReportFilter(frm, "Employee Details Report", "")
    End Sub
    Private Sub DailyEmployeeWiseConsumptionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DailyEmployeeWiseConsumptionToolStripMenuItem.Click
        ' The daily canteen report and the canteen summary below are both frmReportFilter3
        ' reports, selected by ReportName alone.
        OpenReportFilter(New frmReportFilter3, "Daily Canteen Report", "")
    End Sub
    Private Sub SummaryReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SummaryReportToolStripMenuItem.Click
        OpenReportFilter(New frmReportFilter3, "Canteen Summary Report", "")
    End Sub

    Private Sub GreetingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GreetingsToolStripMenuItem.Click
        ' The device greetings dialog is modal, while the employees greetings form in the next
        ' handler opens as an MDI child inside the main window.
        Dim Frm As New frmDeviceGreetings
        Frm.Owner = Me
        Frm.ShowDialog()
    End Sub

    Private Sub EmployeesGreetingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeesGreetingsToolStripMenuItem.Click
        ' This uses the same MDI sequence as the punch monitoring form: parent first, then Show,
        ' then the two window-state assignments. Each click opens a further instance.
        Dim Frm As New frmEmployeesGreetings
        Frm.MdiParent = Me
        Frm.Show()
        Frm.WindowState = FormWindowState.Normal
        Frm.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub ShiftRotationMastersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShiftRotationMastersToolStripMenuItem.Click
        ' The shift rotation form opens modally and owned, with no presets.
        Dim frm As New frmShiftRoster
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub MonthlyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonthlyToolStripMenuItem.Click
        ' The monthly late/early report has its own ReportName and no type preset, so the combo
        ' keeps the form's own initial choice.
        Dim frm As New frmReportFilterMonthlyandYearly
        frm.ReportName = "Monthly Late Arrival/Early Departure Report"
        frm.Text = "Monthly Late Arrival/Early Departure Report"
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub CustomMonthlyStatusReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomMonthlyStatusReportToolStripMenuItem.Click
        ' The custom monthly report is selected by ReportName alone on the shared monthly form.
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

    Private Sub ManualEntryReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManualEntryReportToolStripMenuItem.Click
        ' Manual entries is another frmReportFilter3 report distinguished only by ReportName.
        Dim frm As New frmReportFilter3
        frm.ReportName = "Manual Entries Report"
        frm.Text = "Manual Entries Report"
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub AttendanceCalculationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New TestAttendance
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub ImportUsersFromUSBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportUsersFromUSBToolStripMenuItem.Click
        ' USB import and the export in the next handler are separate modal dialogs, neither with
        ' presets.
        Dim frm As New frmImportUsersFromUSB
        frm.Owner = Me
        frm.ShowDialog()
    End Sub
    Private Sub ExportUsersToUSBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportUsersToUSBToolStripMenuItem.Click
        Dim frm As New frmExportUsersToUSB
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub UploadUsersToMultipleDeviceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UploadUsersToMultipleDeviceToolStripMenuItem.Click
        ' Uploading to and deleting from multiple devices use two separate owned dialogs.
        Dim frm As New frmUploadUsersToMultipleDevice
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub DeleteUsersFromMultipleDeviceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteUsersFromMultipleDeviceToolStripMenuItem.Click
        Dim frm As New frmDeleteUsersFromMultipleDevice
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub ImportFromOtherDatabaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportFromOtherDatabaseToolStripMenuItem.Click, ToolStripimportFromeTimeTrack.Click
        ' The Handles clause lists two events, so both this menu entry and
        ' ToolStripimportFromeTimeTrack open this same import dialog.
        Dim frm As New frmImportFromOtherDatabase
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub MonthlyHourwiseSummaryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonthlyHourwiseSummaryToolStripMenuItem.Click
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

    Private Sub MonthlyDesignationSheetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonthlyDesignationSheetToolStripMenuItem.Click
        Dim frm As New frmReportFilterMonthlyandYearly
        ' Shares the Monthly Status Report name. Only the drp_ReportType value makes this the
        ' designation sheet.
        frm.ReportName = "Monthly Status Report"
        frm.Text = "Monthly Sheet Designation Summary"
        frm.drp_ReportType.SelectedItem = "Monthly Sheet Designation"
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub SMSSettingsToolStripMenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SMSSettingsToolStripMenuItem13.Click
        ' The SMS settings dialog is modal and owned, with no presets.
        Dim frm As New frmSMSSettings
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub WorkCodeReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub WorkCodeReportDailyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WorkCodeReportDailyToolStripMenuItem.Click
        ' frmReportFilter3 receives the same work code name that an earlier entry gives to
        ' frmReportFilterLogReports. The two menu paths reach the same report name through
        ' different filter forms.
        Dim frm As New frmReportFilter3
        frm.ReportName = "Work Code Report(Daily)"
        frm.Text = "Work Code Report(Daily)"
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub WorkCodeReportConsolidatedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WorkCodeReportConsolidatedToolStripMenuItem.Click
        Dim frm As New frmReportFilter3
        ' This is the consolidated counterpart on frmReportFilter3. Only ReportName and the
        ' caption differ from the daily version above.
        frm.ReportName = "Work Code Report(Consolidated)"
        frm.Text = "Work Code Report(Consolidated)"
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub PunchReportByDatetimeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PunchReportByDatetimeToolStripMenuItem.Click
        ' frmReportFilterdailySnap is a different form from frmReportFilterdaily, so the preset
        ' below is matched against its own combo list.
        Dim frm As New frmReportFilterdailySnap
        frm.ReportName = "Daily Snapshot Report"
        frm.Text = "Daily Snapshot Report"
        ' Starts the snapshot filter on the "All" entry, which must exist in drp_ReportType for
        ' the preset to apply.
        frm.drp_ReportType.SelectedItem = "All"
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub DeviceLogsCountReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeviceLogsCountReportToolStripMenuItem.Click
        ' The count report opens on the log filter form with neither a Load override nor a type
        ' preset.
        Dim frm As New frmReportFilterLogReports
        frm.ReportName = "Device Logs Count Report"
        frm.Text = "Device Logs Count Report"
        frm.Owner = Me
        frm.ShowDialog()
    End Sub
    Private Sub MonthlyFirstInReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonthlyFirstInReportToolStripMenuItem.Click
        ' The first-in report is chosen by ReportName alone on the shared monthly form.
        Dim frm As New frmReportFilterMonthlyandYearly
        frm.ReportName = "Monthly First In Report"
        frm.Text = "Monthly First In Report"
        frm.Owner = Me
        frm.ShowDialog()

    End Sub

    Private Sub MonthlyLateEarlyMusterReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonthlyLateEarlyMusterReportToolStripMenuItem.Click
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
        ' This schedule form opens as an MDI child, following the same MdiParent, Show and
        ' window-state order. It is a different form from the Employee Shift Scheduler report
        ' entry above.
        Dim Frm As New frmEmployeeShiftSchedule
        Frm.MdiParent = Me
        Frm.Show()
        Frm.WindowState = FormWindowState.Normal
        Frm.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub AuditLogsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AuditLogsToolStripMenuItem.Click
        ' The audit log viewer opens as an MDI child rather than a dialog. The user can keep
        ' working in the main window while it stays open.
        Dim Frm As New frmAuditLogs
        Frm.MdiParent = Me
        Frm.Show()
        Frm.WindowState = FormWindowState.Normal
        Frm.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub DailyExceptionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DailyExceptionToolStripMenuItem.Click
        ' The daily exception report is another frmReportFilter3 report selected by ReportName.
        Dim frm As New frmReportFilter3
        frm.ReportName = "Daily Exception Report"
        frm.Text = "Daily Exception Report"
        frm.Owner = Me
        frm.ShowDialog()
    End Sub
    Private Sub MonthlySummaryDurationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonthlySummaryDurationToolStripMenuItem.Click
        ' This has its own ReportName rather than being a Monthly Status Report variant, so no
        ' combo preset is needed to choose it.
        Dim frm As New frmReportFilterMonthlyandYearly
        frm.ReportName = "Monthly Duration Summary Report"
        frm.Text = "Monthly Duration Summary Report"
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub CustomOTReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomOTReportToolStripMenuItem.Click
        ' Custom OT uses a dedicated filter form, frmReportFilterMonthlyCustomOT, rather than the
        ' shared monthly form.
        Dim frm As New frmReportFilterMonthlyCustomOT
        frm.ReportName = "Custom OT Report"
        frm.Text = "Custom OT Report"
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub MonthlyCSVExportSpineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonthlyCSVExportSpineToolStripMenuItem.Click
        ' This report has its own ReportName, separate from the "CSV Export" type preset in the
        ' Monthly Status Report family.
        Dim frm As New frmReportFilterMonthlyandYearly
        frm.ReportName = "Monthly CSV Export Report"
        frm.Text = "Monthly CSV Export Report"
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub RaisingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RaisingToolStripMenuItem.Click
        ' The dialog opens modally and owned, with no presets.
        Dim frm As New frmRaiseComplaintWithTorrania
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub MonthlyDetailedWorkDurationReportFourPunchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonthlyDetailedWorkDurationReportFourPunchToolStripMenuItem.Click
        Dim frm As New frmReportFilterMonthlyandYearly
        ' Shares the Monthly Status Report name. The four-punch variant comes only from the combo
        ' preset, and the caption is for display.
        frm.ReportName = "Monthly Status Report"
        frm.Text = "Monthly Status Report(Four Punch)"
        frm.drp_ReportType.SelectedItem = "Detailed Work Duration(Four Punch)"
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

    Private Sub DailySheetDeisgnationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DailySheetDeisgnationToolStripMenuItem.Click
        ' The monthly designation sheet above reaches its report through a type preset on Monthly
        ' Status Report. This daily one uses its own ReportName on frmReportFilter3 instead.
        Dim frm As New frmReportFilter3
        frm.ReportName = "Daily Sheet Designation"
        frm.Text = "Daily Sheet Designation"
        frm.Owner = Me
        frm.ShowDialog()
    End Sub

End Class
