Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents CanteenTimingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CanteenReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DailyEmployeeWiseConsumptionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SummaryReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MahtrastraReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MusterRollReportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormJToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AttendanceLogsEmployeeWiseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonthlyReportsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PTReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ESICReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PFReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TDSReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OTReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LOPReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoanReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReimbursementReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BankTransferStatementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Form2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GeneratePayslipToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GeneratePayslipWithAttendanceDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeeShiftSchedulerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParallelDatabaseExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents DailyEmployeeWiseLogReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents DailySummaryAttendanceReportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetailedFormJToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AttendanceSummaryReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SAPP10P20ExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtendEvaluationPeriodToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShiftGroupsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeviceStatusLogsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PunchMonitoringToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompaniesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
