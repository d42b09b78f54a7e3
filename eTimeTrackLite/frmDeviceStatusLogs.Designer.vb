<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeviceStatusLogs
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lbl_message = New System.Windows.Forms.Label()
        Me.ProgressBar_Calculate = New System.Windows.Forms.ProgressBar()
        Me.pnl_DownloadedLogs = New System.Windows.Forms.Panel()
        Me.pnl_DevicesTitle = New System.Windows.Forms.Panel()
        Me.btn_Export = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.drp_status = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.drp_Devicename = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.dtp_FromDate = New System.Windows.Forms.DateTimePicker()
        Me.dtp_ToDate = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.lbl_TotalRecords = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Dg_Devices = New System.Windows.Forms.DataGridView()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeviceSName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ConnectionType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IpAddress = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeviceType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ControllerType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CommKey = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeviceStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LastStatusOnDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fbd = New System.Windows.Forms.FolderBrowserDialog()
        Me.pnl_DownloadedLogs.SuspendLayout()
        Me.pnl_DevicesTitle.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        CType(Me.Dg_Devices, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'pnl_DownloadedLogs
        '
        Me.pnl_DownloadedLogs.Controls.Add(Me.lbl_message)
        Me.pnl_DownloadedLogs.Controls.Add(Me.ProgressBar_Calculate)
        Me.pnl_DownloadedLogs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_DownloadedLogs.Location = New System.Drawing.Point(0, 43)
        Me.pnl_DownloadedLogs.Name = "pnl_DownloadedLogs"
        Me.pnl_DownloadedLogs.Size = New System.Drawing.Size(920, 504)
        Me.pnl_DownloadedLogs.TabIndex = 19
        '
        'pnl_DevicesTitle
        '
        Me.pnl_DevicesTitle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.pnl_DevicesTitle.Controls.Add(Me.btn_Export)
        Me.pnl_DevicesTitle.Controls.Add(Me.Label1)
        Me.pnl_DevicesTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl_DevicesTitle.Location = New System.Drawing.Point(0, 0)
        Me.pnl_DevicesTitle.Name = "pnl_DevicesTitle"
        Me.pnl_DevicesTitle.Size = New System.Drawing.Size(920, 43)
        Me.pnl_DevicesTitle.TabIndex = 18
        '
        'btn_Export
        '
        Me.btn_Export.Location = New System.Drawing.Point(819, 8)
        Me.btn_Export.Name = "btn_Export"
        Me.btn_Export.Size = New System.Drawing.Size(98, 23)
        Me.btn_Export.TabIndex = 7
        Me.btn_Export.Text = "Export"
        Me.btn_Export.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(154, 18)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Device Status Logs"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.drp_status)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.drp_Devicename)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.dtp_FromDate)
        Me.Panel1.Controls.Add(Me.dtp_ToDate)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 43)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(920, 39)
        Me.Panel1.TabIndex = 34
        '
        'drp_status
        '
        Me.drp_status.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_status.FormattingEnabled = True
        Me.drp_status.Items.AddRange(New Object() {"All", "offline", "online"})
        Me.drp_status.Location = New System.Drawing.Point(537, 9)
        Me.drp_status.Name = "drp_status"
        Me.drp_status.Size = New System.Drawing.Size(96, 21)
        Me.drp_status.TabIndex = 60
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(490, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 59
        Me.Label2.Text = "Status"
        '
        'drp_Devicename
        '
        Me.drp_Devicename.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Devicename.FormattingEnabled = True
        Me.drp_Devicename.Location = New System.Drawing.Point(388, 7)
        Me.drp_Devicename.Name = "drp_Devicename"
        Me.drp_Devicename.Size = New System.Drawing.Size(96, 21)
        Me.drp_Devicename.TabIndex = 58
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(341, 11)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 13)
        Me.Label9.TabIndex = 57
        Me.Label9.Text = "Device"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(5, 10)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 13)
        Me.Label12.TabIndex = 49
        Me.Label12.Text = "From Date"
        '
        'dtp_FromDate
        '
        Me.dtp_FromDate.CustomFormat = "dd MMM yyyy"
        Me.dtp_FromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_FromDate.Location = New System.Drawing.Point(76, 6)
        Me.dtp_FromDate.Name = "dtp_FromDate"
        Me.dtp_FromDate.Size = New System.Drawing.Size(96, 20)
        Me.dtp_FromDate.TabIndex = 47
        '
        'dtp_ToDate
        '
        Me.dtp_ToDate.CustomFormat = "dd MMM yyyy"
        Me.dtp_ToDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_ToDate.Location = New System.Drawing.Point(233, 6)
        Me.dtp_ToDate.Name = "dtp_ToDate"
        Me.dtp_ToDate.Size = New System.Drawing.Size(96, 20)
        Me.dtp_ToDate.TabIndex = 48
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(178, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 13)
        Me.Label11.TabIndex = 50
        Me.Label11.Text = "To Date"
        '
        'StatusStrip2
        '
        Me.StatusStrip2.BackColor = System.Drawing.Color.LightGray
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbl_TotalRecords})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 525)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(920, 22)
        Me.StatusStrip2.SizingGrip = False
        Me.StatusStrip2.TabIndex = 36
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'lbl_TotalRecords
        '
        Me.lbl_TotalRecords.Name = "lbl_TotalRecords"
        Me.lbl_TotalRecords.Size = New System.Drawing.Size(111, 17)
        Me.lbl_TotalRecords.Text = "ToolStripStatusLabel1"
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
        Me.Dg_Devices.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id, Me.DeviceSName, Me.ConnectionType, Me.IpAddress, Me.DeviceType, Me.ControllerType, Me.CommKey, Me.DeviceStatus, Me.LastStatusOnDate})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Dg_Devices.DefaultCellStyle = DataGridViewCellStyle5
        Me.Dg_Devices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dg_Devices.EnableHeadersVisualStyles = False
        Me.Dg_Devices.GridColor = System.Drawing.Color.Black
        Me.Dg_Devices.Location = New System.Drawing.Point(0, 82)
        Me.Dg_Devices.MultiSelect = False
        Me.Dg_Devices.Name = "Dg_Devices"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dg_Devices.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.Dg_Devices.RowHeadersVisible = False
        Me.Dg_Devices.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dg_Devices.Size = New System.Drawing.Size(920, 443)
        Me.Dg_Devices.TabIndex = 37
        '
        'Id
        '
        Me.Id.DataPropertyName = "DeviceId"
        Me.Id.HeaderText = "DeviceId"
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Visible = False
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
        'ControllerType
        '
        Me.ControllerType.DataPropertyName = "ControllerType"
        Me.ControllerType.HeaderText = "Controller Type"
        Me.ControllerType.Name = "ControllerType"
        Me.ControllerType.Visible = False
        Me.ControllerType.Width = 120
        '
        'CommKey
        '
        Me.CommKey.DataPropertyName = "CommKey"
        Me.CommKey.HeaderText = "CommKey"
        Me.CommKey.Name = "CommKey"
        Me.CommKey.Visible = False
        '
        'DeviceStatus
        '
        Me.DeviceStatus.DataPropertyName = "DeviceStatus"
        Me.DeviceStatus.HeaderText = "Status"
        Me.DeviceStatus.Name = "DeviceStatus"
        Me.DeviceStatus.ReadOnly = True
        '
        'LastStatusOnDate
        '
        Me.LastStatusOnDate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.LastStatusOnDate.DataPropertyName = "LastDeviceStatusOn"
        DataGridViewCellStyle3.Format = "dd-MM-yyyy HH:mm:ss"
        Me.LastStatusOnDate.DefaultCellStyle = DataGridViewCellStyle3
        Me.LastStatusOnDate.HeaderText = "Last Status On Date"
        Me.LastStatusOnDate.Name = "LastStatusOnDate"
        '
        'frmDeviceStatusLogs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(920, 547)
        Me.Controls.Add(Me.Dg_Devices)
        Me.Controls.Add(Me.StatusStrip2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnl_DownloadedLogs)
        Me.Controls.Add(Me.pnl_DevicesTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDeviceStatusLogs"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Device Status Logs"
        Me.pnl_DownloadedLogs.ResumeLayout(False)
        Me.pnl_DownloadedLogs.PerformLayout()
        Me.pnl_DevicesTitle.ResumeLayout(False)
        Me.pnl_DevicesTitle.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        CType(Me.Dg_Devices, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_message As System.Windows.Forms.Label
    Friend WithEvents ProgressBar_Calculate As System.Windows.Forms.ProgressBar
    Friend WithEvents pnl_DownloadedLogs As System.Windows.Forms.Panel
    Friend WithEvents pnl_DevicesTitle As System.Windows.Forms.Panel
    Friend WithEvents btn_Export As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents drp_Devicename As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents dtp_FromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_ToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents lbl_TotalRecords As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Dg_Devices As System.Windows.Forms.DataGridView
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeviceSName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ConnectionType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IpAddress As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeviceType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ControllerType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CommKey As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeviceStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LastStatusOnDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents drp_status As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents fbd As System.Windows.Forms.FolderBrowserDialog
End Class
