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
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnl_DevicesTitle = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbInterval = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chk_DwonloadLogs = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chk_IsParallelDatabaseDownloadEnable = New System.Windows.Forms.CheckBox()
        Me.chk_AutoClearAfterDownload = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btn_Minimise = New System.Windows.Forms.Button()
        Me.btn_Exit = New System.Windows.Forms.Button()
        Me.btn_StopDownload = New System.Windows.Forms.Button()
        Me.btn_StartDownload = New System.Windows.Forms.Button()
        Me.pnl_DownloadedLogs = New System.Windows.Forms.Panel()
        Me.chk_All = New System.Windows.Forms.CheckBox()
        Me.Dg_Devices = New System.Windows.Forms.DataGridView()
        Me.tmrMain = New System.Windows.Forms.Timer(Me.components)
        Me.NotfyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stlbl_Link = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Check = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DeviceSName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ConnectionType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IpAddress = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeviceType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeviceLocation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ControllerType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LastLogDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LastLogTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LastLogDateTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LogsDownloaded = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Monitor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CompanyId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CommKey = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeviceActivationCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SerialNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnl_DevicesTitle.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnl_DownloadedLogs.SuspendLayout()
        CType(Me.Dg_Devices, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl_DevicesTitle
        '
        Me.pnl_DevicesTitle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.pnl_DevicesTitle.Controls.Add(Me.Label3)
        Me.pnl_DevicesTitle.Controls.Add(Me.cmbInterval)
        Me.pnl_DevicesTitle.Controls.Add(Me.Label2)
        Me.pnl_DevicesTitle.Controls.Add(Me.chk_DwonloadLogs)
        Me.pnl_DevicesTitle.Controls.Add(Me.Label1)
        Me.pnl_DevicesTitle.Controls.Add(Me.chk_IsParallelDatabaseDownloadEnable)
        Me.pnl_DevicesTitle.Controls.Add(Me.chk_AutoClearAfterDownload)
        Me.pnl_DevicesTitle.Controls.Add(Me.Panel3)
        Me.pnl_DevicesTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl_DevicesTitle.Location = New System.Drawing.Point(0, 0)
        Me.pnl_DevicesTitle.Name = "pnl_DevicesTitle"
        Me.pnl_DevicesTitle.Size = New System.Drawing.Size(1156, 72)
        Me.pnl_DevicesTitle.TabIndex = 14
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(601, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 13)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "in Minutes"
        '
        'cmbInterval
        '
        Me.cmbInterval.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInterval.FormattingEnabled = True
        Me.cmbInterval.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "20", "30", "40", "50", "60"})
        Me.cmbInterval.Location = New System.Drawing.Point(473, 38)
        Me.cmbInterval.Name = "cmbInterval"
        Me.cmbInterval.Size = New System.Drawing.Size(121, 21)
        Me.cmbInterval.TabIndex = 18
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(393, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Timer Interval"
        '
        'chk_DwonloadLogs
        '
        Me.chk_DwonloadLogs.AutoSize = True
        Me.chk_DwonloadLogs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_DwonloadLogs.Location = New System.Drawing.Point(182, 42)
        Me.chk_DwonloadLogs.Name = "chk_DwonloadLogs"
        Me.chk_DwonloadLogs.Size = New System.Drawing.Size(204, 17)
        Me.chk_DwonloadLogs.TabIndex = 16
        Me.chk_DwonloadLogs.Text = "Download Logs from beginning "
        Me.chk_DwonloadLogs.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(2, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(177, 16)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Online Logs Downloader"
        '
        'chk_IsParallelDatabaseDownloadEnable
        '
        Me.chk_IsParallelDatabaseDownloadEnable.AutoSize = True
        Me.chk_IsParallelDatabaseDownloadEnable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_IsParallelDatabaseDownloadEnable.Location = New System.Drawing.Point(182, 14)
        Me.chk_IsParallelDatabaseDownloadEnable.Name = "chk_IsParallelDatabaseDownloadEnable"
        Me.chk_IsParallelDatabaseDownloadEnable.Size = New System.Drawing.Size(186, 17)
        Me.chk_IsParallelDatabaseDownloadEnable.TabIndex = 11
        Me.chk_IsParallelDatabaseDownloadEnable.Text = "Parallel Database Download"
        Me.chk_IsParallelDatabaseDownloadEnable.UseVisualStyleBackColor = True
        '
        'chk_AutoClearAfterDownload
        '
        Me.chk_AutoClearAfterDownload.AutoSize = True
        Me.chk_AutoClearAfterDownload.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_AutoClearAfterDownload.Location = New System.Drawing.Point(474, 14)
        Me.chk_AutoClearAfterDownload.Name = "chk_AutoClearAfterDownload"
        Me.chk_AutoClearAfterDownload.Size = New System.Drawing.Size(176, 17)
        Me.chk_AutoClearAfterDownload.TabIndex = 10
        Me.chk_AutoClearAfterDownload.Text = "Auto Clear After Download"
        Me.chk_AutoClearAfterDownload.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btn_Minimise)
        Me.Panel3.Controls.Add(Me.btn_Exit)
        Me.Panel3.Controls.Add(Me.btn_StopDownload)
        Me.Panel3.Controls.Add(Me.btn_StartDownload)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(743, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(413, 72)
        Me.Panel3.TabIndex = 14
        '
        'btn_Minimise
        '
        Me.btn_Minimise.Location = New System.Drawing.Point(219, 10)
        Me.btn_Minimise.Name = "btn_Minimise"
        Me.btn_Minimise.Size = New System.Drawing.Size(112, 23)
        Me.btn_Minimise.TabIndex = 17
        Me.btn_Minimise.Text = "Minimise to Tray"
        Me.btn_Minimise.UseVisualStyleBackColor = True
        '
        'btn_Exit
        '
        Me.btn_Exit.Location = New System.Drawing.Point(334, 10)
        Me.btn_Exit.Name = "btn_Exit"
        Me.btn_Exit.Size = New System.Drawing.Size(75, 23)
        Me.btn_Exit.TabIndex = 16
        Me.btn_Exit.Text = "Exit"
        Me.btn_Exit.UseVisualStyleBackColor = True
        '
        'btn_StopDownload
        '
        Me.btn_StopDownload.Enabled = False
        Me.btn_StopDownload.Location = New System.Drawing.Point(108, 10)
        Me.btn_StopDownload.Name = "btn_StopDownload"
        Me.btn_StopDownload.Size = New System.Drawing.Size(109, 23)
        Me.btn_StopDownload.TabIndex = 15
        Me.btn_StopDownload.Text = "Stop Download"
        Me.btn_StopDownload.UseVisualStyleBackColor = True
        '
        'btn_StartDownload
        '
        Me.btn_StartDownload.Location = New System.Drawing.Point(14, 10)
        Me.btn_StartDownload.Name = "btn_StartDownload"
        Me.btn_StartDownload.Size = New System.Drawing.Size(91, 23)
        Me.btn_StartDownload.TabIndex = 14
        Me.btn_StartDownload.Text = "Start Download"
        Me.btn_StartDownload.UseVisualStyleBackColor = True
        '
        'pnl_DownloadedLogs
        '
        Me.pnl_DownloadedLogs.Controls.Add(Me.chk_All)
        Me.pnl_DownloadedLogs.Controls.Add(Me.Dg_Devices)
        Me.pnl_DownloadedLogs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_DownloadedLogs.Location = New System.Drawing.Point(0, 72)
        Me.pnl_DownloadedLogs.Name = "pnl_DownloadedLogs"
        Me.pnl_DownloadedLogs.Size = New System.Drawing.Size(1156, 588)
        Me.pnl_DownloadedLogs.TabIndex = 17
        '
        'chk_All
        '
        Me.chk_All.AutoSize = True
        Me.chk_All.Location = New System.Drawing.Point(9, 7)
        Me.chk_All.Name = "chk_All"
        Me.chk_All.Size = New System.Drawing.Size(15, 14)
        Me.chk_All.TabIndex = 23
        Me.chk_All.UseVisualStyleBackColor = True
        '
        'Dg_Devices
        '
        Me.Dg_Devices.AllowUserToAddRows = False
        Me.Dg_Devices.AllowUserToDeleteRows = False
        Me.Dg_Devices.AllowUserToResizeRows = False
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        Me.Dg_Devices.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        Me.Dg_Devices.BackgroundColor = System.Drawing.Color.White
        Me.Dg_Devices.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dg_Devices.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.Dg_Devices.ColumnHeadersHeight = 25
        Me.Dg_Devices.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Dg_Devices.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id, Me.Check, Me.DeviceSName, Me.ConnectionType, Me.IpAddress, Me.DeviceType, Me.DeviceLocation, Me.ControllerType, Me.LastLogDate, Me.LastLogTime, Me.LastLogDateTime, Me.LogsDownloaded, Me.Monitor, Me.Status, Me.CompanyId, Me.CommKey, Me.DeviceActivationCode, Me.SerialNumber})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Dg_Devices.DefaultCellStyle = DataGridViewCellStyle10
        Me.Dg_Devices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dg_Devices.EnableHeadersVisualStyles = False
        Me.Dg_Devices.GridColor = System.Drawing.Color.Black
        Me.Dg_Devices.Location = New System.Drawing.Point(0, 0)
        Me.Dg_Devices.MultiSelect = False
        Me.Dg_Devices.Name = "Dg_Devices"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dg_Devices.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.Dg_Devices.RowHeadersVisible = False
        Me.Dg_Devices.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dg_Devices.Size = New System.Drawing.Size(1156, 588)
        Me.Dg_Devices.TabIndex = 0
        '
        'tmrMain
        '
        Me.tmrMain.Interval = 10000
        '
        'NotfyIcon
        '
        Me.NotfyIcon.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotfyIcon.BalloonTipText = "torraNia Online Downloader"
        Me.NotfyIcon.Icon = CType(resources.GetObject("NotfyIcon.Icon"), System.Drawing.Icon)
        Me.NotfyIcon.Text = "torraNia TimeTrack Client"
        Me.NotfyIcon.Visible = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel3, Me.stlbl_Link})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 638)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1156, 22)
        Me.StatusStrip1.TabIndex = 18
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
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(1011, 17)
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
        'Id
        '
        Me.Id.DataPropertyName = "DeviceId"
        Me.Id.HeaderText = "DeviceId"
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Visible = False
        '
        'Check
        '
        Me.Check.HeaderText = ""
        Me.Check.Name = "Check"
        Me.Check.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Check.Width = 30
        '
        'DeviceSName
        '
        Me.DeviceSName.DataPropertyName = "DeviceSName"
        Me.DeviceSName.HeaderText = "Device Name"
        Me.DeviceSName.Name = "DeviceSName"
        Me.DeviceSName.ReadOnly = True
        Me.DeviceSName.Width = 140
        '
        'ConnectionType
        '
        Me.ConnectionType.DataPropertyName = "ConnectionType"
        Me.ConnectionType.HeaderText = "Conn Type"
        Me.ConnectionType.Name = "ConnectionType"
        Me.ConnectionType.ReadOnly = True
        '
        'IpAddress
        '
        Me.IpAddress.DataPropertyName = "IpAddress"
        Me.IpAddress.HeaderText = "IP Address"
        Me.IpAddress.Name = "IpAddress"
        Me.IpAddress.ReadOnly = True
        '
        'DeviceType
        '
        Me.DeviceType.DataPropertyName = "DeviceType"
        Me.DeviceType.HeaderText = "Device Type"
        Me.DeviceType.Name = "DeviceType"
        '
        'DeviceLocation
        '
        Me.DeviceLocation.DataPropertyName = "DeviceLocation"
        Me.DeviceLocation.HeaderText = "Location"
        Me.DeviceLocation.Name = "DeviceLocation"
        '
        'ControllerType
        '
        Me.ControllerType.DataPropertyName = "ControllerType"
        Me.ControllerType.HeaderText = "Controller Type"
        Me.ControllerType.Name = "ControllerType"
        Me.ControllerType.Visible = False
        Me.ControllerType.Width = 120
        '
        'LastLogDate
        '
        Me.LastLogDate.HeaderText = "Last Log Date"
        Me.LastLogDate.Name = "LastLogDate"
        Me.LastLogDate.ReadOnly = True
        Me.LastLogDate.Width = 115
        '
        'LastLogTime
        '
        DataGridViewCellStyle7.Format = "HH:mm:ss"
        Me.LastLogTime.DefaultCellStyle = DataGridViewCellStyle7
        Me.LastLogTime.HeaderText = "Last Log Time"
        Me.LastLogTime.Name = "LastLogTime"
        Me.LastLogTime.ReadOnly = True
        Me.LastLogTime.Width = 115
        '
        'LastLogDateTime
        '
        Me.LastLogDateTime.DataPropertyName = "LastLogDownloadDate"
        Me.LastLogDateTime.HeaderText = "LastLogDateTime"
        Me.LastLogDateTime.Name = "LastLogDateTime"
        Me.LastLogDateTime.ReadOnly = True
        Me.LastLogDateTime.Visible = False
        Me.LastLogDateTime.Width = 5
        '
        'LogsDownloaded
        '
        Me.LogsDownloaded.HeaderText = "Logs Downloaded"
        Me.LogsDownloaded.Name = "LogsDownloaded"
        Me.LogsDownloaded.ReadOnly = True
        Me.LogsDownloaded.Width = 135
        '
        'Monitor
        '
        Me.Monitor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Monitor.HeaderText = "Health Monitor"
        Me.Monitor.Name = "Monitor"
        '
        'Status
        '
        Me.Status.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Status.HeaderText = "Status"
        Me.Status.Name = "Status"
        Me.Status.ReadOnly = True
        '
        'CompanyId
        '
        Me.CompanyId.DataPropertyName = "CompanyId"
        Me.CompanyId.HeaderText = "CompanyId"
        Me.CompanyId.Name = "CompanyId"
        Me.CompanyId.ReadOnly = True
        Me.CompanyId.Visible = False
        '
        'CommKey
        '
        Me.CommKey.DataPropertyName = "CommKey"
        Me.CommKey.HeaderText = "CommKey"
        Me.CommKey.Name = "CommKey"
        Me.CommKey.Visible = False
        '
        'DeviceActivationCode
        '
        Me.DeviceActivationCode.DataPropertyName = "DeviceActivationCode"
        Me.DeviceActivationCode.HeaderText = "DeviceActivationCode"
        Me.DeviceActivationCode.Name = "DeviceActivationCode"
        Me.DeviceActivationCode.Visible = False
        '
        'SerialNumber
        '
        Me.SerialNumber.DataPropertyName = "SerialNumber"
        Me.SerialNumber.HeaderText = "SerialNumber"
        Me.SerialNumber.Name = "SerialNumber"
        Me.SerialNumber.Visible = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1156, 660)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.pnl_DownloadedLogs)
        Me.Controls.Add(Me.pnl_DevicesTitle)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "torraNia Online Logs Downloader"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pnl_DevicesTitle.ResumeLayout(False)
        Me.pnl_DevicesTitle.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.pnl_DownloadedLogs.ResumeLayout(False)
        Me.pnl_DownloadedLogs.PerformLayout()
        CType(Me.Dg_Devices, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnl_DevicesTitle As System.Windows.Forms.Panel
    Friend WithEvents pnl_DownloadedLogs As System.Windows.Forms.Panel
    Friend WithEvents Dg_Devices As System.Windows.Forms.DataGridView
    Friend WithEvents chk_All As System.Windows.Forms.CheckBox
    Friend WithEvents chk_AutoClearAfterDownload As System.Windows.Forms.CheckBox
    Friend WithEvents chk_IsParallelDatabaseDownloadEnable As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btn_StopDownload As System.Windows.Forms.Button
    Friend WithEvents btn_StartDownload As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_Exit As System.Windows.Forms.Button
    Friend WithEvents btn_Minimise As System.Windows.Forms.Button
    Friend WithEvents tmrMain As System.Windows.Forms.Timer
    Friend WithEvents NotfyIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents stlbl_Link As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents cmbInterval As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chk_DwonloadLogs As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Check As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DeviceSName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ConnectionType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IpAddress As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeviceType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeviceLocation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ControllerType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LastLogDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LastLogTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LastLogDateTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LogsDownloaded As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Monitor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CompanyId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CommKey As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeviceActivationCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SerialNumber As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
