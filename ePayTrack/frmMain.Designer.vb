<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stlbl_Link = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsAndLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stllbl_link1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AdminToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangePasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PayrollFormulaSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeePayDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeeSalaryStructuresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoanDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReimbursementDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.YearlySummaryReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonChangePassword = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonLogOff = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel3, Me.stlbl_Link, Me.tsAndLabel, Me.stllbl_link1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 660)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1002, 22)
        Me.StatusStrip1.TabIndex = 23
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.AutoSize = False
        Me.ToolStripStatusLabel3.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(683, 17)
        Me.ToolStripStatusLabel3.Spring = True
        Me.ToolStripStatusLabel3.Text = "Powered By: "
        Me.ToolStripStatusLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'stlbl_Link
        '
        Me.stlbl_Link.AutoSize = False
        Me.stlbl_Link.BackColor = System.Drawing.Color.Transparent
        Me.stlbl_Link.IsLink = True
        Me.stlbl_Link.Name = "stlbl_Link"
        Me.stlbl_Link.Size = New System.Drawing.Size(130, 17)
        Me.stlbl_Link.Text = "http://www.payrollvendor.example"
        '
        'tsAndLabel
        '
        Me.tsAndLabel.AutoSize = False
        Me.tsAndLabel.BackColor = System.Drawing.Color.Transparent
        Me.tsAndLabel.Name = "tsAndLabel"
        Me.tsAndLabel.Size = New System.Drawing.Size(14, 17)
        Me.tsAndLabel.Text = "&&"
        '
        'stllbl_link1
        '
        Me.stllbl_link1.AutoSize = False
        Me.stllbl_link1.BackColor = System.Drawing.Color.Transparent
        Me.stllbl_link1.IsLink = True
        Me.stllbl_link1.Name = "stllbl_link1"
        Me.stllbl_link1.Size = New System.Drawing.Size(160, 17)
        Me.stllbl_link1.Text = "http://www.payrollvendor.example"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdminToolStripMenuItem, Me.ManageToolStripMenuItem, Me.PayrollReportsToolStripMenuItem, Me.WindowsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1002, 24)
        Me.MenuStrip1.TabIndex = 27
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AdminToolStripMenuItem
        '
        Me.AdminToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChangePasswordToolStripMenuItem, Me.LogOffToolStripMenuItem})
        Me.AdminToolStripMenuItem.Name = "AdminToolStripMenuItem"
        Me.AdminToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.AdminToolStripMenuItem.Text = "Admin"
        '
        'ChangePasswordToolStripMenuItem
        '
        Me.ChangePasswordToolStripMenuItem.Image = CType(resources.GetObject("ChangePasswordToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ChangePasswordToolStripMenuItem.Name = "ChangePasswordToolStripMenuItem"
        Me.ChangePasswordToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.ChangePasswordToolStripMenuItem.Text = "Change Password"
        '
        'LogOffToolStripMenuItem
        '
        Me.LogOffToolStripMenuItem.Image = CType(resources.GetObject("LogOffToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LogOffToolStripMenuItem.Name = "LogOffToolStripMenuItem"
        Me.LogOffToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.LogOffToolStripMenuItem.Text = "Log Off"
        '
        'ManageToolStripMenuItem
        '
        Me.ManageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PayrollFormulaSettingsToolStripMenuItem, Me.EmployeePayDetailsToolStripMenuItem, Me.EmployeeSalaryStructuresToolStripMenuItem, Me.LoanDetailsToolStripMenuItem, Me.ReimbursementDetailsToolStripMenuItem, Me.PayslipRecordsToolStripMenuItem})
        Me.ManageToolStripMenuItem.Name = "ManageToolStripMenuItem"
        Me.ManageToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.ManageToolStripMenuItem.Text = "Manage"
        '
        'PayrollFormulaSettingsToolStripMenuItem
        '
        Me.PayrollFormulaSettingsToolStripMenuItem.Name = "PayrollFormulaSettingsToolStripMenuItem"
        Me.PayrollFormulaSettingsToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.PayrollFormulaSettingsToolStripMenuItem.Text = "Payroll Formula Settings"
        '
        'EmployeePayDetailsToolStripMenuItem
        '
        Me.EmployeePayDetailsToolStripMenuItem.Name = "EmployeePayDetailsToolStripMenuItem"
        Me.EmployeePayDetailsToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.EmployeePayDetailsToolStripMenuItem.Text = "Employee Pay Details"
        '
        'EmployeeSalaryStructuresToolStripMenuItem
        '
        Me.EmployeeSalaryStructuresToolStripMenuItem.Name = "EmployeeSalaryStructuresToolStripMenuItem"
        Me.EmployeeSalaryStructuresToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.EmployeeSalaryStructuresToolStripMenuItem.Text = "Employee Salary Structures"
        '
        'LoanDetailsToolStripMenuItem
        '
        Me.LoanDetailsToolStripMenuItem.Name = "LoanDetailsToolStripMenuItem"
        Me.LoanDetailsToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.LoanDetailsToolStripMenuItem.Text = "Loan Details"
        '
        'ReimbursementDetailsToolStripMenuItem
        '
        Me.ReimbursementDetailsToolStripMenuItem.Name = "ReimbursementDetailsToolStripMenuItem"
        Me.ReimbursementDetailsToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.ReimbursementDetailsToolStripMenuItem.Text = "Reimbursement Details"
        '
        'PayslipRecordsToolStripMenuItem
        '
        Me.PayslipRecordsToolStripMenuItem.Name = "PayslipRecordsToolStripMenuItem"
        Me.PayslipRecordsToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.PayslipRecordsToolStripMenuItem.Text = "Payslip Records"
        '
        'PayrollReportsToolStripMenuItem
        '
        Me.PayrollReportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MonthlyReportsToolStripMenuItem1, Me.Form2ToolStripMenuItem, Me.LoanReportToolStripMenuItem, Me.ReimbursementReportToolStripMenuItem, Me.YearlySummaryReportToolStripMenuItem})
        Me.PayrollReportsToolStripMenuItem.Name = "PayrollReportsToolStripMenuItem"
        Me.PayrollReportsToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.PayrollReportsToolStripMenuItem.Text = "Reports"
        '
        'MonthlyReportsToolStripMenuItem1
        '
        Me.MonthlyReportsToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GeneratePayslipToolStripMenuItem, Me.GeneratePayslipWithAttendanceDetailsToolStripMenuItem, Me.PTReportToolStripMenuItem, Me.ESICReportToolStripMenuItem, Me.PFReportToolStripMenuItem, Me.TDSReportToolStripMenuItem, Me.OTReportToolStripMenuItem, Me.LOPReportToolStripMenuItem, Me.BankTransferStatementToolStripMenuItem})
        Me.MonthlyReportsToolStripMenuItem1.Name = "MonthlyReportsToolStripMenuItem1"
        Me.MonthlyReportsToolStripMenuItem1.Size = New System.Drawing.Size(198, 22)
        Me.MonthlyReportsToolStripMenuItem1.Text = "Monthly Reports"
        '
        'GeneratePayslipToolStripMenuItem
        '
        Me.GeneratePayslipToolStripMenuItem.Name = "GeneratePayslipToolStripMenuItem"
        Me.GeneratePayslipToolStripMenuItem.Size = New System.Drawing.Size(285, 22)
        Me.GeneratePayslipToolStripMenuItem.Text = "Generate Payslip"
        '
        'GeneratePayslipWithAttendanceDetailsToolStripMenuItem
        '
        Me.GeneratePayslipWithAttendanceDetailsToolStripMenuItem.Name = "GeneratePayslipWithAttendanceDetailsToolStripMenuItem"
        Me.GeneratePayslipWithAttendanceDetailsToolStripMenuItem.Size = New System.Drawing.Size(285, 22)
        Me.GeneratePayslipWithAttendanceDetailsToolStripMenuItem.Text = "Generate Payslip With Attendance Details"
        '
        'PTReportToolStripMenuItem
        '
        Me.PTReportToolStripMenuItem.Name = "PTReportToolStripMenuItem"
        Me.PTReportToolStripMenuItem.Size = New System.Drawing.Size(285, 22)
        Me.PTReportToolStripMenuItem.Text = "PT Report"
        '
        'ESICReportToolStripMenuItem
        '
        Me.ESICReportToolStripMenuItem.Name = "ESICReportToolStripMenuItem"
        Me.ESICReportToolStripMenuItem.Size = New System.Drawing.Size(285, 22)
        Me.ESICReportToolStripMenuItem.Text = "ESIC Report"
        '
        'PFReportToolStripMenuItem
        '
        Me.PFReportToolStripMenuItem.Name = "PFReportToolStripMenuItem"
        Me.PFReportToolStripMenuItem.Size = New System.Drawing.Size(285, 22)
        Me.PFReportToolStripMenuItem.Text = "PF Report"
        '
        'TDSReportToolStripMenuItem
        '
        Me.TDSReportToolStripMenuItem.Name = "TDSReportToolStripMenuItem"
        Me.TDSReportToolStripMenuItem.Size = New System.Drawing.Size(285, 22)
        Me.TDSReportToolStripMenuItem.Text = "TDS Report"
        '
        'OTReportToolStripMenuItem
        '
        Me.OTReportToolStripMenuItem.Name = "OTReportToolStripMenuItem"
        Me.OTReportToolStripMenuItem.Size = New System.Drawing.Size(285, 22)
        Me.OTReportToolStripMenuItem.Text = "OT Report"
        '
        'LOPReportToolStripMenuItem
        '
        Me.LOPReportToolStripMenuItem.Name = "LOPReportToolStripMenuItem"
        Me.LOPReportToolStripMenuItem.Size = New System.Drawing.Size(285, 22)
        Me.LOPReportToolStripMenuItem.Text = "LOP Report"
        '
        'BankTransferStatementToolStripMenuItem
        '
        Me.BankTransferStatementToolStripMenuItem.Name = "BankTransferStatementToolStripMenuItem"
        Me.BankTransferStatementToolStripMenuItem.Size = New System.Drawing.Size(285, 22)
        Me.BankTransferStatementToolStripMenuItem.Text = "Bank Transfer Statement"
        '
        'Form2ToolStripMenuItem
        '
        Me.Form2ToolStripMenuItem.Name = "Form2ToolStripMenuItem"
        Me.Form2ToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.Form2ToolStripMenuItem.Text = "Form 2A"
        '
        'LoanReportToolStripMenuItem
        '
        Me.LoanReportToolStripMenuItem.Name = "LoanReportToolStripMenuItem"
        Me.LoanReportToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.LoanReportToolStripMenuItem.Text = "Loan Report"
        '
        'ReimbursementReportToolStripMenuItem
        '
        Me.ReimbursementReportToolStripMenuItem.Name = "ReimbursementReportToolStripMenuItem"
        Me.ReimbursementReportToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.ReimbursementReportToolStripMenuItem.Text = "Reimbursement Report"
        '
        'YearlySummaryReportToolStripMenuItem
        '
        Me.YearlySummaryReportToolStripMenuItem.Name = "YearlySummaryReportToolStripMenuItem"
        Me.YearlySummaryReportToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.YearlySummaryReportToolStripMenuItem.Text = "Yearly Summary Report"
        '
        'WindowsToolStripMenuItem
        '
        Me.WindowsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TileHorizontalToolStripMenuItem, Me.TileVerticalToolStripMenuItem, Me.ArrangeIconsToolStripMenuItem, Me.CascadeToolStripMenuItem, Me.CloseAllToolStripMenuItem, Me.ToolStripSeparator15})
        Me.WindowsToolStripMenuItem.Name = "WindowsToolStripMenuItem"
        Me.WindowsToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.WindowsToolStripMenuItem.Text = "Windows"
        '
        'TileHorizontalToolStripMenuItem
        '
        Me.TileHorizontalToolStripMenuItem.Name = "TileHorizontalToolStripMenuItem"
        Me.TileHorizontalToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.TileHorizontalToolStripMenuItem.Text = "Tile Horizontal"
        '
        'TileVerticalToolStripMenuItem
        '
        Me.TileVerticalToolStripMenuItem.Name = "TileVerticalToolStripMenuItem"
        Me.TileVerticalToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.TileVerticalToolStripMenuItem.Text = "Tile Vertical"
        '
        'ArrangeIconsToolStripMenuItem
        '
        Me.ArrangeIconsToolStripMenuItem.Name = "ArrangeIconsToolStripMenuItem"
        Me.ArrangeIconsToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.ArrangeIconsToolStripMenuItem.Text = "Arrange Icons"
        '
        'CascadeToolStripMenuItem
        '
        Me.CascadeToolStripMenuItem.Name = "CascadeToolStripMenuItem"
        Me.CascadeToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.CascadeToolStripMenuItem.Text = "Cascade"
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        Me.CloseAllToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.CloseAllToolStripMenuItem.Text = "Close All"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(150, 6)
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LicenseDetailsToolStripMenuItem, Me.AboutToolStripMenuItem, Me.ExtendEvaluationPeriodToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'LicenseDetailsToolStripMenuItem
        '
        Me.LicenseDetailsToolStripMenuItem.Name = "LicenseDetailsToolStripMenuItem"
        Me.LicenseDetailsToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.LicenseDetailsToolStripMenuItem.Text = "Support Details"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.AboutToolStripMenuItem.Text = "About eTimeTrackLite"
        '
        'ExtendEvaluationPeriodToolStripMenuItem
        '
        Me.ExtendEvaluationPeriodToolStripMenuItem.Name = "ExtendEvaluationPeriodToolStripMenuItem"
        Me.ExtendEvaluationPeriodToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.ExtendEvaluationPeriodToolStripMenuItem.Text = "Extend Evaluation Period"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonChangePassword, Me.ToolStripButtonLogOff, Me.ToolStripSeparator11})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1002, 25)
        Me.ToolStrip1.TabIndex = 29
        Me.ToolStrip1.Text = "ToolStrip1"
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
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(1002, 682)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "torraNia ePayTrack"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents stlbl_Link As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsAndLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents stllbl_link1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AdminToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangePasswordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButtonChangePassword As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonLogOff As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents WindowsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileHorizontalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileVerticalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArrangeIconsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CascadeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LicenseDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeeSalaryStructuresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoanDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReimbursementDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PayslipRecordsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PayrollReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonthlyReportsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GeneratePayslipToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GeneratePayslipWithAttendanceDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PTReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ESICReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PFReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TDSReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OTReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LOPReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BankTransferStatementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Form2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoanReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReimbursementReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeePayDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PayrollFormulaSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtendEvaluationPeriodToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YearlySummaryReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
