<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeleteUsersFromMultipleDevice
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.pnlDevice = New System.Windows.Forms.Panel()
        Me.chk_All = New System.Windows.Forms.CheckBox()
        Me.Dg_Devices = New System.Windows.Forms.DataGridView()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.drp_FilterLocation = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.pnlEmp = New System.Windows.Forms.Panel()
        Me.Chk_selectAll = New System.Windows.Forms.CheckBox()
        Me.dgEmployeeBiometricDetails = New System.Windows.Forms.DataGridView()
        Me.Check = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.EmployeeId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeCodeInDevice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CompanySName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepartmentSName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Location = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeDeviceGroup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeRFIDNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Password = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DevicePassword = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FPCount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FaceCount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeDevicePassword = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.C7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.drp_Location = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.drp_status = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.drp_designation = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.drp_Department = New System.Windows.Forms.ComboBox()
        Me.drp_category = New System.Windows.Forms.ComboBox()
        Me.drp_Company = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.drp_EmployementType = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txt_EmployeeName = New System.Windows.Forms.TextBox()
        Me.txt_EmployeeCode = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btn_reset = New System.Windows.Forms.Button()
        Me.btn_filter = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lbl_TotalUsersCount = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ProgressBar_Calculate = New System.Windows.Forms.ProgressBar()
        Me.lbl_message = New System.Windows.Forms.Label()
        Me.btn_Delete = New System.Windows.Forms.Button()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Check1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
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
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnlDevice.SuspendLayout()
        CType(Me.Dg_Devices, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.pnlEmp.SuspendLayout()
        CType(Me.dgEmployeeBiometricDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1126, 574)
        Me.Panel1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.pnlDevice)
        Me.Panel3.Controls.Add(Me.pnlEmp)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1126, 544)
        Me.Panel3.TabIndex = 32
        '
        'pnlDevice
        '
        Me.pnlDevice.Controls.Add(Me.chk_All)
        Me.pnlDevice.Controls.Add(Me.Dg_Devices)
        Me.pnlDevice.Controls.Add(Me.Panel4)
        Me.pnlDevice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDevice.Location = New System.Drawing.Point(0, 330)
        Me.pnlDevice.Name = "pnlDevice"
        Me.pnlDevice.Size = New System.Drawing.Size(1126, 214)
        Me.pnlDevice.TabIndex = 1
        '
        'chk_All
        '
        Me.chk_All.AutoSize = True
        Me.chk_All.Location = New System.Drawing.Point(9, 39)
        Me.chk_All.Name = "chk_All"
        Me.chk_All.Size = New System.Drawing.Size(15, 14)
        Me.chk_All.TabIndex = 42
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
        Me.Dg_Devices.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id, Me.Check1, Me.DeviceSName, Me.ConnectionType, Me.IpAddress, Me.DeviceType, Me.DeviceLocation, Me.ControllerType, Me.LastLogDate, Me.LastLogTime, Me.LastLogDateTime, Me.LogsDownloaded, Me.Status, Me.CompanyId, Me.CommKey, Me.DeviceActivationCode})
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
        Me.Dg_Devices.Location = New System.Drawing.Point(0, 34)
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
        Me.Dg_Devices.Size = New System.Drawing.Size(1126, 180)
        Me.Dg_Devices.TabIndex = 41
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel4.Controls.Add(Me.drp_FilterLocation)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1126, 34)
        Me.Panel4.TabIndex = 40
        '
        'drp_FilterLocation
        '
        Me.drp_FilterLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_FilterLocation.FormattingEnabled = True
        Me.drp_FilterLocation.Location = New System.Drawing.Point(912, 6)
        Me.drp_FilterLocation.Name = "drp_FilterLocation"
        Me.drp_FilterLocation.Size = New System.Drawing.Size(99, 21)
        Me.drp_FilterLocation.TabIndex = 20
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(851, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 13)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Location"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(25, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Select Devices"
        '
        'pnlEmp
        '
        Me.pnlEmp.Controls.Add(Me.Chk_selectAll)
        Me.pnlEmp.Controls.Add(Me.dgEmployeeBiometricDetails)
        Me.pnlEmp.Controls.Add(Me.Panel6)
        Me.pnlEmp.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlEmp.Location = New System.Drawing.Point(0, 0)
        Me.pnlEmp.Name = "pnlEmp"
        Me.pnlEmp.Size = New System.Drawing.Size(1126, 330)
        Me.pnlEmp.TabIndex = 0
        '
        'Chk_selectAll
        '
        Me.Chk_selectAll.AutoSize = True
        Me.Chk_selectAll.Location = New System.Drawing.Point(3, 120)
        Me.Chk_selectAll.Name = "Chk_selectAll"
        Me.Chk_selectAll.Size = New System.Drawing.Size(15, 14)
        Me.Chk_selectAll.TabIndex = 41
        Me.Chk_selectAll.UseVisualStyleBackColor = True
        '
        'dgEmployeeBiometricDetails
        '
        Me.dgEmployeeBiometricDetails.AllowUserToAddRows = False
        Me.dgEmployeeBiometricDetails.AllowUserToDeleteRows = False
        Me.dgEmployeeBiometricDetails.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        Me.dgEmployeeBiometricDetails.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dgEmployeeBiometricDetails.BackgroundColor = System.Drawing.Color.White
        Me.dgEmployeeBiometricDetails.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgEmployeeBiometricDetails.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgEmployeeBiometricDetails.ColumnHeadersHeight = 25
        Me.dgEmployeeBiometricDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgEmployeeBiometricDetails.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Check, Me.EmployeeId, Me.EmployeeCodeInDevice, Me.EmployeeCode, Me.EmployeeName, Me.CompanySName, Me.DepartmentSName, Me.Location, Me.EmployeeDeviceGroup, Me.EmployeeRFIDNumber, Me.Password, Me.DevicePassword, Me.FPCount, Me.FaceCount, Me.EmployeeDevicePassword, Me.C7})
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgEmployeeBiometricDetails.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgEmployeeBiometricDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgEmployeeBiometricDetails.EnableHeadersVisualStyles = False
        Me.dgEmployeeBiometricDetails.GridColor = System.Drawing.Color.Black
        Me.dgEmployeeBiometricDetails.Location = New System.Drawing.Point(0, 113)
        Me.dgEmployeeBiometricDetails.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.dgEmployeeBiometricDetails.MultiSelect = False
        Me.dgEmployeeBiometricDetails.Name = "dgEmployeeBiometricDetails"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgEmployeeBiometricDetails.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgEmployeeBiometricDetails.RowHeadersVisible = False
        Me.dgEmployeeBiometricDetails.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgEmployeeBiometricDetails.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgEmployeeBiometricDetails.ShowCellErrors = False
        Me.dgEmployeeBiometricDetails.ShowCellToolTips = False
        Me.dgEmployeeBiometricDetails.ShowEditingIcon = False
        Me.dgEmployeeBiometricDetails.ShowRowErrors = False
        Me.dgEmployeeBiometricDetails.Size = New System.Drawing.Size(1126, 217)
        Me.dgEmployeeBiometricDetails.TabIndex = 40
        '
        'Check
        '
        Me.Check.DataPropertyName = "Check"
        Me.Check.HeaderText = ""
        Me.Check.Name = "Check"
        Me.Check.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Check.Width = 20
        '
        'EmployeeId
        '
        Me.EmployeeId.DataPropertyName = "EmployeeId"
        Me.EmployeeId.HeaderText = "EmployeeId"
        Me.EmployeeId.Name = "EmployeeId"
        Me.EmployeeId.Visible = False
        '
        'EmployeeCodeInDevice
        '
        Me.EmployeeCodeInDevice.DataPropertyName = "EmployeeCodeInDevice"
        Me.EmployeeCodeInDevice.HeaderText = "Device Code"
        Me.EmployeeCodeInDevice.Name = "EmployeeCodeInDevice"
        Me.EmployeeCodeInDevice.ReadOnly = True
        '
        'EmployeeCode
        '
        Me.EmployeeCode.DataPropertyName = "EmployeeCode"
        Me.EmployeeCode.HeaderText = "Employee Code"
        Me.EmployeeCode.Name = "EmployeeCode"
        Me.EmployeeCode.ReadOnly = True
        Me.EmployeeCode.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.EmployeeCode.Width = 120
        '
        'EmployeeName
        '
        Me.EmployeeName.DataPropertyName = "EmployeeName"
        Me.EmployeeName.HeaderText = "Employee Name"
        Me.EmployeeName.Name = "EmployeeName"
        Me.EmployeeName.ReadOnly = True
        Me.EmployeeName.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.EmployeeName.Width = 130
        '
        'CompanySName
        '
        Me.CompanySName.DataPropertyName = "CompanySName"
        Me.CompanySName.HeaderText = "Company"
        Me.CompanySName.Name = "CompanySName"
        Me.CompanySName.ReadOnly = True
        Me.CompanySName.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CompanySName.Width = 130
        '
        'DepartmentSName
        '
        Me.DepartmentSName.DataPropertyName = "DepartmentSName"
        Me.DepartmentSName.HeaderText = "Department"
        Me.DepartmentSName.Name = "DepartmentSName"
        Me.DepartmentSName.Width = 130
        '
        'Location
        '
        Me.Location.DataPropertyName = "Location"
        Me.Location.HeaderText = "Location"
        Me.Location.Name = "Location"
        '
        'EmployeeDeviceGroup
        '
        Me.EmployeeDeviceGroup.DataPropertyName = "EmployeeDeviceGroup"
        Me.EmployeeDeviceGroup.HeaderText = "Group ID"
        Me.EmployeeDeviceGroup.Name = "EmployeeDeviceGroup"
        Me.EmployeeDeviceGroup.Width = 70
        '
        'EmployeeRFIDNumber
        '
        Me.EmployeeRFIDNumber.DataPropertyName = "EmployeeRFIDNumber"
        Me.EmployeeRFIDNumber.HeaderText = "Card Number"
        Me.EmployeeRFIDNumber.Name = "EmployeeRFIDNumber"
        '
        'Password
        '
        Me.Password.DataPropertyName = "EmployeeDevicePassword"
        Me.Password.HeaderText = "Password"
        Me.Password.Name = "Password"
        Me.Password.Width = 76
        '
        'DevicePassword
        '
        Me.DevicePassword.DataPropertyName = "DevicePassword"
        Me.DevicePassword.HeaderText = "DevicePassword"
        Me.DevicePassword.Name = "DevicePassword"
        Me.DevicePassword.Visible = False
        '
        'FPCount
        '
        Me.FPCount.DataPropertyName = "FPCount"
        Me.FPCount.HeaderText = "Fingerprint"
        Me.FPCount.Name = "FPCount"
        Me.FPCount.Width = 80
        '
        'FaceCount
        '
        Me.FaceCount.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.FaceCount.DataPropertyName = "FaceCount"
        Me.FaceCount.HeaderText = "Face"
        Me.FaceCount.Name = "FaceCount"
        '
        'EmployeeDevicePassword
        '
        Me.EmployeeDevicePassword.DataPropertyName = "EmployeeDevicePassword"
        Me.EmployeeDevicePassword.HeaderText = "EmployeeDevicePassword"
        Me.EmployeeDevicePassword.Name = "EmployeeDevicePassword"
        Me.EmployeeDevicePassword.Visible = False
        '
        'C7
        '
        Me.C7.DataPropertyName = "C7"
        Me.C7.HeaderText = "C7"
        Me.C7.Name = "C7"
        Me.C7.Visible = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.drp_Location)
        Me.Panel6.Controls.Add(Me.Label1)
        Me.Panel6.Controls.Add(Me.drp_status)
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Controls.Add(Me.drp_designation)
        Me.Panel6.Controls.Add(Me.Label13)
        Me.Panel6.Controls.Add(Me.drp_Department)
        Me.Panel6.Controls.Add(Me.drp_category)
        Me.Panel6.Controls.Add(Me.drp_Company)
        Me.Panel6.Controls.Add(Me.Label5)
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Controls.Add(Me.Label3)
        Me.Panel6.Controls.Add(Me.drp_EmployementType)
        Me.Panel6.Controls.Add(Me.Label10)
        Me.Panel6.Controls.Add(Me.GroupBox1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1126, 113)
        Me.Panel6.TabIndex = 39
        '
        'drp_Location
        '
        Me.drp_Location.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Location.FormattingEnabled = True
        Me.drp_Location.Location = New System.Drawing.Point(377, 83)
        Me.drp_Location.Name = "drp_Location"
        Me.drp_Location.Size = New System.Drawing.Size(109, 21)
        Me.drp_Location.TabIndex = 75
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(323, 86)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.TabIndex = 76
        Me.Label1.Text = "Location"
        '
        'drp_status
        '
        Me.drp_status.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_status.FormattingEnabled = True
        Me.drp_status.Location = New System.Drawing.Point(831, 49)
        Me.drp_status.Name = "drp_status"
        Me.drp_status.Size = New System.Drawing.Size(102, 21)
        Me.drp_status.TabIndex = 71
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(791, 53)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 13)
        Me.Label6.TabIndex = 72
        Me.Label6.Text = "Status"
        '
        'drp_designation
        '
        Me.drp_designation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_designation.FormattingEnabled = True
        Me.drp_designation.Location = New System.Drawing.Point(831, 17)
        Me.drp_designation.Name = "drp_designation"
        Me.drp_designation.Size = New System.Drawing.Size(100, 21)
        Me.drp_designation.TabIndex = 69
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(765, 21)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(63, 13)
        Me.Label13.TabIndex = 70
        Me.Label13.Text = "Designation"
        '
        'drp_Department
        '
        Me.drp_Department.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Department.FormattingEnabled = True
        Me.drp_Department.Location = New System.Drawing.Point(613, 21)
        Me.drp_Department.Name = "drp_Department"
        Me.drp_Department.Size = New System.Drawing.Size(95, 21)
        Me.drp_Department.TabIndex = 18
        '
        'drp_category
        '
        Me.drp_category.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_category.FormattingEnabled = True
        Me.drp_category.Location = New System.Drawing.Point(376, 52)
        Me.drp_category.Name = "drp_category"
        Me.drp_category.Size = New System.Drawing.Size(109, 21)
        Me.drp_category.TabIndex = 20
        '
        'drp_Company
        '
        Me.drp_Company.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Company.FormattingEnabled = True
        Me.drp_Company.Location = New System.Drawing.Point(376, 21)
        Me.drp_Company.Name = "drp_Company"
        Me.drp_Company.Size = New System.Drawing.Size(109, 21)
        Me.drp_Company.TabIndex = 15
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(323, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 13)
        Me.Label5.TabIndex = 60
        Me.Label5.Text = "Company"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(323, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 59
        Me.Label4.Text = "Category"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(548, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 58
        Me.Label3.Text = "Department"
        '
        'drp_EmployementType
        '
        Me.drp_EmployementType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_EmployementType.FormattingEnabled = True
        Me.drp_EmployementType.Location = New System.Drawing.Point(613, 50)
        Me.drp_EmployementType.Name = "drp_EmployementType"
        Me.drp_EmployementType.Size = New System.Drawing.Size(95, 21)
        Me.drp_EmployementType.TabIndex = 19
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(513, 54)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(97, 13)
        Me.Label10.TabIndex = 56
        Me.Label10.Text = "Employement Type"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txt_EmployeeName)
        Me.GroupBox1.Controls.Add(Me.txt_EmployeeCode)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.btn_reset)
        Me.GroupBox1.Controls.Add(Me.btn_filter)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(292, 82)
        Me.GroupBox1.TabIndex = 68
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filter"
        '
        'txt_EmployeeName
        '
        Me.txt_EmployeeName.Location = New System.Drawing.Point(94, 49)
        Me.txt_EmployeeName.Name = "txt_EmployeeName"
        Me.txt_EmployeeName.Size = New System.Drawing.Size(116, 20)
        Me.txt_EmployeeName.TabIndex = 12
        '
        'txt_EmployeeCode
        '
        Me.txt_EmployeeCode.Location = New System.Drawing.Point(94, 16)
        Me.txt_EmployeeCode.Name = "txt_EmployeeCode"
        Me.txt_EmployeeCode.Size = New System.Drawing.Size(116, 20)
        Me.txt_EmployeeCode.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 13)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "Employee Name"
        '
        'btn_reset
        '
        Me.btn_reset.Location = New System.Drawing.Point(216, 47)
        Me.btn_reset.Name = "btn_reset"
        Me.btn_reset.Size = New System.Drawing.Size(63, 23)
        Me.btn_reset.TabIndex = 14
        Me.btn_reset.Text = "Reset"
        Me.btn_reset.UseVisualStyleBackColor = True
        '
        'btn_filter
        '
        Me.btn_filter.Location = New System.Drawing.Point(216, 16)
        Me.btn_filter.Name = "btn_filter"
        Me.btn_filter.Size = New System.Drawing.Size(63, 23)
        Me.btn_filter.TabIndex = 13
        Me.btn_filter.Text = "Filter"
        Me.btn_filter.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 13)
        Me.Label7.TabIndex = 50
        Me.Label7.Text = "Employee Code"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel2.Controls.Add(Me.lbl_TotalUsersCount)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.ProgressBar_Calculate)
        Me.Panel2.Controls.Add(Me.lbl_message)
        Me.Panel2.Controls.Add(Me.btn_Delete)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 544)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1126, 30)
        Me.Panel2.TabIndex = 31
        '
        'lbl_TotalUsersCount
        '
        Me.lbl_TotalUsersCount.AutoSize = True
        Me.lbl_TotalUsersCount.Location = New System.Drawing.Point(187, 9)
        Me.lbl_TotalUsersCount.Name = "lbl_TotalUsersCount"
        Me.lbl_TotalUsersCount.Size = New System.Drawing.Size(0, 13)
        Me.lbl_TotalUsersCount.TabIndex = 39
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(920, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(59, 23)
        Me.Button1.TabIndex = 38
        Me.Button1.Text = "Close"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ProgressBar_Calculate
        '
        Me.ProgressBar_Calculate.Location = New System.Drawing.Point(6, 7)
        Me.ProgressBar_Calculate.Name = "ProgressBar_Calculate"
        Me.ProgressBar_Calculate.Size = New System.Drawing.Size(143, 18)
        Me.ProgressBar_Calculate.TabIndex = 36
        '
        'lbl_message
        '
        Me.lbl_message.AutoSize = True
        Me.lbl_message.Location = New System.Drawing.Point(155, 9)
        Me.lbl_message.Name = "lbl_message"
        Me.lbl_message.Size = New System.Drawing.Size(0, 13)
        Me.lbl_message.TabIndex = 37
        '
        'btn_Delete
        '
        Me.btn_Delete.Location = New System.Drawing.Point(841, 3)
        Me.btn_Delete.Name = "btn_Delete"
        Me.btn_Delete.Size = New System.Drawing.Size(75, 23)
        Me.btn_Delete.TabIndex = 32
        Me.btn_Delete.Text = "Delete"
        Me.btn_Delete.UseVisualStyleBackColor = True
        '
        'Id
        '
        Me.Id.DataPropertyName = "DeviceId"
        Me.Id.HeaderText = "DeviceId"
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Visible = False
        '
        'Check1
        '
        Me.Check1.DataPropertyName = "Check1"
        Me.Check1.HeaderText = ""
        Me.Check1.Name = "Check1"
        Me.Check1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Check1.Width = 30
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
        Me.LastLogDate.Visible = False
        Me.LastLogDate.Width = 115
        '
        'LastLogTime
        '
        DataGridViewCellStyle9.Format = "HH:mm:ss"
        Me.LastLogTime.DefaultCellStyle = DataGridViewCellStyle9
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
        'frmDeleteUsersFromMultipleDevice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1126, 574)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmDeleteUsersFromMultipleDevice"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Delete Users From  Multiple Devices"
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.pnlDevice.ResumeLayout(False)
        Me.pnlDevice.PerformLayout()
        CType(Me.Dg_Devices, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.pnlEmp.ResumeLayout(False)
        Me.pnlEmp.PerformLayout()
        CType(Me.dgEmployeeBiometricDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents pnlEmp As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lbl_TotalUsersCount As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ProgressBar_Calculate As System.Windows.Forms.ProgressBar
    Friend WithEvents lbl_message As System.Windows.Forms.Label
    Friend WithEvents btn_Delete As System.Windows.Forms.Button
    Friend WithEvents pnlDevice As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents drp_status As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents drp_designation As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents drp_Department As System.Windows.Forms.ComboBox
    Friend WithEvents drp_category As System.Windows.Forms.ComboBox
    Friend WithEvents drp_Company As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents drp_EmployementType As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_EmployeeName As System.Windows.Forms.TextBox
    Friend WithEvents txt_EmployeeCode As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_reset As System.Windows.Forms.Button
    Friend WithEvents btn_filter As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dgEmployeeBiometricDetails As System.Windows.Forms.DataGridView
    Friend WithEvents Dg_Devices As System.Windows.Forms.DataGridView
    Friend WithEvents Chk_selectAll As System.Windows.Forms.CheckBox
    Friend WithEvents chk_All As System.Windows.Forms.CheckBox
    Friend WithEvents drp_FilterLocation As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents drp_Location As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Check As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents EmployeeId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeCodeInDevice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CompanySName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DepartmentSName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Location As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeDeviceGroup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeRFIDNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Password As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DevicePassword As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FPCount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FaceCount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeDevicePassword As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents C7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Check1 As System.Windows.Forms.DataGridViewCheckBoxColumn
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
End Class
