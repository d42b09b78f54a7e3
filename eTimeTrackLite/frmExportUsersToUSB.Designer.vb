<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportUsersToUSB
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmVersion = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chk_ListEmployeesWithBiometricsDetails = New System.Windows.Forms.CheckBox()
        Me.drp_ToGroup = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_TotalUsersCount = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.chk_Passwords = New System.Windows.Forms.CheckBox()
        Me.chk_Faces = New System.Windows.Forms.CheckBox()
        Me.lbl_message = New System.Windows.Forms.Label()
        Me.chk_Fingerprints = New System.Windows.Forms.CheckBox()
        Me.btn_Upload = New System.Windows.Forms.Button()
        Me.chk_All = New System.Windows.Forms.CheckBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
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
        Me.dgEmployeeBiometricDetails = New System.Windows.Forms.DataGridView()
        Me.Check = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.EmployeeId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeCodeInDevice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CompanySName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DepartmentSName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeDeviceGroup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeRFIDNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Password = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DevicePassword = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FPCount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FaceCount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeDevicePassword = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Chk_selectAll = New System.Windows.Forms.CheckBox()
        Me.chk_Palm = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgEmployeeBiometricDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel1.Controls.Add(Me.chk_Palm)
        Me.Panel1.Controls.Add(Me.cmVersion)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.chk_ListEmployeesWithBiometricsDetails)
        Me.Panel1.Controls.Add(Me.drp_ToGroup)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lbl_TotalUsersCount)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.chk_Passwords)
        Me.Panel1.Controls.Add(Me.chk_Faces)
        Me.Panel1.Controls.Add(Me.lbl_message)
        Me.Panel1.Controls.Add(Me.chk_Fingerprints)
        Me.Panel1.Controls.Add(Me.btn_Upload)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 464)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1089, 30)
        Me.Panel1.TabIndex = 29
        '
        'cmVersion
        '
        Me.cmVersion.FormattingEnabled = True
        Me.cmVersion.Items.AddRange(New Object() {"9", "10"})
        Me.cmVersion.Location = New System.Drawing.Point(731, 3)
        Me.cmVersion.Name = "cmVersion"
        Me.cmVersion.Size = New System.Drawing.Size(54, 21)
        Me.cmVersion.TabIndex = 55
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(680, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(45, 13)
        Me.Label8.TabIndex = 54
        Me.Label8.Text = "Version:"
        '
        'chk_ListEmployeesWithBiometricsDetails
        '
        Me.chk_ListEmployeesWithBiometricsDetails.AutoSize = True
        Me.chk_ListEmployeesWithBiometricsDetails.Checked = True
        Me.chk_ListEmployeesWithBiometricsDetails.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_ListEmployeesWithBiometricsDetails.Location = New System.Drawing.Point(155, 8)
        Me.chk_ListEmployeesWithBiometricsDetails.Name = "chk_ListEmployeesWithBiometricsDetails"
        Me.chk_ListEmployeesWithBiometricsDetails.Size = New System.Drawing.Size(217, 17)
        Me.chk_ListEmployeesWithBiometricsDetails.TabIndex = 53
        Me.chk_ListEmployeesWithBiometricsDetails.Text = "List all Employees with Biometrics Details"
        Me.chk_ListEmployeesWithBiometricsDetails.UseVisualStyleBackColor = True
        '
        'drp_ToGroup
        '
        Me.drp_ToGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_ToGroup.FormattingEnabled = True
        Me.drp_ToGroup.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.drp_ToGroup.Location = New System.Drawing.Point(434, 5)
        Me.drp_ToGroup.Name = "drp_ToGroup"
        Me.drp_ToGroup.Size = New System.Drawing.Size(52, 21)
        Me.drp_ToGroup.TabIndex = 52
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(378, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 51
        Me.Label1.Text = "To Group"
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
        Me.Button1.Location = New System.Drawing.Point(1026, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(59, 23)
        Me.Button1.TabIndex = 38
        Me.Button1.Text = "Close"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'chk_Passwords
        '
        Me.chk_Passwords.AutoSize = True
        Me.chk_Passwords.Checked = True
        Me.chk_Passwords.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Passwords.Enabled = False
        Me.chk_Passwords.Location = New System.Drawing.Point(499, 6)
        Me.chk_Passwords.Name = "chk_Passwords"
        Me.chk_Passwords.Size = New System.Drawing.Size(69, 17)
        Me.chk_Passwords.TabIndex = 36
        Me.chk_Passwords.Text = "User Info"
        Me.chk_Passwords.UseVisualStyleBackColor = True
        '
        'chk_Faces
        '
        Me.chk_Faces.AutoSize = True
        Me.chk_Faces.Location = New System.Drawing.Point(802, 6)
        Me.chk_Faces.Name = "chk_Faces"
        Me.chk_Faces.Size = New System.Drawing.Size(55, 17)
        Me.chk_Faces.TabIndex = 34
        Me.chk_Faces.Text = "Faces"
        Me.chk_Faces.UseVisualStyleBackColor = True
        Me.chk_Faces.Visible = False
        '
        'lbl_message
        '
        Me.lbl_message.AutoSize = True
        Me.lbl_message.Location = New System.Drawing.Point(155, 9)
        Me.lbl_message.Name = "lbl_message"
        Me.lbl_message.Size = New System.Drawing.Size(0, 13)
        Me.lbl_message.TabIndex = 37
        '
        'chk_Fingerprints
        '
        Me.chk_Fingerprints.AutoSize = True
        Me.chk_Fingerprints.Location = New System.Drawing.Point(584, 6)
        Me.chk_Fingerprints.Name = "chk_Fingerprints"
        Me.chk_Fingerprints.Size = New System.Drawing.Size(80, 17)
        Me.chk_Fingerprints.TabIndex = 33
        Me.chk_Fingerprints.Text = "Fingerprints"
        Me.chk_Fingerprints.UseVisualStyleBackColor = True
        '
        'btn_Upload
        '
        Me.btn_Upload.Location = New System.Drawing.Point(925, 3)
        Me.btn_Upload.Name = "btn_Upload"
        Me.btn_Upload.Size = New System.Drawing.Size(93, 23)
        Me.btn_Upload.TabIndex = 32
        Me.btn_Upload.Text = "Export To USB"
        Me.btn_Upload.UseVisualStyleBackColor = True
        '
        'chk_All
        '
        Me.chk_All.AutoSize = True
        Me.chk_All.Location = New System.Drawing.Point(4, 36)
        Me.chk_All.Name = "chk_All"
        Me.chk_All.Size = New System.Drawing.Size(15, 14)
        Me.chk_All.TabIndex = 31
        Me.chk_All.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.drp_status)
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Controls.Add(Me.drp_designation)
        Me.Panel5.Controls.Add(Me.Label13)
        Me.Panel5.Controls.Add(Me.drp_Department)
        Me.Panel5.Controls.Add(Me.drp_category)
        Me.Panel5.Controls.Add(Me.drp_Company)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.drp_EmployementType)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Controls.Add(Me.GroupBox1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1089, 91)
        Me.Panel5.TabIndex = 38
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
        Me.Label4.Location = New System.Drawing.Point(325, 55)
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
        'dgEmployeeBiometricDetails
        '
        Me.dgEmployeeBiometricDetails.AllowUserToAddRows = False
        Me.dgEmployeeBiometricDetails.AllowUserToDeleteRows = False
        Me.dgEmployeeBiometricDetails.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.dgEmployeeBiometricDetails.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgEmployeeBiometricDetails.BackgroundColor = System.Drawing.Color.White
        Me.dgEmployeeBiometricDetails.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgEmployeeBiometricDetails.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgEmployeeBiometricDetails.ColumnHeadersHeight = 25
        Me.dgEmployeeBiometricDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgEmployeeBiometricDetails.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Check, Me.EmployeeId, Me.EmployeeCodeInDevice, Me.EmployeeCode, Me.EmployeeName, Me.CompanySName, Me.DepartmentSName, Me.EmployeeDeviceGroup, Me.EmployeeRFIDNumber, Me.Password, Me.DevicePassword, Me.FPCount, Me.FaceCount, Me.EmployeeDevicePassword})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgEmployeeBiometricDetails.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgEmployeeBiometricDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgEmployeeBiometricDetails.EnableHeadersVisualStyles = False
        Me.dgEmployeeBiometricDetails.GridColor = System.Drawing.Color.Black
        Me.dgEmployeeBiometricDetails.Location = New System.Drawing.Point(0, 91)
        Me.dgEmployeeBiometricDetails.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.dgEmployeeBiometricDetails.MultiSelect = False
        Me.dgEmployeeBiometricDetails.Name = "dgEmployeeBiometricDetails"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgEmployeeBiometricDetails.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgEmployeeBiometricDetails.RowHeadersVisible = False
        Me.dgEmployeeBiometricDetails.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgEmployeeBiometricDetails.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgEmployeeBiometricDetails.ShowCellErrors = False
        Me.dgEmployeeBiometricDetails.ShowCellToolTips = False
        Me.dgEmployeeBiometricDetails.ShowEditingIcon = False
        Me.dgEmployeeBiometricDetails.ShowRowErrors = False
        Me.dgEmployeeBiometricDetails.Size = New System.Drawing.Size(1089, 373)
        Me.dgEmployeeBiometricDetails.TabIndex = 39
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
        'Chk_selectAll
        '
        Me.Chk_selectAll.AutoSize = True
        Me.Chk_selectAll.Location = New System.Drawing.Point(4, 97)
        Me.Chk_selectAll.Name = "Chk_selectAll"
        Me.Chk_selectAll.Size = New System.Drawing.Size(15, 14)
        Me.Chk_selectAll.TabIndex = 40
        Me.Chk_selectAll.UseVisualStyleBackColor = True
        '
        'chk_Palm
        '
        Me.chk_Palm.AutoSize = True
        Me.chk_Palm.Location = New System.Drawing.Point(860, 7)
        Me.chk_Palm.Name = "chk_Palm"
        Me.chk_Palm.Size = New System.Drawing.Size(54, 17)
        Me.chk_Palm.TabIndex = 56
        Me.chk_Palm.Text = "Palms"
        Me.chk_Palm.UseVisualStyleBackColor = True
        Me.chk_Palm.Visible = False
        '
        'frmExportUsersToUSB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1089, 494)
        Me.Controls.Add(Me.Chk_selectAll)
        Me.Controls.Add(Me.dgEmployeeBiometricDetails)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.chk_All)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmExportUsersToUSB"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Export Users to USB"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgEmployeeBiometricDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chk_All As System.Windows.Forms.CheckBox
    Friend WithEvents btn_Upload As System.Windows.Forms.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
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
    Friend WithEvents dgEmployeeBiometricDetails As System.Windows.Forms.DataGridView
    Friend WithEvents chk_Faces As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Passwords As System.Windows.Forms.CheckBox
    Friend WithEvents drp_designation As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents drp_status As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Chk_selectAll As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lbl_message As System.Windows.Forms.Label
    Friend WithEvents lbl_TotalUsersCount As System.Windows.Forms.Label
    Friend WithEvents drp_ToGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chk_ListEmployeesWithBiometricsDetails As System.Windows.Forms.CheckBox
    Friend WithEvents Check As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents EmployeeId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeCodeInDevice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CompanySName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DepartmentSName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeDeviceGroup As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeRFIDNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Password As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DevicePassword As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FPCount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FaceCount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeDevicePassword As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chk_Fingerprints As System.Windows.Forms.CheckBox
    Friend WithEvents cmVersion As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chk_Palm As System.Windows.Forms.CheckBox
End Class
