<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportFilterLogReports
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
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.chk_ShowCompanyLogo = New System.Windows.Forms.CheckBox()
        Me.btn_GenerateReport = New System.Windows.Forms.Button()
        Me.lbl_ReportName = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.drp_Location = New System.Windows.Forms.ComboBox()
        Me.lbl_location = New System.Windows.Forms.Label()
        Me.chk_FilterEmployee = New System.Windows.Forms.CheckBox()
        Me.drp_EmployeeType = New System.Windows.Forms.ComboBox()
        Me.drp_Designation = New System.Windows.Forms.ComboBox()
        Me.drp_Category = New System.Windows.Forms.ComboBox()
        Me.Lbl_EmployeeType = New System.Windows.Forms.Label()
        Me.Lbl_EmployeeDesignation = New System.Windows.Forms.Label()
        Me.chk_Exact = New System.Windows.Forms.CheckBox()
        Me.txt_EmployeeName = New System.Windows.Forms.TextBox()
        Me.Lbl_EmployeeCategory = New System.Windows.Forms.Label()
        Me.Lbl_EmployeeName = New System.Windows.Forms.Label()
        Me.txt_EmployeeCode = New System.Windows.Forms.TextBox()
        Me.Lbl_EmployeeCode = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lst_Company = New System.Windows.Forms.ListBox()
        Me.lnk_SelectAllDepartments = New System.Windows.Forms.LinkLabel()
        Me.lnk_DeSelectAllDepartments = New System.Windows.Forms.LinkLabel()
        Me.lnk_SelectAllCompanies = New System.Windows.Forms.LinkLabel()
        Me.lnk_DeselectAllCompanies = New System.Windows.Forms.LinkLabel()
        Me.Chk_Department = New System.Windows.Forms.CheckBox()
        Me.Chk_Company = New System.Windows.Forms.CheckBox()
        Me.lst_Department = New System.Windows.Forms.ListBox()
        Me.lnk_SelectAllDevices = New System.Windows.Forms.LinkLabel()
        Me.lnk_DeSelectAllDevices = New System.Windows.Forms.LinkLabel()
        Me.chk_Device = New System.Windows.Forms.CheckBox()
        Me.lst_Device = New System.Windows.Forms.ListBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.drp_ReportType = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Dtp_Todate = New System.Windows.Forms.DateTimePicker()
        Me.Dtp_FromDate = New System.Windows.Forms.DateTimePicker()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.rdo_SelectAllDepartments = New System.Windows.Forms.RadioButton()
        Me.rdo_DeselectAllDepartments = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.rdo_DeselectAllCompanies = New System.Windows.Forms.RadioButton()
        Me.rdo_SelectAllCompanies = New System.Windows.Forms.RadioButton()
        Me.msktxt_EndTime = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_BeginTime = New System.Windows.Forms.MaskedTextBox()
        Me.lblEndTime = New System.Windows.Forms.Label()
        Me.lblStartTime = New System.Windows.Forms.Label()
        Me.lblFormat = New System.Windows.Forms.Label()
        Me.Panel4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(364, 13)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 18
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.chk_ShowCompanyLogo)
        Me.Panel4.Controls.Add(Me.btn_Close)
        Me.Panel4.Controls.Add(Me.btn_GenerateReport)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(1, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(483, 50)
        Me.Panel4.TabIndex = 0
        '
        'chk_ShowCompanyLogo
        '
        Me.chk_ShowCompanyLogo.AutoSize = True
        Me.chk_ShowCompanyLogo.Checked = True
        Me.chk_ShowCompanyLogo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_ShowCompanyLogo.Location = New System.Drawing.Point(3, 16)
        Me.chk_ShowCompanyLogo.Name = "chk_ShowCompanyLogo"
        Me.chk_ShowCompanyLogo.Size = New System.Drawing.Size(127, 17)
        Me.chk_ShowCompanyLogo.TabIndex = 161
        Me.chk_ShowCompanyLogo.Text = "Show Company Logo"
        Me.chk_ShowCompanyLogo.UseVisualStyleBackColor = True
        '
        'btn_GenerateReport
        '
        Me.btn_GenerateReport.Location = New System.Drawing.Point(284, 13)
        Me.btn_GenerateReport.Name = "btn_GenerateReport"
        Me.btn_GenerateReport.Size = New System.Drawing.Size(75, 23)
        Me.btn_GenerateReport.TabIndex = 17
        Me.btn_GenerateReport.Text = "Generate"
        Me.btn_GenerateReport.UseVisualStyleBackColor = True
        '
        'lbl_ReportName
        '
        Me.lbl_ReportName.AutoSize = True
        Me.lbl_ReportName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ReportName.Location = New System.Drawing.Point(13, 18)
        Me.lbl_ReportName.Name = "lbl_ReportName"
        Me.lbl_ReportName.Size = New System.Drawing.Size(79, 13)
        Me.lbl_ReportName.TabIndex = 0
        Me.lbl_ReportName.Text = "Log Records"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.drp_Location)
        Me.GroupBox1.Controls.Add(Me.lbl_location)
        Me.GroupBox1.Controls.Add(Me.chk_FilterEmployee)
        Me.GroupBox1.Controls.Add(Me.drp_EmployeeType)
        Me.GroupBox1.Controls.Add(Me.drp_Designation)
        Me.GroupBox1.Controls.Add(Me.drp_Category)
        Me.GroupBox1.Controls.Add(Me.Lbl_EmployeeType)
        Me.GroupBox1.Controls.Add(Me.Lbl_EmployeeDesignation)
        Me.GroupBox1.Controls.Add(Me.chk_Exact)
        Me.GroupBox1.Controls.Add(Me.txt_EmployeeName)
        Me.GroupBox1.Controls.Add(Me.Lbl_EmployeeCategory)
        Me.GroupBox1.Controls.Add(Me.Lbl_EmployeeName)
        Me.GroupBox1.Controls.Add(Me.txt_EmployeeCode)
        Me.GroupBox1.Controls.Add(Me.Lbl_EmployeeCode)
        Me.GroupBox1.Location = New System.Drawing.Point(18, 117)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(386, 190)
        Me.GroupBox1.TabIndex = 81
        Me.GroupBox1.TabStop = False
        '
        'drp_Location
        '
        Me.drp_Location.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Location.FormattingEnabled = True
        Me.drp_Location.Location = New System.Drawing.Point(133, 132)
        Me.drp_Location.Name = "drp_Location"
        Me.drp_Location.Size = New System.Drawing.Size(234, 21)
        Me.drp_Location.TabIndex = 63
        '
        'lbl_location
        '
        Me.lbl_location.AutoSize = True
        Me.lbl_location.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_location.Location = New System.Drawing.Point(10, 136)
        Me.lbl_location.Name = "lbl_location"
        Me.lbl_location.Size = New System.Drawing.Size(97, 13)
        Me.lbl_location.TabIndex = 64
        Me.lbl_location.Text = "Employee Location"
        '
        'chk_FilterEmployee
        '
        Me.chk_FilterEmployee.AutoSize = True
        Me.chk_FilterEmployee.Location = New System.Drawing.Point(13, 0)
        Me.chk_FilterEmployee.Name = "chk_FilterEmployee"
        Me.chk_FilterEmployee.Size = New System.Drawing.Size(97, 17)
        Me.chk_FilterEmployee.TabIndex = 4
        Me.chk_FilterEmployee.Text = "Filter Employee"
        Me.chk_FilterEmployee.UseVisualStyleBackColor = True
        '
        'drp_EmployeeType
        '
        Me.drp_EmployeeType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_EmployeeType.FormattingEnabled = True
        Me.drp_EmployeeType.Location = New System.Drawing.Point(133, 163)
        Me.drp_EmployeeType.Name = "drp_EmployeeType"
        Me.drp_EmployeeType.Size = New System.Drawing.Size(234, 21)
        Me.drp_EmployeeType.TabIndex = 10
        '
        'drp_Designation
        '
        Me.drp_Designation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Designation.FormattingEnabled = True
        Me.drp_Designation.Location = New System.Drawing.Point(133, 103)
        Me.drp_Designation.Name = "drp_Designation"
        Me.drp_Designation.Size = New System.Drawing.Size(234, 21)
        Me.drp_Designation.TabIndex = 9
        '
        'drp_Category
        '
        Me.drp_Category.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Category.FormattingEnabled = True
        Me.drp_Category.Location = New System.Drawing.Point(133, 76)
        Me.drp_Category.Name = "drp_Category"
        Me.drp_Category.Size = New System.Drawing.Size(234, 21)
        Me.drp_Category.TabIndex = 8
        '
        'Lbl_EmployeeType
        '
        Me.Lbl_EmployeeType.AutoSize = True
        Me.Lbl_EmployeeType.Location = New System.Drawing.Point(10, 165)
        Me.Lbl_EmployeeType.Name = "Lbl_EmployeeType"
        Me.Lbl_EmployeeType.Size = New System.Drawing.Size(80, 13)
        Me.Lbl_EmployeeType.TabIndex = 23
        Me.Lbl_EmployeeType.Text = "Employee Type"
        '
        'Lbl_EmployeeDesignation
        '
        Me.Lbl_EmployeeDesignation.AutoSize = True
        Me.Lbl_EmployeeDesignation.Location = New System.Drawing.Point(10, 103)
        Me.Lbl_EmployeeDesignation.Name = "Lbl_EmployeeDesignation"
        Me.Lbl_EmployeeDesignation.Size = New System.Drawing.Size(112, 13)
        Me.Lbl_EmployeeDesignation.TabIndex = 24
        Me.Lbl_EmployeeDesignation.Text = "Employee Designation"
        '
        'chk_Exact
        '
        Me.chk_Exact.AutoSize = True
        Me.chk_Exact.Location = New System.Drawing.Point(314, 26)
        Me.chk_Exact.Name = "chk_Exact"
        Me.chk_Exact.Size = New System.Drawing.Size(53, 17)
        Me.chk_Exact.TabIndex = 6
        Me.chk_Exact.Text = "Exact"
        Me.chk_Exact.UseVisualStyleBackColor = True
        '
        'txt_EmployeeName
        '
        Me.txt_EmployeeName.Location = New System.Drawing.Point(133, 50)
        Me.txt_EmployeeName.Name = "txt_EmployeeName"
        Me.txt_EmployeeName.Size = New System.Drawing.Size(234, 20)
        Me.txt_EmployeeName.TabIndex = 7
        '
        'Lbl_EmployeeCategory
        '
        Me.Lbl_EmployeeCategory.AutoSize = True
        Me.Lbl_EmployeeCategory.Location = New System.Drawing.Point(9, 76)
        Me.Lbl_EmployeeCategory.Name = "Lbl_EmployeeCategory"
        Me.Lbl_EmployeeCategory.Size = New System.Drawing.Size(98, 13)
        Me.Lbl_EmployeeCategory.TabIndex = 22
        Me.Lbl_EmployeeCategory.Text = "Employee Category"
        '
        'Lbl_EmployeeName
        '
        Me.Lbl_EmployeeName.AutoSize = True
        Me.Lbl_EmployeeName.Location = New System.Drawing.Point(9, 53)
        Me.Lbl_EmployeeName.Name = "Lbl_EmployeeName"
        Me.Lbl_EmployeeName.Size = New System.Drawing.Size(84, 13)
        Me.Lbl_EmployeeName.TabIndex = 3
        Me.Lbl_EmployeeName.Text = "Employee Name"
        '
        'txt_EmployeeCode
        '
        Me.txt_EmployeeCode.Location = New System.Drawing.Point(133, 24)
        Me.txt_EmployeeCode.Name = "txt_EmployeeCode"
        Me.txt_EmployeeCode.Size = New System.Drawing.Size(175, 20)
        Me.txt_EmployeeCode.TabIndex = 5
        '
        'Lbl_EmployeeCode
        '
        Me.Lbl_EmployeeCode.AutoSize = True
        Me.Lbl_EmployeeCode.Location = New System.Drawing.Point(10, 27)
        Me.Lbl_EmployeeCode.Name = "Lbl_EmployeeCode"
        Me.Lbl_EmployeeCode.Size = New System.Drawing.Size(81, 13)
        Me.Lbl_EmployeeCode.TabIndex = 1
        Me.Lbl_EmployeeCode.Text = "Employee Code"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 560)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(484, 50)
        Me.Panel2.TabIndex = 80
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.lbl_ReportName)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(484, 45)
        Me.Panel1.TabIndex = 79
        '
        'lst_Company
        '
        Me.lst_Company.Enabled = False
        Me.lst_Company.FormattingEnabled = True
        Me.lst_Company.Location = New System.Drawing.Point(18, 343)
        Me.lst_Company.Name = "lst_Company"
        Me.lst_Company.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lst_Company.Size = New System.Drawing.Size(125, 147)
        Me.lst_Company.TabIndex = 12
        '
        'lnk_SelectAllDepartments
        '
        Me.lnk_SelectAllDepartments.AutoSize = True
        Me.lnk_SelectAllDepartments.Enabled = False
        Me.lnk_SelectAllDepartments.Location = New System.Drawing.Point(131, 532)
        Me.lnk_SelectAllDepartments.Name = "lnk_SelectAllDepartments"
        Me.lnk_SelectAllDepartments.Size = New System.Drawing.Size(51, 13)
        Me.lnk_SelectAllDepartments.TabIndex = 96
        Me.lnk_SelectAllDepartments.TabStop = True
        Me.lnk_SelectAllDepartments.Text = "Select All"
        Me.lnk_SelectAllDepartments.Visible = False
        '
        'lnk_DeSelectAllDepartments
        '
        Me.lnk_DeSelectAllDepartments.AutoSize = True
        Me.lnk_DeSelectAllDepartments.Enabled = False
        Me.lnk_DeSelectAllDepartments.Location = New System.Drawing.Point(187, 532)
        Me.lnk_DeSelectAllDepartments.Name = "lnk_DeSelectAllDepartments"
        Me.lnk_DeSelectAllDepartments.Size = New System.Drawing.Size(63, 13)
        Me.lnk_DeSelectAllDepartments.TabIndex = 97
        Me.lnk_DeSelectAllDepartments.TabStop = True
        Me.lnk_DeSelectAllDepartments.Text = "Deselect All"
        Me.lnk_DeSelectAllDepartments.Visible = False
        '
        'lnk_SelectAllCompanies
        '
        Me.lnk_SelectAllCompanies.AutoSize = True
        Me.lnk_SelectAllCompanies.Enabled = False
        Me.lnk_SelectAllCompanies.Location = New System.Drawing.Point(-2, 529)
        Me.lnk_SelectAllCompanies.Name = "lnk_SelectAllCompanies"
        Me.lnk_SelectAllCompanies.Size = New System.Drawing.Size(51, 13)
        Me.lnk_SelectAllCompanies.TabIndex = 94
        Me.lnk_SelectAllCompanies.TabStop = True
        Me.lnk_SelectAllCompanies.Text = "Select All"
        Me.lnk_SelectAllCompanies.Visible = False
        '
        'lnk_DeselectAllCompanies
        '
        Me.lnk_DeselectAllCompanies.AutoSize = True
        Me.lnk_DeselectAllCompanies.Enabled = False
        Me.lnk_DeselectAllCompanies.Location = New System.Drawing.Point(58, 529)
        Me.lnk_DeselectAllCompanies.Name = "lnk_DeselectAllCompanies"
        Me.lnk_DeselectAllCompanies.Size = New System.Drawing.Size(63, 13)
        Me.lnk_DeselectAllCompanies.TabIndex = 95
        Me.lnk_DeselectAllCompanies.TabStop = True
        Me.lnk_DeselectAllCompanies.Text = "Deselect All"
        Me.lnk_DeselectAllCompanies.Visible = False
        '
        'Chk_Department
        '
        Me.Chk_Department.AutoSize = True
        Me.Chk_Department.Location = New System.Drawing.Point(184, 321)
        Me.Chk_Department.Name = "Chk_Department"
        Me.Chk_Department.Size = New System.Drawing.Size(106, 17)
        Me.Chk_Department.TabIndex = 13
        Me.Chk_Department.Text = "Filter Department"
        Me.Chk_Department.UseVisualStyleBackColor = True
        '
        'Chk_Company
        '
        Me.Chk_Company.AutoSize = True
        Me.Chk_Company.Location = New System.Drawing.Point(18, 320)
        Me.Chk_Company.Name = "Chk_Company"
        Me.Chk_Company.Size = New System.Drawing.Size(95, 17)
        Me.Chk_Company.TabIndex = 11
        Me.Chk_Company.Text = "Filter Company"
        Me.Chk_Company.UseVisualStyleBackColor = True
        '
        'lst_Department
        '
        Me.lst_Department.Enabled = False
        Me.lst_Department.FormattingEnabled = True
        Me.lst_Department.Location = New System.Drawing.Point(184, 343)
        Me.lst_Department.Name = "lst_Department"
        Me.lst_Department.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lst_Department.Size = New System.Drawing.Size(114, 147)
        Me.lst_Department.TabIndex = 14
        '
        'lnk_SelectAllDevices
        '
        Me.lnk_SelectAllDevices.AutoSize = True
        Me.lnk_SelectAllDevices.Enabled = False
        Me.lnk_SelectAllDevices.Location = New System.Drawing.Point(346, 499)
        Me.lnk_SelectAllDevices.Name = "lnk_SelectAllDevices"
        Me.lnk_SelectAllDevices.Size = New System.Drawing.Size(51, 13)
        Me.lnk_SelectAllDevices.TabIndex = 100
        Me.lnk_SelectAllDevices.TabStop = True
        Me.lnk_SelectAllDevices.Text = "Select All"
        '
        'lnk_DeSelectAllDevices
        '
        Me.lnk_DeSelectAllDevices.AutoSize = True
        Me.lnk_DeSelectAllDevices.Enabled = False
        Me.lnk_DeSelectAllDevices.Location = New System.Drawing.Point(402, 499)
        Me.lnk_DeSelectAllDevices.Name = "lnk_DeSelectAllDevices"
        Me.lnk_DeSelectAllDevices.Size = New System.Drawing.Size(63, 13)
        Me.lnk_DeSelectAllDevices.TabIndex = 101
        Me.lnk_DeSelectAllDevices.TabStop = True
        Me.lnk_DeSelectAllDevices.Text = "Deselect All"
        '
        'chk_Device
        '
        Me.chk_Device.AutoSize = True
        Me.chk_Device.Location = New System.Drawing.Point(345, 321)
        Me.chk_Device.Name = "chk_Device"
        Me.chk_Device.Size = New System.Drawing.Size(85, 17)
        Me.chk_Device.TabIndex = 15
        Me.chk_Device.Text = "Filter Device"
        Me.chk_Device.UseVisualStyleBackColor = True
        '
        'lst_Device
        '
        Me.lst_Device.Enabled = False
        Me.lst_Device.FormattingEnabled = True
        Me.lst_Device.Location = New System.Drawing.Point(345, 343)
        Me.lst_Device.Name = "lst_Device"
        Me.lst_Device.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lst_Device.Size = New System.Drawing.Size(125, 147)
        Me.lst_Device.TabIndex = 16
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(16, 61)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 13)
        Me.Label10.TabIndex = 103
        Me.Label10.Text = "From Date"
        '
        'drp_ReportType
        '
        Me.drp_ReportType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_ReportType.FormattingEnabled = True
        Me.drp_ReportType.Items.AddRange(New Object() {"Device Wise", "Employee Wise", "Date Wise"})
        Me.drp_ReportType.Location = New System.Drawing.Point(299, 58)
        Me.drp_ReportType.Name = "drp_ReportType"
        Me.drp_ReportType.Size = New System.Drawing.Size(105, 21)
        Me.drp_ReportType.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(159, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 104
        Me.Label1.Text = "To Date"
        '
        'Dtp_Todate
        '
        Me.Dtp_Todate.CustomFormat = "dd MMM yyyy"
        Me.Dtp_Todate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp_Todate.Location = New System.Drawing.Point(205, 58)
        Me.Dtp_Todate.Name = "Dtp_Todate"
        Me.Dtp_Todate.Size = New System.Drawing.Size(88, 20)
        Me.Dtp_Todate.TabIndex = 2
        '
        'Dtp_FromDate
        '
        Me.Dtp_FromDate.CustomFormat = "dd MMM yyyy"
        Me.Dtp_FromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp_FromDate.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Dtp_FromDate.Location = New System.Drawing.Point(71, 58)
        Me.Dtp_FromDate.Name = "Dtp_FromDate"
        Me.Dtp_FromDate.Size = New System.Drawing.Size(88, 20)
        Me.Dtp_FromDate.TabIndex = 1
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.rdo_SelectAllDepartments)
        Me.Panel5.Controls.Add(Me.rdo_DeselectAllDepartments)
        Me.Panel5.Location = New System.Drawing.Point(172, 496)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(168, 23)
        Me.Panel5.TabIndex = 161
        '
        'rdo_SelectAllDepartments
        '
        Me.rdo_SelectAllDepartments.AutoSize = True
        Me.rdo_SelectAllDepartments.Checked = True
        Me.rdo_SelectAllDepartments.Location = New System.Drawing.Point(8, 3)
        Me.rdo_SelectAllDepartments.Name = "rdo_SelectAllDepartments"
        Me.rdo_SelectAllDepartments.Size = New System.Drawing.Size(69, 17)
        Me.rdo_SelectAllDepartments.TabIndex = 152
        Me.rdo_SelectAllDepartments.TabStop = True
        Me.rdo_SelectAllDepartments.Text = "Select All"
        Me.rdo_SelectAllDepartments.UseVisualStyleBackColor = True
        '
        'rdo_DeselectAllDepartments
        '
        Me.rdo_DeselectAllDepartments.AutoSize = True
        Me.rdo_DeselectAllDepartments.Location = New System.Drawing.Point(83, 3)
        Me.rdo_DeselectAllDepartments.Name = "rdo_DeselectAllDepartments"
        Me.rdo_DeselectAllDepartments.Size = New System.Drawing.Size(81, 17)
        Me.rdo_DeselectAllDepartments.TabIndex = 153
        Me.rdo_DeselectAllDepartments.Text = "Deselect All"
        Me.rdo_DeselectAllDepartments.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.rdo_DeselectAllCompanies)
        Me.Panel3.Controls.Add(Me.rdo_SelectAllCompanies)
        Me.Panel3.Location = New System.Drawing.Point(5, 495)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(164, 26)
        Me.Panel3.TabIndex = 160
        '
        'rdo_DeselectAllCompanies
        '
        Me.rdo_DeselectAllCompanies.AutoSize = True
        Me.rdo_DeselectAllCompanies.Location = New System.Drawing.Point(77, 5)
        Me.rdo_DeselectAllCompanies.Name = "rdo_DeselectAllCompanies"
        Me.rdo_DeselectAllCompanies.Size = New System.Drawing.Size(81, 17)
        Me.rdo_DeselectAllCompanies.TabIndex = 151
        Me.rdo_DeselectAllCompanies.Text = "Deselect All"
        Me.rdo_DeselectAllCompanies.UseVisualStyleBackColor = True
        '
        'rdo_SelectAllCompanies
        '
        Me.rdo_SelectAllCompanies.AutoSize = True
        Me.rdo_SelectAllCompanies.Checked = True
        Me.rdo_SelectAllCompanies.Location = New System.Drawing.Point(4, 5)
        Me.rdo_SelectAllCompanies.Name = "rdo_SelectAllCompanies"
        Me.rdo_SelectAllCompanies.Size = New System.Drawing.Size(69, 17)
        Me.rdo_SelectAllCompanies.TabIndex = 150
        Me.rdo_SelectAllCompanies.TabStop = True
        Me.rdo_SelectAllCompanies.Text = "Select All"
        Me.rdo_SelectAllCompanies.UseVisualStyleBackColor = True
        '
        'msktxt_EndTime
        '
        Me.msktxt_EndTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.msktxt_EndTime.Location = New System.Drawing.Point(208, 86)
        Me.msktxt_EndTime.Mask = "00:00"
        Me.msktxt_EndTime.Name = "msktxt_EndTime"
        Me.msktxt_EndTime.Size = New System.Drawing.Size(51, 20)
        Me.msktxt_EndTime.TabIndex = 164
        '
        'msktxt_BeginTime
        '
        Me.msktxt_BeginTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.msktxt_BeginTime.Location = New System.Drawing.Point(74, 86)
        Me.msktxt_BeginTime.Mask = "00:00"
        Me.msktxt_BeginTime.Name = "msktxt_BeginTime"
        Me.msktxt_BeginTime.Size = New System.Drawing.Size(51, 20)
        Me.msktxt_BeginTime.TabIndex = 163
        '
        'lblEndTime
        '
        Me.lblEndTime.AutoSize = True
        Me.lblEndTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndTime.Location = New System.Drawing.Point(151, 90)
        Me.lblEndTime.Name = "lblEndTime"
        Me.lblEndTime.Size = New System.Drawing.Size(52, 13)
        Me.lblEndTime.TabIndex = 166
        Me.lblEndTime.Text = "End Time"
        '
        'lblStartTime
        '
        Me.lblStartTime.AutoSize = True
        Me.lblStartTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartTime.Location = New System.Drawing.Point(17, 90)
        Me.lblStartTime.Name = "lblStartTime"
        Me.lblStartTime.Size = New System.Drawing.Size(55, 13)
        Me.lblStartTime.TabIndex = 165
        Me.lblStartTime.Text = "Start Time"
        '
        'lblFormat
        '
        Me.lblFormat.AutoSize = True
        Me.lblFormat.Location = New System.Drawing.Point(273, 90)
        Me.lblFormat.Name = "lblFormat"
        Me.lblFormat.Size = New System.Drawing.Size(88, 13)
        Me.lblFormat.TabIndex = 162
        Me.lblFormat.Text = "HH:MM 24 hr fmt"
        '
        'frmReportFilterLogReports
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(484, 610)
        Me.Controls.Add(Me.msktxt_EndTime)
        Me.Controls.Add(Me.msktxt_BeginTime)
        Me.Controls.Add(Me.lblEndTime)
        Me.Controls.Add(Me.lblStartTime)
        Me.Controls.Add(Me.lblFormat)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.drp_ReportType)
        Me.Controls.Add(Me.Dtp_Todate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Dtp_FromDate)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lnk_SelectAllDevices)
        Me.Controls.Add(Me.lnk_DeSelectAllDevices)
        Me.Controls.Add(Me.chk_Device)
        Me.Controls.Add(Me.lst_Device)
        Me.Controls.Add(Me.lst_Company)
        Me.Controls.Add(Me.Chk_Department)
        Me.Controls.Add(Me.Chk_Company)
        Me.Controls.Add(Me.lst_Department)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lnk_SelectAllDepartments)
        Me.Controls.Add(Me.lnk_DeSelectAllDepartments)
        Me.Controls.Add(Me.lnk_SelectAllCompanies)
        Me.Controls.Add(Me.lnk_DeselectAllCompanies)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReportFilterLogReports"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmReportFilter2"
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btn_GenerateReport As System.Windows.Forms.Button
    Friend WithEvents lbl_ReportName As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chk_FilterEmployee As System.Windows.Forms.CheckBox
    Friend WithEvents drp_EmployeeType As System.Windows.Forms.ComboBox
    Friend WithEvents drp_Designation As System.Windows.Forms.ComboBox
    Friend WithEvents drp_Category As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_EmployeeType As System.Windows.Forms.Label
    Friend WithEvents Lbl_EmployeeDesignation As System.Windows.Forms.Label
    Friend WithEvents chk_Exact As System.Windows.Forms.CheckBox
    Friend WithEvents txt_EmployeeName As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_EmployeeCategory As System.Windows.Forms.Label
    Friend WithEvents Lbl_EmployeeName As System.Windows.Forms.Label
    Friend WithEvents txt_EmployeeCode As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_EmployeeCode As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lst_Company As System.Windows.Forms.ListBox
    Friend WithEvents lnk_SelectAllDepartments As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_DeSelectAllDepartments As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_SelectAllCompanies As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_DeselectAllCompanies As System.Windows.Forms.LinkLabel
    Friend WithEvents Chk_Department As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Company As System.Windows.Forms.CheckBox
    Friend WithEvents lst_Department As System.Windows.Forms.ListBox
    Friend WithEvents lnk_SelectAllDevices As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_DeSelectAllDevices As System.Windows.Forms.LinkLabel
    Friend WithEvents chk_Device As System.Windows.Forms.CheckBox
    Friend WithEvents lst_Device As System.Windows.Forms.ListBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents drp_ReportType As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Dtp_Todate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Dtp_FromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents drp_Location As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_location As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents rdo_SelectAllDepartments As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_DeselectAllDepartments As System.Windows.Forms.RadioButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents rdo_DeselectAllCompanies As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_SelectAllCompanies As System.Windows.Forms.RadioButton
    Friend WithEvents msktxt_EndTime As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_BeginTime As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblEndTime As System.Windows.Forms.Label
    Friend WithEvents lblStartTime As System.Windows.Forms.Label
    Friend WithEvents lblFormat As System.Windows.Forms.Label
    Friend WithEvents chk_ShowCompanyLogo As System.Windows.Forms.CheckBox
End Class
