Imports eTimeTrackLiteLibrary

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
        Me.components = New System.ComponentModel.Container()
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
        Me.VisitorPhotoFolderPathToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VisitorFingerPrintFolderPathToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VehiclePhotoFolderPathToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VisitorListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VisitorLogsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VehicleListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VehicleLogsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeeListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportVisitorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeviceManagementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AccessCardsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DailyReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VisitorLogsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WithPhotoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WithoutPhotoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VehicleLogsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WithPhotoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WithoutPhotoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrequencyOfVisitReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VisitorLogsFrequencyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VehicleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NoOfEntriesReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.ToolStripBtn_visitordetails = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripBtn_VisitorLogs = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripbtn_VehicleDetails = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripbtn_VehicleLLogs = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripBtn_employeeDetails = New System.Windows.Forms.ToolStripButton()
        Me.NotfyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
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
        Me.stlbl_Link.Text = "http://www.vendor.example"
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
        Me.stllbl_link1.Text = "http://www.vendor.example"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdminToolStripMenuItem, Me.ManageToolStripMenuItem, Me.ReportToolStripMenuItem, Me.WindowsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1002, 24)
        Me.MenuStrip1.TabIndex = 27
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AdminToolStripMenuItem
        '
        Me.AdminToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChangePasswordToolStripMenuItem, Me.VisitorPhotoFolderPathToolStripMenuItem, Me.VisitorFingerPrintFolderPathToolStripMenuItem, Me.VehiclePhotoFolderPathToolStripMenuItem, Me.LogOffToolStripMenuItem})
        Me.AdminToolStripMenuItem.Name = "AdminToolStripMenuItem"
        Me.AdminToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.AdminToolStripMenuItem.Text = "Admin"
        '
        'ChangePasswordToolStripMenuItem
        '
        Me.ChangePasswordToolStripMenuItem.Image = CType(resources.GetObject("ChangePasswordToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ChangePasswordToolStripMenuItem.Name = "ChangePasswordToolStripMenuItem"
        Me.ChangePasswordToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.ChangePasswordToolStripMenuItem.Text = "Change Password"
        '
        'VisitorPhotoFolderPathToolStripMenuItem
        '
        Me.VisitorPhotoFolderPathToolStripMenuItem.Image = CType(resources.GetObject("VisitorPhotoFolderPathToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VisitorPhotoFolderPathToolStripMenuItem.Name = "VisitorPhotoFolderPathToolStripMenuItem"
        Me.VisitorPhotoFolderPathToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.VisitorPhotoFolderPathToolStripMenuItem.Text = "Visitor Photo Folder Path"
        '
        'VisitorFingerPrintFolderPathToolStripMenuItem
        '
        Me.VisitorFingerPrintFolderPathToolStripMenuItem.Image = CType(resources.GetObject("VisitorFingerPrintFolderPathToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VisitorFingerPrintFolderPathToolStripMenuItem.Name = "VisitorFingerPrintFolderPathToolStripMenuItem"
        Me.VisitorFingerPrintFolderPathToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.VisitorFingerPrintFolderPathToolStripMenuItem.Text = "Visitor FingerPrint Folder Path"
        '
        'VehiclePhotoFolderPathToolStripMenuItem
        '
        Me.VehiclePhotoFolderPathToolStripMenuItem.Image = CType(resources.GetObject("VehiclePhotoFolderPathToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VehiclePhotoFolderPathToolStripMenuItem.Name = "VehiclePhotoFolderPathToolStripMenuItem"
        Me.VehiclePhotoFolderPathToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.VehiclePhotoFolderPathToolStripMenuItem.Text = "Vehicle Photo Folder Path"
        '
        'LogOffToolStripMenuItem
        '
        Me.LogOffToolStripMenuItem.Image = CType(resources.GetObject("LogOffToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LogOffToolStripMenuItem.Name = "LogOffToolStripMenuItem"
        Me.LogOffToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.LogOffToolStripMenuItem.Text = "Log Off"
        '
        'ManageToolStripMenuItem
        '
        Me.ManageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VisitorListToolStripMenuItem, Me.VisitorLogsToolStripMenuItem, Me.VehicleListToolStripMenuItem, Me.VehicleLogsToolStripMenuItem, Me.EmployeeListToolStripMenuItem, Me.ImportVisitorsToolStripMenuItem, Me.DeviceManagementToolStripMenuItem, Me.AccessCardsToolStripMenuItem})
        Me.ManageToolStripMenuItem.Name = "ManageToolStripMenuItem"
        Me.ManageToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.ManageToolStripMenuItem.Text = "Manage"
        '
        'VisitorListToolStripMenuItem
        '
        Me.VisitorListToolStripMenuItem.Image = CType(resources.GetObject("VisitorListToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VisitorListToolStripMenuItem.Name = "VisitorListToolStripMenuItem"
        Me.VisitorListToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.VisitorListToolStripMenuItem.Text = "Visitor List"
        '
        'VisitorLogsToolStripMenuItem
        '
        Me.VisitorLogsToolStripMenuItem.Image = CType(resources.GetObject("VisitorLogsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VisitorLogsToolStripMenuItem.Name = "VisitorLogsToolStripMenuItem"
        Me.VisitorLogsToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.VisitorLogsToolStripMenuItem.Text = "Visitor Logs"
        '
        'VehicleListToolStripMenuItem
        '
        Me.VehicleListToolStripMenuItem.Image = CType(resources.GetObject("VehicleListToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VehicleListToolStripMenuItem.Name = "VehicleListToolStripMenuItem"
        Me.VehicleListToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.VehicleListToolStripMenuItem.Text = "Vehicle List"
        '
        'VehicleLogsToolStripMenuItem
        '
        Me.VehicleLogsToolStripMenuItem.Image = CType(resources.GetObject("VehicleLogsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VehicleLogsToolStripMenuItem.Name = "VehicleLogsToolStripMenuItem"
        Me.VehicleLogsToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.VehicleLogsToolStripMenuItem.Text = "Vehicle Logs"
        '
        'EmployeeListToolStripMenuItem
        '
        Me.EmployeeListToolStripMenuItem.Image = CType(resources.GetObject("EmployeeListToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EmployeeListToolStripMenuItem.Name = "EmployeeListToolStripMenuItem"
        Me.EmployeeListToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.EmployeeListToolStripMenuItem.Text = "Employee List"
        '
        'ImportVisitorsToolStripMenuItem
        '
        Me.ImportVisitorsToolStripMenuItem.Name = "ImportVisitorsToolStripMenuItem"
        Me.ImportVisitorsToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.ImportVisitorsToolStripMenuItem.Text = "Import Visitors"
        '
        'DeviceManagementToolStripMenuItem
        '
        Me.DeviceManagementToolStripMenuItem.Name = "DeviceManagementToolStripMenuItem"
        Me.DeviceManagementToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.DeviceManagementToolStripMenuItem.Text = "Device List"
        '
        'AccessCardsToolStripMenuItem
        '
        Me.AccessCardsToolStripMenuItem.Name = "AccessCardsToolStripMenuItem"
        Me.AccessCardsToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.AccessCardsToolStripMenuItem.Text = "Access Cards"
        '
        'ReportToolStripMenuItem
        '
        Me.ReportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DailyReportToolStripMenuItem, Me.FrequencyOfVisitReportToolStripMenuItem, Me.NoOfEntriesReportToolStripMenuItem})
        Me.ReportToolStripMenuItem.Name = "ReportToolStripMenuItem"
        Me.ReportToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.ReportToolStripMenuItem.Text = "Report"
        '
        'DailyReportToolStripMenuItem
        '
        Me.DailyReportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VisitorLogsToolStripMenuItem1, Me.VehicleLogsToolStripMenuItem1})
        Me.DailyReportToolStripMenuItem.Image = CType(resources.GetObject("DailyReportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DailyReportToolStripMenuItem.Name = "DailyReportToolStripMenuItem"
        Me.DailyReportToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.DailyReportToolStripMenuItem.Text = "Daily Report"
        '
        'VisitorLogsToolStripMenuItem1
        '
        Me.VisitorLogsToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WithPhotoToolStripMenuItem, Me.WithoutPhotoToolStripMenuItem})
        Me.VisitorLogsToolStripMenuItem1.Image = CType(resources.GetObject("VisitorLogsToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.VisitorLogsToolStripMenuItem1.Name = "VisitorLogsToolStripMenuItem1"
        Me.VisitorLogsToolStripMenuItem1.Size = New System.Drawing.Size(143, 22)
        Me.VisitorLogsToolStripMenuItem1.Text = "Visitor Logs"
        '
        'WithPhotoToolStripMenuItem
        '
        Me.WithPhotoToolStripMenuItem.Image = CType(resources.GetObject("WithPhotoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WithPhotoToolStripMenuItem.Name = "WithPhotoToolStripMenuItem"
        Me.WithPhotoToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.WithPhotoToolStripMenuItem.Text = "With Photo"
        '
        'WithoutPhotoToolStripMenuItem
        '
        Me.WithoutPhotoToolStripMenuItem.Image = CType(resources.GetObject("WithoutPhotoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WithoutPhotoToolStripMenuItem.Name = "WithoutPhotoToolStripMenuItem"
        Me.WithoutPhotoToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.WithoutPhotoToolStripMenuItem.Text = "Without Photo"
        '
        'VehicleLogsToolStripMenuItem1
        '
        Me.VehicleLogsToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WithPhotoToolStripMenuItem1, Me.WithoutPhotoToolStripMenuItem1})
        Me.VehicleLogsToolStripMenuItem1.Image = CType(resources.GetObject("VehicleLogsToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.VehicleLogsToolStripMenuItem1.Name = "VehicleLogsToolStripMenuItem1"
        Me.VehicleLogsToolStripMenuItem1.Size = New System.Drawing.Size(143, 22)
        Me.VehicleLogsToolStripMenuItem1.Text = "Vehicle Logs"
        '
        'WithPhotoToolStripMenuItem1
        '
        Me.WithPhotoToolStripMenuItem1.Name = "WithPhotoToolStripMenuItem1"
        Me.WithPhotoToolStripMenuItem1.Size = New System.Drawing.Size(157, 22)
        Me.WithPhotoToolStripMenuItem1.Text = "With Photo"
        '
        'WithoutPhotoToolStripMenuItem1
        '
        Me.WithoutPhotoToolStripMenuItem1.Name = "WithoutPhotoToolStripMenuItem1"
        Me.WithoutPhotoToolStripMenuItem1.Size = New System.Drawing.Size(157, 22)
        Me.WithoutPhotoToolStripMenuItem1.Text = "Without Photo "
        '
        'FrequencyOfVisitReportToolStripMenuItem
        '
        Me.FrequencyOfVisitReportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VisitorLogsFrequencyToolStripMenuItem, Me.VehicleToolStripMenuItem})
        Me.FrequencyOfVisitReportToolStripMenuItem.Image = CType(resources.GetObject("FrequencyOfVisitReportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FrequencyOfVisitReportToolStripMenuItem.Name = "FrequencyOfVisitReportToolStripMenuItem"
        Me.FrequencyOfVisitReportToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.FrequencyOfVisitReportToolStripMenuItem.Text = "Frequency of Visit Report "
        '
        'VisitorLogsFrequencyToolStripMenuItem
        '
        Me.VisitorLogsFrequencyToolStripMenuItem.Name = "VisitorLogsFrequencyToolStripMenuItem"
        Me.VisitorLogsFrequencyToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.VisitorLogsFrequencyToolStripMenuItem.Text = "Visitor Logs Frequency Report"
        '
        'VehicleToolStripMenuItem
        '
        Me.VehicleToolStripMenuItem.Name = "VehicleToolStripMenuItem"
        Me.VehicleToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.VehicleToolStripMenuItem.Text = "Vehicle Logs Frequency Report"
        '
        'NoOfEntriesReportToolStripMenuItem
        '
        Me.NoOfEntriesReportToolStripMenuItem.Image = CType(resources.GetObject("NoOfEntriesReportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NoOfEntriesReportToolStripMenuItem.Name = "NoOfEntriesReportToolStripMenuItem"
        Me.NoOfEntriesReportToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.NoOfEntriesReportToolStripMenuItem.Text = "No of entries Report"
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
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonChangePassword, Me.ToolStripButtonLogOff, Me.ToolStripSeparator11, Me.ToolStripBtn_visitordetails, Me.ToolStripBtn_VisitorLogs, Me.ToolStripbtn_VehicleDetails, Me.ToolStripbtn_VehicleLLogs, Me.ToolStripBtn_employeeDetails})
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
        'ToolStripBtn_visitordetails
        '
        Me.ToolStripBtn_visitordetails.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripBtn_visitordetails.Image = CType(resources.GetObject("ToolStripBtn_visitordetails.Image"), System.Drawing.Image)
        Me.ToolStripBtn_visitordetails.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripBtn_visitordetails.Name = "ToolStripBtn_visitordetails"
        Me.ToolStripBtn_visitordetails.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripBtn_visitordetails.Text = "Visitor Details"
        '
        'ToolStripBtn_VisitorLogs
        '
        Me.ToolStripBtn_VisitorLogs.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripBtn_VisitorLogs.Image = CType(resources.GetObject("ToolStripBtn_VisitorLogs.Image"), System.Drawing.Image)
        Me.ToolStripBtn_VisitorLogs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripBtn_VisitorLogs.Name = "ToolStripBtn_VisitorLogs"
        Me.ToolStripBtn_VisitorLogs.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripBtn_VisitorLogs.Text = "Visitor Logs"
        '
        'ToolStripbtn_VehicleDetails
        '
        Me.ToolStripbtn_VehicleDetails.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripbtn_VehicleDetails.Image = CType(resources.GetObject("ToolStripbtn_VehicleDetails.Image"), System.Drawing.Image)
        Me.ToolStripbtn_VehicleDetails.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripbtn_VehicleDetails.Name = "ToolStripbtn_VehicleDetails"
        Me.ToolStripbtn_VehicleDetails.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripbtn_VehicleDetails.Text = "ToolStripButton1"
        '
        'ToolStripbtn_VehicleLLogs
        '
        Me.ToolStripbtn_VehicleLLogs.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripbtn_VehicleLLogs.Image = CType(resources.GetObject("ToolStripbtn_VehicleLLogs.Image"), System.Drawing.Image)
        Me.ToolStripbtn_VehicleLLogs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripbtn_VehicleLLogs.Name = "ToolStripbtn_VehicleLLogs"
        Me.ToolStripbtn_VehicleLLogs.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripbtn_VehicleLLogs.Text = "Vehicle Logs"
        '
        'ToolStripBtn_employeeDetails
        '
        Me.ToolStripBtn_employeeDetails.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripBtn_employeeDetails.Image = CType(resources.GetObject("ToolStripBtn_employeeDetails.Image"), System.Drawing.Image)
        Me.ToolStripBtn_employeeDetails.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripBtn_employeeDetails.Name = "ToolStripBtn_employeeDetails"
        Me.ToolStripBtn_employeeDetails.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripBtn_employeeDetails.Text = "Employee Details"
        '
        'NotfyIcon
        '
        Me.NotfyIcon.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotfyIcon.BalloonTipText = "torraNia eVisitor Track"
        Me.NotfyIcon.Icon = CType(resources.GetObject("NotfyIcon.Icon"), System.Drawing.Icon)
        Me.NotfyIcon.Text = "torraNia eVisitor Track"
        Me.NotfyIcon.Visible = True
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
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "torraNia eVisitorTrack"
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
    Friend WithEvents VisitorPhotoFolderPathToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VisitorFingerPrintFolderPathToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeeListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VisitorListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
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
    Friend WithEvents VehicleListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VehicleLogsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VisitorLogsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DailyReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VisitorLogsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WithPhotoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WithoutPhotoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VehicleLogsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FrequencyOfVisitReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NoOfEntriesReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VisitorLogsFrequencyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VehicleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VehiclePhotoFolderPathToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripBtn_visitordetails As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripBtn_VisitorLogs As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripbtn_VehicleDetails As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripbtn_VehicleLLogs As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripBtn_employeeDetails As System.Windows.Forms.ToolStripButton
    Friend WithEvents WithPhotoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WithoutPhotoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtendEvaluationPeriodToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportVisitorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AccessCardsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeviceManagementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotfyIcon As System.Windows.Forms.NotifyIcon
End Class
