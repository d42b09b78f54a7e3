<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDevices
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnl_DevicesTitle = New System.Windows.Forms.Panel()
        Me.chk_IsParallelDatabaseDownloadEnable = New System.Windows.Forms.CheckBox()
        Me.chk_AutoClearAfterDownload = New System.Windows.Forms.CheckBox()
        Me.chk_DwonloadLogs = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.drp_FilterLocation = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnDownloadLogFromUSB = New System.Windows.Forms.Button()
        Me.btn_StopDownload = New System.Windows.Forms.Button()
        Me.btn_StartDownload = New System.Windows.Forms.Button()
        Me.cxmstrip_Devices = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnl_DownloadedLogs = New System.Windows.Forms.Panel()
        Me.lbl_message = New System.Windows.Forms.Label()
        Me.ProgressBar_Calculate = New System.Windows.Forms.ProgressBar()
        Me.chk_All = New System.Windows.Forms.CheckBox()
        Me.Dg_Devices = New System.Windows.Forms.DataGridView()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ofd = New System.Windows.Forms.OpenFileDialog()
        Me.DeviceActivationCodeWebService1 = New eTimeTrackLiteLibrary.DeviceActivationReference.DeviceActivationCodeWebService()
        Me.DeviceActivationCodeWebService2 = New eTimeTrackLiteLibrary.DeviceActivationReference.DeviceActivationCodeWebService()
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
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CompanyId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CommKey = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeviceActivationCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SerialNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnl_DevicesTitle.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.cxmstrip_Devices.SuspendLayout()
        Me.pnl_DownloadedLogs.SuspendLayout()
        CType(Me.Dg_Devices, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl_DevicesTitle
        '
        Me.pnl_DevicesTitle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.pnl_DevicesTitle.Controls.Add(Me.chk_IsParallelDatabaseDownloadEnable)
        Me.pnl_DevicesTitle.Controls.Add(Me.chk_AutoClearAfterDownload)
        Me.pnl_DevicesTitle.Controls.Add(Me.chk_DwonloadLogs)
        Me.pnl_DevicesTitle.Controls.Add(Me.Label1)
        Me.pnl_DevicesTitle.Controls.Add(Me.Panel3)
        Me.pnl_DevicesTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl_DevicesTitle.Location = New System.Drawing.Point(0, 0)
        Me.pnl_DevicesTitle.Name = "pnl_DevicesTitle"
        Me.pnl_DevicesTitle.Size = New System.Drawing.Size(1158, 43)
        Me.pnl_DevicesTitle.TabIndex = 14
        '
        'chk_IsParallelDatabaseDownloadEnable
        '
        Me.chk_IsParallelDatabaseDownloadEnable.AutoSize = True
        Me.chk_IsParallelDatabaseDownloadEnable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_IsParallelDatabaseDownloadEnable.Location = New System.Drawing.Point(103, 16)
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
        Me.chk_AutoClearAfterDownload.Location = New System.Drawing.Point(295, 16)
        Me.chk_AutoClearAfterDownload.Name = "chk_AutoClearAfterDownload"
        Me.chk_AutoClearAfterDownload.Size = New System.Drawing.Size(176, 17)
        Me.chk_AutoClearAfterDownload.TabIndex = 10
        Me.chk_AutoClearAfterDownload.Text = "Auto Clear After Download"
        Me.chk_AutoClearAfterDownload.UseVisualStyleBackColor = True
        '
        'chk_DwonloadLogs
        '
        Me.chk_DwonloadLogs.AutoSize = True
        Me.chk_DwonloadLogs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_DwonloadLogs.Location = New System.Drawing.Point(477, 15)
        Me.chk_DwonloadLogs.Name = "chk_DwonloadLogs"
        Me.chk_DwonloadLogs.Size = New System.Drawing.Size(204, 17)
        Me.chk_DwonloadLogs.TabIndex = 5
        Me.chk_DwonloadLogs.Text = "Download Logs from beginning "
        Me.chk_DwonloadLogs.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(6, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 18)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Device List"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.drp_FilterLocation)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.btnDownloadLogFromUSB)
        Me.Panel3.Controls.Add(Me.btn_StopDownload)
        Me.Panel3.Controls.Add(Me.btn_StartDownload)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(665, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(493, 43)
        Me.Panel3.TabIndex = 14
        '
        'drp_FilterLocation
        '
        Me.drp_FilterLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_FilterLocation.FormattingEnabled = True
        Me.drp_FilterLocation.Location = New System.Drawing.Point(387, 11)
        Me.drp_FilterLocation.Name = "drp_FilterLocation"
        Me.drp_FilterLocation.Size = New System.Drawing.Size(99, 21)
        Me.drp_FilterLocation.TabIndex = 18
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(326, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Location"
        '
        'btnDownloadLogFromUSB
        '
        Me.btnDownloadLogFromUSB.Location = New System.Drawing.Point(225, 10)
        Me.btnDownloadLogFromUSB.Name = "btnDownloadLogFromUSB"
        Me.btnDownloadLogFromUSB.Size = New System.Drawing.Size(98, 23)
        Me.btnDownloadLogFromUSB.TabIndex = 16
        Me.btnDownloadLogFromUSB.Text = "Download USB Logs"
        Me.btnDownloadLogFromUSB.UseVisualStyleBackColor = True
        '
        'btn_StopDownload
        '
        Me.btn_StopDownload.Enabled = False
        Me.btn_StopDownload.Location = New System.Drawing.Point(110, 10)
        Me.btn_StopDownload.Name = "btn_StopDownload"
        Me.btn_StopDownload.Size = New System.Drawing.Size(109, 23)
        Me.btn_StopDownload.TabIndex = 15
        Me.btn_StopDownload.Text = "Stop Download"
        Me.btn_StopDownload.UseVisualStyleBackColor = True
        '
        'btn_StartDownload
        '
        Me.btn_StartDownload.Location = New System.Drawing.Point(13, 10)
        Me.btn_StartDownload.Name = "btn_StartDownload"
        Me.btn_StartDownload.Size = New System.Drawing.Size(91, 23)
        Me.btn_StartDownload.TabIndex = 14
        Me.btn_StartDownload.Text = "Start Download"
        Me.btn_StartDownload.UseVisualStyleBackColor = True
        '
        'cxmstrip_Devices
        '
        Me.cxmstrip_Devices.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem, Me.EditToolStripMenuItem, Me.DeleteToolStripMenuItem})
        Me.cxmstrip_Devices.Name = "ContextMenuStrip1"
        Me.cxmstrip_Devices.Size = New System.Drawing.Size(108, 70)
        '
        'AddToolStripMenuItem
        '
        Me.AddToolStripMenuItem.Name = "AddToolStripMenuItem"
        Me.AddToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.AddToolStripMenuItem.Text = "Add"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'pnl_DownloadedLogs
        '
        Me.pnl_DownloadedLogs.Controls.Add(Me.lbl_message)
        Me.pnl_DownloadedLogs.Controls.Add(Me.ProgressBar_Calculate)
        Me.pnl_DownloadedLogs.Controls.Add(Me.chk_All)
        Me.pnl_DownloadedLogs.Controls.Add(Me.Dg_Devices)
        Me.pnl_DownloadedLogs.Controls.Add(Me.StatusStrip1)
        Me.pnl_DownloadedLogs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_DownloadedLogs.Location = New System.Drawing.Point(0, 43)
        Me.pnl_DownloadedLogs.Name = "pnl_DownloadedLogs"
        Me.pnl_DownloadedLogs.Size = New System.Drawing.Size(1158, 617)
        Me.pnl_DownloadedLogs.TabIndex = 17
        '
        'lbl_message
        '
        Me.lbl_message.AutoSize = True
        Me.lbl_message.Location = New System.Drawing.Point(165, 599)
        Me.lbl_message.Name = "lbl_message"
        Me.lbl_message.Size = New System.Drawing.Size(0, 13)
        Me.lbl_message.TabIndex = 28
        Me.lbl_message.Visible = False
        '
        'ProgressBar_Calculate
        '
        Me.ProgressBar_Calculate.Location = New System.Drawing.Point(15, 597)
        Me.ProgressBar_Calculate.Name = "ProgressBar_Calculate"
        Me.ProgressBar_Calculate.Size = New System.Drawing.Size(143, 18)
        Me.ProgressBar_Calculate.TabIndex = 27
        Me.ProgressBar_Calculate.Visible = False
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
        Me.Dg_Devices.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id, Me.Check, Me.DeviceSName, Me.ConnectionType, Me.IpAddress, Me.DeviceType, Me.DeviceLocation, Me.ControllerType, Me.LastLogDate, Me.LastLogTime, Me.LastLogDateTime, Me.LogsDownloaded, Me.Status, Me.CompanyId, Me.CommKey, Me.DeviceActivationCode, Me.SerialNumber})
        Me.Dg_Devices.ContextMenuStrip = Me.cxmstrip_Devices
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
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dg_Devices.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.Dg_Devices.RowHeadersVisible = False
        Me.Dg_Devices.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dg_Devices.Size = New System.Drawing.Size(1158, 595)
        Me.Dg_Devices.TabIndex = 0
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 595)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1158, 22)
        Me.StatusStrip1.TabIndex = 21
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ofd
        '
        Me.ofd.Filter = "(*.dat)|*.dat"
        '
        'DeviceActivationCodeWebService1
        '
        Me.DeviceActivationCodeWebService1.Credentials = Nothing
        Me.DeviceActivationCodeWebService1.Url = "http://activation.example/DeviceActivationCodeWebService.asmx"
        Me.DeviceActivationCodeWebService1.UseDefaultCredentials = False
        '
        'DeviceActivationCodeWebService2
        '
        Me.DeviceActivationCodeWebService2.Credentials = Nothing
        Me.DeviceActivationCodeWebService2.Url = "http://activation.example/DeviceActivationCodeWebService.asmx"
        Me.DeviceActivationCodeWebService2.UseDefaultCredentials = False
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
        Me.Check.Name = "check"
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
        'frmDevices
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1158, 660)
        Me.Controls.Add(Me.pnl_DownloadedLogs)
        Me.Controls.Add(Me.pnl_DevicesTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmDevices"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Device Management"
        Me.pnl_DevicesTitle.ResumeLayout(False)
        Me.pnl_DevicesTitle.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.cxmstrip_Devices.ResumeLayout(False)
        Me.pnl_DownloadedLogs.ResumeLayout(False)
        Me.pnl_DownloadedLogs.PerformLayout()
        CType(Me.Dg_Devices, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl_DevicesTitle As System.Windows.Forms.Panel
    Friend WithEvents pnl_DownloadedLogs As System.Windows.Forms.Panel
    Friend WithEvents cxmstrip_Devices As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Dg_Devices As System.Windows.Forms.DataGridView
    Friend WithEvents chk_All As System.Windows.Forms.CheckBox
    Friend WithEvents chk_DwonloadLogs As System.Windows.Forms.CheckBox
    Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ProgressBar_Calculate As System.Windows.Forms.ProgressBar
    Friend WithEvents lbl_message As System.Windows.Forms.Label
    Friend WithEvents chk_AutoClearAfterDownload As System.Windows.Forms.CheckBox
    Friend WithEvents chk_IsParallelDatabaseDownloadEnable As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents drp_FilterLocation As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnDownloadLogFromUSB As System.Windows.Forms.Button
    Friend WithEvents btn_StopDownload As System.Windows.Forms.Button
    Friend WithEvents btn_StartDownload As System.Windows.Forms.Button
    Friend WithEvents DeviceActivationCodeWebService1 As eTimeTrackLiteLibrary.DeviceActivationReference.DeviceActivationCodeWebService
    Friend WithEvents DeviceActivationCodeWebService2 As eTimeTrackLiteLibrary.DeviceActivationReference.DeviceActivationCodeWebService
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
    Friend WithEvents Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CompanyId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CommKey As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeviceActivationCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SerialNumber As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
