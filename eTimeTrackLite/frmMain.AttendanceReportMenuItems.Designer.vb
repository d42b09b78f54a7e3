Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents LoansToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReimbursementRecordsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PayslipRecordsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PayrollReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GenerateMemo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PresentReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AbsentReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LateComingReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EarlyGoingReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LeaveRecordsReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutDoorDutyRecordsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BasicAttendanceReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetailedAttendanceReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DailySummaryAttendanceReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShortWorkedRecordsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MissedOutPunchReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtraWorkedRecordsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CSVExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonthlyBasicReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonthlySummaryReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonthlyBasicWorkDurationReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonthlyDetailedWorkDurationReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonthlyPeriodWiseReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CSVExportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WorkingEmployeesReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResignedEmployeesReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportDeviceLogsInCustomFormatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MailSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OTSummaryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InOutDurationReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderPathForEmployeePhotoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DepartmentSummaryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManageWorkcodeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WorkCodeListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WorkCodeWiseDailyReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WorkCodeWiseSummaryReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CanteenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CanteenMenuItemsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
