<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOnlineDownloader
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOnlineDownloader))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stlbl_Link = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsAndLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stllbl_link1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pnl_main = New System.Windows.Forms.Panel()
        Me.pnl_mid = New System.Windows.Forms.Panel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.chk_All = New System.Windows.Forms.CheckBox()
        Me.Dg_Devices = New System.Windows.Forms.DataGridView()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Check = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DeviceSName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeviceFName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ConnectionType1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ConnectionType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IpAddress = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LastLogDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LastLogTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LastLogDateTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LogsDownloaded = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CompanyId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeviceDirection = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ConnectedStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalLogsCount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Dg_Logs = New System.Windows.Forms.DataGridView()
        Me.SlNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LogDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UserId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Direction = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LogsDeviceSName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DownloadDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UploadedStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnl_top = New System.Windows.Forms.Panel()
        Me.lnk_lblMailerSettings = New System.Windows.Forms.LinkLabel()
        Me.lnk_WebdownloaderSetting = New System.Windows.Forms.LinkLabel()
        Me.lnk_Settings = New System.Windows.Forms.LinkLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chk_AutoClearAfterDownload = New System.Windows.Forms.CheckBox()
        Me.chk_IsParallelDatabaseDownloadEnable = New System.Windows.Forms.CheckBox()
        Me.ch_DownloadBegining = New System.Windows.Forms.CheckBox()
        Me.btn_Exit = New System.Windows.Forms.Button()
        Me.btn_Minimise = New System.Windows.Forms.Button()
        Me.btn_StopDownload = New System.Windows.Forms.Button()
        Me.btn_StartDownload = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.NotfyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Tmr_DeviceStatus = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1.SuspendLayout()
        Me.pnl_main.SuspendLayout()
        Me.pnl_mid.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.Dg_Devices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dg_Logs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_top.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel3, Me.stlbl_Link, Me.tsAndLabel, Me.stllbl_link1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 647)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1239, 22)
        Me.StatusStrip1.TabIndex = 16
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
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(920, 17)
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
        Me.stlbl_Link.Text = "http://www.timeattendance.example"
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
        Me.stllbl_link1.Text = "http://www.timeattendance.example"
        '
        'pnl_main
        '
        Me.pnl_main.Controls.Add(Me.pnl_mid)
        Me.pnl_main.Controls.Add(Me.pnl_top)
        Me.pnl_main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_main.Location = New System.Drawing.Point(0, 0)
        Me.pnl_main.Name = "pnl_main"
        Me.pnl_main.Size = New System.Drawing.Size(1239, 647)
        Me.pnl_main.TabIndex = 18
        '
        'pnl_mid
        '
        Me.pnl_mid.Controls.Add(Me.SplitContainer1)
        Me.pnl_mid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_mid.Location = New System.Drawing.Point(0, 40)
        Me.pnl_mid.Name = "pnl_mid"
        Me.pnl_mid.Size = New System.Drawing.Size(1239, 607)
        Me.pnl_mid.TabIndex = 8
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.chk_All)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Dg_Devices)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Dg_Logs)
        Me.SplitContainer1.Size = New System.Drawing.Size(1239, 607)
        Me.SplitContainer1.SplitterDistance = 436
        Me.SplitContainer1.SplitterWidth = 8
        Me.SplitContainer1.TabIndex = 0
        '
        'chk_All
        '
        Me.chk_All.AutoSize = True
        Me.chk_All.Location = New System.Drawing.Point(9, 6)
        Me.chk_All.Name = "chk_All"
        Me.chk_All.Size = New System.Drawing.Size(15, 14)
        Me.chk_All.TabIndex = 32
        Me.chk_All.UseVisualStyleBackColor = True
        '
        'Dg_Devices
        '
        Me.Dg_Devices.AllowUserToAddRows = False
        Me.Dg_Devices.AllowUserToDeleteRows = False
        Me.Dg_Devices.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.Dg_Devices.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Dg_Devices.BackgroundColor = System.Drawing.Color.White
        Me.Dg_Devices.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dg_Devices.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.Dg_Devices.ColumnHeadersHeight = 25
        Me.Dg_Devices.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Dg_Devices.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id, Me.Check, Me.DeviceSName, Me.DeviceFName, Me.ConnectionType1, Me.ConnectionType, Me.IpAddress, Me.LastLogDate, Me.LastLogTime, Me.LastLogDateTime, Me.LogsDownloaded, Me.Status, Me.CompanyId, Me.DeviceDirection, Me.ConnectedStatus, Me.TotalLogsCount})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Dg_Devices.DefaultCellStyle = DataGridViewCellStyle3
        Me.Dg_Devices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dg_Devices.EnableHeadersVisualStyles = False
        Me.Dg_Devices.GridColor = System.Drawing.Color.Black
        Me.Dg_Devices.Location = New System.Drawing.Point(0, 0)
        Me.Dg_Devices.MultiSelect = False
        Me.Dg_Devices.Name = "Dg_Devices"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dg_Devices.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.Dg_Devices.RowHeadersVisible = False
        Me.Dg_Devices.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dg_Devices.Size = New System.Drawing.Size(436, 607)
        Me.Dg_Devices.TabIndex = 31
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
        Me.DeviceSName.Width = 110
        '
        'DeviceFName
        '
        Me.DeviceFName.DataPropertyName = "DeviceFName"
        Me.DeviceFName.HeaderText = "DeviceFName"
        Me.DeviceFName.Name = "DeviceFName"
        Me.DeviceFName.Visible = False
        '
        'ConnectionType1
        '
        Me.ConnectionType1.DataPropertyName = "ConnectionType1"
        Me.ConnectionType1.HeaderText = "ConnectionType"
        Me.ConnectionType1.Name = "ConnectionType1"
        Me.ConnectionType1.Visible = False
        Me.ConnectionType1.Width = 130
        '
        'ConnectionType
        '
        Me.ConnectionType.DataPropertyName = "ConnectionType"
        Me.ConnectionType.HeaderText = "Type"
        Me.ConnectionType.Name = "ConnectionType"
        Me.ConnectionType.ReadOnly = True
        Me.ConnectionType.Visible = False
        '
        'IpAddress
        '
        Me.IpAddress.DataPropertyName = "IpAddress"
        Me.IpAddress.HeaderText = "Ip Address"
        Me.IpAddress.Name = "IpAddress"
        Me.IpAddress.ReadOnly = True
        '
        'LastLogDate
        '
        Me.LastLogDate.HeaderText = "Last Log Date"
        Me.LastLogDate.Name = "LastLogDate"
        Me.LastLogDate.ReadOnly = True
        Me.LastLogDate.Visible = False
        Me.LastLogDate.Width = 115
        '
        'LastLogTime
        '
        DataGridViewCellStyle8.Format = "HH:mm"
        Me.LastLogTime.DefaultCellStyle = DataGridViewCellStyle8
        Me.LastLogTime.HeaderText = "Last Log Time"
        Me.LastLogTime.Name = "LastLogTime"
        Me.LastLogTime.ReadOnly = True
        Me.LastLogTime.Visible = False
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
        Me.LogsDownloaded.Visible = False
        Me.LogsDownloaded.Width = 135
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
        'DeviceDirection
        '
        Me.DeviceDirection.DataPropertyName = "DeviceDirection"
        Me.DeviceDirection.HeaderText = "DeviceDirection"
        Me.DeviceDirection.Name = "DeviceDirection"
        Me.DeviceDirection.Visible = False
        '
        'ConnectedStatus
        '
        Me.ConnectedStatus.HeaderText = "ConnectedStatus"
        Me.ConnectedStatus.Name = "ConnectedStatus"
        Me.ConnectedStatus.Visible = False
        '
        'TotalLogsCount
        '
        Me.TotalLogsCount.HeaderText = "TotalLogsCount"
        Me.TotalLogsCount.Name = "TotalLogsCount"
        Me.TotalLogsCount.Visible = False
        '
        'Dg_Logs
        '
        Me.Dg_Logs.AllowUserToAddRows = False
        Me.Dg_Logs.AllowUserToDeleteRows = False
        Me.Dg_Logs.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.Dg_Logs.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.Dg_Logs.BackgroundColor = System.Drawing.Color.White
        Me.Dg_Logs.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dg_Logs.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.Dg_Logs.ColumnHeadersHeight = 25
        Me.Dg_Logs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Dg_Logs.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SlNo, Me.LogDate, Me.UserId, Me.Direction, Me.LogsDeviceSName, Me.DownloadDate, Me.UploadedStatus})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Dg_Logs.DefaultCellStyle = DataGridViewCellStyle6
        Me.Dg_Logs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dg_Logs.EnableHeadersVisualStyles = False
        Me.Dg_Logs.GridColor = System.Drawing.Color.Black
        Me.Dg_Logs.Location = New System.Drawing.Point(0, 0)
        Me.Dg_Logs.MultiSelect = False
        Me.Dg_Logs.Name = "Dg_Logs"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dg_Logs.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.Dg_Logs.RowHeadersVisible = False
        Me.Dg_Logs.RowHeadersWidth = 20
        Me.Dg_Logs.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dg_Logs.Size = New System.Drawing.Size(795, 607)
        Me.Dg_Logs.TabIndex = 29
        '
        'SlNo
        '
        Me.SlNo.HeaderText = "SlNo"
        Me.SlNo.Name = "SlNo"
        Me.SlNo.ReadOnly = True
        Me.SlNo.Width = 60
        '
        'LogDate
        '
        Me.LogDate.DataPropertyName = "LogDate"
        DataGridViewCellStyle10.Format = "yyyy-MM-dd HH:mm:ss"
        Me.LogDate.DefaultCellStyle = DataGridViewCellStyle10
        Me.LogDate.HeaderText = "Log Date"
        Me.LogDate.Name = "LogDate"
        Me.LogDate.ReadOnly = True
        '
        'UserId
        '
        Me.UserId.DataPropertyName = "UserId"
        Me.UserId.HeaderText = "User Id"
        Me.UserId.Name = "UserId"
        Me.UserId.ReadOnly = True
        Me.UserId.Width = 70
        '
        'Direction
        '
        Me.Direction.DataPropertyName = "Direction"
        Me.Direction.HeaderText = "Direction"
        Me.Direction.Name = "Direction"
        Me.Direction.ReadOnly = True
        Me.Direction.Width = 75
        '
        'LogsDeviceSName
        '
        Me.LogsDeviceSName.DataPropertyName = "DeviceSName"
        Me.LogsDeviceSName.HeaderText = "Device Name"
        Me.LogsDeviceSName.Name = "LogsDeviceSName"
        Me.LogsDeviceSName.ReadOnly = True
        '
        'DownloadDate
        '
        Me.DownloadDate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DownloadDate.DataPropertyName = "DownloadDate"
        DataGridViewCellStyle11.Format = "yyyy-MM-dd HH:mm"
        Me.DownloadDate.DefaultCellStyle = DataGridViewCellStyle11
        Me.DownloadDate.HeaderText = "Download Date"
        Me.DownloadDate.Name = "DownloadDate"
        Me.DownloadDate.ReadOnly = True
        '
        'UploadedStatus
        '
        Me.UploadedStatus.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.UploadedStatus.DataPropertyName = "UploadedStatus"
        Me.UploadedStatus.HeaderText = "Web Uploaded Status"
        Me.UploadedStatus.Name = "UploadedStatus"
        Me.UploadedStatus.ReadOnly = True
        '
        'pnl_top
        '
        Me.pnl_top.BackColor = System.Drawing.Color.LightSteelBlue
        Me.pnl_top.Controls.Add(Me.lnk_lblMailerSettings)
        Me.pnl_top.Controls.Add(Me.lnk_WebdownloaderSetting)
        Me.pnl_top.Controls.Add(Me.lnk_Settings)
        Me.pnl_top.Controls.Add(Me.Panel1)
        Me.pnl_top.Controls.Add(Me.Label1)
        Me.pnl_top.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl_top.Location = New System.Drawing.Point(0, 0)
        Me.pnl_top.Name = "pnl_top"
        Me.pnl_top.Size = New System.Drawing.Size(1239, 40)
        Me.pnl_top.TabIndex = 4
        '
        'lnk_lblMailerSettings
        '
        Me.lnk_lblMailerSettings.AutoSize = True
        Me.lnk_lblMailerSettings.Location = New System.Drawing.Point(365, 14)
        Me.lnk_lblMailerSettings.Name = "lnk_lblMailerSettings"
        Me.lnk_lblMailerSettings.Size = New System.Drawing.Size(76, 13)
        Me.lnk_lblMailerSettings.TabIndex = 5
        Me.lnk_lblMailerSettings.TabStop = True
        Me.lnk_lblMailerSettings.Text = "Mailer Settings"
        '
        'lnk_WebdownloaderSetting
        '
        Me.lnk_WebdownloaderSetting.AutoSize = True
        Me.lnk_WebdownloaderSetting.Location = New System.Drawing.Point(234, 14)
        Me.lnk_WebdownloaderSetting.Name = "lnk_WebdownloaderSetting"
        Me.lnk_WebdownloaderSetting.Size = New System.Drawing.Size(131, 13)
        Me.lnk_WebdownloaderSetting.TabIndex = 4
        Me.lnk_WebdownloaderSetting.TabStop = True
        Me.lnk_WebdownloaderSetting.Text = "Web Downloader Settings"
        '
        'lnk_Settings
        '
        Me.lnk_Settings.AutoSize = True
        Me.lnk_Settings.Location = New System.Drawing.Point(189, 14)
        Me.lnk_Settings.Name = "lnk_Settings"
        Me.lnk_Settings.Size = New System.Drawing.Size(45, 13)
        Me.lnk_Settings.TabIndex = 3
        Me.lnk_Settings.TabStop = True
        Me.lnk_Settings.Text = "Settings"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chk_AutoClearAfterDownload)
        Me.Panel1.Controls.Add(Me.chk_IsParallelDatabaseDownloadEnable)
        Me.Panel1.Controls.Add(Me.ch_DownloadBegining)
        Me.Panel1.Controls.Add(Me.btn_Exit)
        Me.Panel1.Controls.Add(Me.btn_Minimise)
        Me.Panel1.Controls.Add(Me.btn_StopDownload)
        Me.Panel1.Controls.Add(Me.btn_StartDownload)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(442, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(797, 40)
        Me.Panel1.TabIndex = 2
        '
        'chk_AutoClearAfterDownload
        '
        Me.chk_AutoClearAfterDownload.AutoSize = True
        Me.chk_AutoClearAfterDownload.Location = New System.Drawing.Point(168, 11)
        Me.chk_AutoClearAfterDownload.Name = "chk_AutoClearAfterDownload"
        Me.chk_AutoClearAfterDownload.Size = New System.Drawing.Size(151, 17)
        Me.chk_AutoClearAfterDownload.TabIndex = 9
        Me.chk_AutoClearAfterDownload.Text = "Auto Clear After Download"
        Me.chk_AutoClearAfterDownload.UseVisualStyleBackColor = True
        '
        'chk_IsParallelDatabaseDownloadEnable
        '
        Me.chk_IsParallelDatabaseDownloadEnable.AutoSize = True
        Me.chk_IsParallelDatabaseDownloadEnable.Location = New System.Drawing.Point(5, 11)
        Me.chk_IsParallelDatabaseDownloadEnable.Name = "chk_IsParallelDatabaseDownloadEnable"
        Me.chk_IsParallelDatabaseDownloadEnable.Size = New System.Drawing.Size(160, 17)
        Me.chk_IsParallelDatabaseDownloadEnable.TabIndex = 9
        Me.chk_IsParallelDatabaseDownloadEnable.Text = "Parallel Database Download"
        Me.chk_IsParallelDatabaseDownloadEnable.UseVisualStyleBackColor = True
        '
        'ch_DownloadBegining
        '
        Me.ch_DownloadBegining.AutoSize = True
        Me.ch_DownloadBegining.Location = New System.Drawing.Point(322, 12)
        Me.ch_DownloadBegining.Name = "ch_DownloadBegining"
        Me.ch_DownloadBegining.Size = New System.Drawing.Size(119, 17)
        Me.ch_DownloadBegining.TabIndex = 8
        Me.ch_DownloadBegining.Text = "Download Old Logs"
        Me.ch_DownloadBegining.UseVisualStyleBackColor = True
        '
        'btn_Exit
        '
        Me.btn_Exit.Location = New System.Drawing.Point(716, 9)
        Me.btn_Exit.Name = "btn_Exit"
        Me.btn_Exit.Size = New System.Drawing.Size(75, 23)
        Me.btn_Exit.TabIndex = 7
        Me.btn_Exit.Text = "Exit"
        Me.btn_Exit.UseVisualStyleBackColor = True
        '
        'btn_Minimise
        '
        Me.btn_Minimise.Location = New System.Drawing.Point(600, 9)
        Me.btn_Minimise.Name = "btn_Minimise"
        Me.btn_Minimise.Size = New System.Drawing.Size(112, 23)
        Me.btn_Minimise.TabIndex = 6
        Me.btn_Minimise.Text = "Minimise to Tray"
        Me.btn_Minimise.UseVisualStyleBackColor = True
        '
        'btn_StopDownload
        '
        Me.btn_StopDownload.Location = New System.Drawing.Point(521, 9)
        Me.btn_StopDownload.Name = "btn_StopDownload"
        Me.btn_StopDownload.Size = New System.Drawing.Size(75, 23)
        Me.btn_StopDownload.TabIndex = 4
        Me.btn_StopDownload.Text = "Stop"
        Me.btn_StopDownload.UseVisualStyleBackColor = True
        '
        'btn_StartDownload
        '
        Me.btn_StartDownload.Location = New System.Drawing.Point(442, 9)
        Me.btn_StartDownload.Name = "btn_StartDownload"
        Me.btn_StartDownload.Size = New System.Drawing.Size(75, 23)
        Me.btn_StartDownload.TabIndex = 3
        Me.btn_StartDownload.Text = "Start"
        Me.btn_StartDownload.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(177, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Online Logs Downloader"
        '
        'NotfyIcon
        '
        Me.NotfyIcon.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotfyIcon.BalloonTipText = "torraNia Online Downloader "
        Me.NotfyIcon.Icon = CType(resources.GetObject("NotfyIcon.Icon"), System.Drawing.Icon)
        Me.NotfyIcon.Text = "torraNia Online Downloader "
        '
        'Tmr_DeviceStatus
        '
        Me.Tmr_DeviceStatus.Enabled = True
        Me.Tmr_DeviceStatus.Interval = 30000
        '
        'frmOnlineDownloader
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1239, 669)
        Me.Controls.Add(Me.pnl_main)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frmOnlineDownloader"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "torraNia Online Logs Downloader"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.pnl_main.ResumeLayout(False)
        Me.pnl_mid.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.Dg_Devices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dg_Logs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_top.ResumeLayout(False)
        Me.pnl_top.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents stlbl_Link As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsAndLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents stllbl_link1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents pnl_main As System.Windows.Forms.Panel
    Friend WithEvents pnl_mid As System.Windows.Forms.Panel
    Friend WithEvents pnl_top As System.Windows.Forms.Panel
    Friend WithEvents lnk_Settings As System.Windows.Forms.LinkLabel
    Friend WithEvents btn_Exit As System.Windows.Forms.Button
    Friend WithEvents btn_Minimise As System.Windows.Forms.Button
    Friend WithEvents btn_StopDownload As System.Windows.Forms.Button
    Friend WithEvents btn_StartDownload As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents chk_All As System.Windows.Forms.CheckBox
    Friend WithEvents Dg_Devices As System.Windows.Forms.DataGridView
    Friend WithEvents Dg_Logs As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents NotfyIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents ch_DownloadBegining As System.Windows.Forms.CheckBox
    Friend WithEvents lnk_WebdownloaderSetting As System.Windows.Forms.LinkLabel
    Friend WithEvents SlNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LogDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UserId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Direction As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LogsDeviceSName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DownloadDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UploadedStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lnk_lblMailerSettings As System.Windows.Forms.LinkLabel
    Friend WithEvents Tmr_DeviceStatus As System.Windows.Forms.Timer
    Friend WithEvents Id As DataGridViewTextBoxColumn
    Friend WithEvents Check As DataGridViewCheckBoxColumn
    Friend WithEvents DeviceSName As DataGridViewTextBoxColumn
    Friend WithEvents DeviceFName As DataGridViewTextBoxColumn
    Friend WithEvents ConnectionType1 As DataGridViewTextBoxColumn
    Friend WithEvents ConnectionType As DataGridViewTextBoxColumn
    Friend WithEvents IpAddress As DataGridViewTextBoxColumn
    Friend WithEvents LastLogDate As DataGridViewTextBoxColumn
    Friend WithEvents LastLogTime As DataGridViewTextBoxColumn
    Friend WithEvents LastLogDateTime As DataGridViewTextBoxColumn
    Friend WithEvents LogsDownloaded As DataGridViewTextBoxColumn
    Friend WithEvents Status As DataGridViewTextBoxColumn
    Friend WithEvents CompanyId As DataGridViewTextBoxColumn
    Friend WithEvents DeviceDirection As DataGridViewTextBoxColumn
    Friend WithEvents ConnectedStatus As DataGridViewTextBoxColumn
    Friend WithEvents TotalLogsCount As DataGridViewTextBoxColumn
    Friend WithEvents chk_AutoClearAfterDownload As System.Windows.Forms.CheckBox
    Friend WithEvents chk_IsParallelDatabaseDownloadEnable As System.Windows.Forms.CheckBox
End Class
