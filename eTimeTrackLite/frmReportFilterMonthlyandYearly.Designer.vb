<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportFilterMonthlyandYearly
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
        Me.chk_FilterEmployee = New System.Windows.Forms.CheckBox()
        Me.drp_EmployeeType = New System.Windows.Forms.ComboBox()
        Me.drp_Designation = New System.Windows.Forms.ComboBox()
        Me.drp_Category = New System.Windows.Forms.ComboBox()
        Me.Lbl_EmployeeType = New System.Windows.Forms.Label()
        Me.Lbl_EmployeeDesignation = New System.Windows.Forms.Label()
        Me.chk_Exact = New System.Windows.Forms.CheckBox()
        Me.txt_EmployeeName = New System.Windows.Forms.TextBox()
        Me.Lbl_EmployeeCategory = New System.Windows.Forms.Label()
        Me.lnk_SelectAllDepartments = New System.Windows.Forms.LinkLabel()
        Me.lnk_DeSelectAllDepartments = New System.Windows.Forms.LinkLabel()
        Me.lnk_SelectAllCompanies = New System.Windows.Forms.LinkLabel()
        Me.lnk_DeselectAllCompanies = New System.Windows.Forms.LinkLabel()
        Me.Chk_Department = New System.Windows.Forms.CheckBox()
        Me.Chk_Company = New System.Windows.Forms.CheckBox()
        Me.lst_Department = New System.Windows.Forms.ListBox()
        Me.lst_Company = New System.Windows.Forms.ListBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.drp_Location = New System.Windows.Forms.ComboBox()
        Me.lbl_location = New System.Windows.Forms.Label()
        Me.Lbl_EmployeeName = New System.Windows.Forms.Label()
        Me.txt_EmployeeCode = New System.Windows.Forms.TextBox()
        Me.Lbl_EmployeeCode = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.chk_RecalculateAttendance = New System.Windows.Forms.CheckBox()
        Me.lbl_message = New System.Windows.Forms.Label()
        Me.ProgressBar_Calculate = New System.Windows.Forms.ProgressBar()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.btn_GenerateReport = New System.Windows.Forms.Button()
        Me.lbl_ReportName = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.drp_Grouptype = New System.Windows.Forms.ComboBox()
        Me.drp_NoofDigit = New System.Windows.Forms.ComboBox()
        Me.chk_prefixZero = New System.Windows.Forms.CheckBox()
        Me.lbl_EmpCode = New System.Windows.Forms.Label()
        Me.dtp_Todate = New System.Windows.Forms.DateTimePicker()
        Me.lbl_todate = New System.Windows.Forms.Label()
        Me.dtp_FromDate = New System.Windows.Forms.DateTimePicker()
        Me.lbl_fromdate = New System.Windows.Forms.Label()
        Me.drp_ReportType = New System.Windows.Forms.ComboBox()
        Me.lbl_Month = New System.Windows.Forms.Label()
        Me.drp_Month = New System.Windows.Forms.ComboBox()
        Me.lbl_ReportType = New System.Windows.Forms.Label()
        Me.lbl_selectYear = New System.Windows.Forms.Label()
        Me.drp_Year = New System.Windows.Forms.ComboBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.rdo_SelectAllDepartments = New System.Windows.Forms.RadioButton()
        Me.rdo_DeselectAllDepartments = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.rdo_DeselectAllCompanies = New System.Windows.Forms.RadioButton()
        Me.rdo_SelectAllCompanies = New System.Windows.Forms.RadioButton()
        Me.chk_ShowCompanyLogo = New System.Windows.Forms.CheckBox()
        Me.lbl_LateEarlyGraceValue = New System.Windows.Forms.Label()
        Me.txt_LateEarlyGraceValue = New System.Windows.Forms.TextBox()
        Me.lbl_LateEarlyDesc = New System.Windows.Forms.Label()
        Me.chk_IncludeWOPInPr = New System.Windows.Forms.CheckBox()
        Me.chk_IncludeHPInPr = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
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
        Me.drp_EmployeeType.Location = New System.Drawing.Point(133, 154)
        Me.drp_EmployeeType.Name = "drp_EmployeeType"
        Me.drp_EmployeeType.Size = New System.Drawing.Size(169, 21)
        Me.drp_EmployeeType.TabIndex = 10
        '
        'drp_Designation
        '
        Me.drp_Designation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Designation.FormattingEnabled = True
        Me.drp_Designation.Location = New System.Drawing.Point(133, 100)
        Me.drp_Designation.Name = "drp_Designation"
        Me.drp_Designation.Size = New System.Drawing.Size(169, 21)
        Me.drp_Designation.TabIndex = 9
        '
        'drp_Category
        '
        Me.drp_Category.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Category.FormattingEnabled = True
        Me.drp_Category.Location = New System.Drawing.Point(133, 75)
        Me.drp_Category.Name = "drp_Category"
        Me.drp_Category.Size = New System.Drawing.Size(169, 21)
        Me.drp_Category.TabIndex = 8
        '
        'Lbl_EmployeeType
        '
        Me.Lbl_EmployeeType.AutoSize = True
        Me.Lbl_EmployeeType.Location = New System.Drawing.Point(10, 156)
        Me.Lbl_EmployeeType.Name = "Lbl_EmployeeType"
        Me.Lbl_EmployeeType.Size = New System.Drawing.Size(80, 13)
        Me.Lbl_EmployeeType.TabIndex = 23
        Me.Lbl_EmployeeType.Text = "Employee Type"
        '
        'Lbl_EmployeeDesignation
        '
        Me.Lbl_EmployeeDesignation.AutoSize = True
        Me.Lbl_EmployeeDesignation.Location = New System.Drawing.Point(9, 100)
        Me.Lbl_EmployeeDesignation.Name = "Lbl_EmployeeDesignation"
        Me.Lbl_EmployeeDesignation.Size = New System.Drawing.Size(112, 13)
        Me.Lbl_EmployeeDesignation.TabIndex = 24
        Me.Lbl_EmployeeDesignation.Text = "Employee Designation"
        '
        'chk_Exact
        '
        Me.chk_Exact.AutoSize = True
        Me.chk_Exact.Location = New System.Drawing.Point(249, 26)
        Me.chk_Exact.Name = "chk_Exact"
        Me.chk_Exact.Size = New System.Drawing.Size(53, 17)
        Me.chk_Exact.TabIndex = 6
        Me.chk_Exact.Text = "Exact"
        Me.chk_Exact.UseVisualStyleBackColor = True
        '
        'txt_EmployeeName
        '
        Me.txt_EmployeeName.Location = New System.Drawing.Point(133, 49)
        Me.txt_EmployeeName.Name = "txt_EmployeeName"
        Me.txt_EmployeeName.Size = New System.Drawing.Size(169, 20)
        Me.txt_EmployeeName.TabIndex = 7
        '
        'Lbl_EmployeeCategory
        '
        Me.Lbl_EmployeeCategory.AutoSize = True
        Me.Lbl_EmployeeCategory.Location = New System.Drawing.Point(9, 77)
        Me.Lbl_EmployeeCategory.Name = "Lbl_EmployeeCategory"
        Me.Lbl_EmployeeCategory.Size = New System.Drawing.Size(98, 13)
        Me.Lbl_EmployeeCategory.TabIndex = 22
        Me.Lbl_EmployeeCategory.Text = "Employee Category"
        '
        'lnk_SelectAllDepartments
        '
        Me.lnk_SelectAllDepartments.AutoSize = True
        Me.lnk_SelectAllDepartments.Enabled = False
        Me.lnk_SelectAllDepartments.Location = New System.Drawing.Point(479, 313)
        Me.lnk_SelectAllDepartments.Name = "lnk_SelectAllDepartments"
        Me.lnk_SelectAllDepartments.Size = New System.Drawing.Size(51, 13)
        Me.lnk_SelectAllDepartments.TabIndex = 17
        Me.lnk_SelectAllDepartments.TabStop = True
        Me.lnk_SelectAllDepartments.Text = "Select All"
        Me.lnk_SelectAllDepartments.Visible = False
        '
        'lnk_DeSelectAllDepartments
        '
        Me.lnk_DeSelectAllDepartments.AutoSize = True
        Me.lnk_DeSelectAllDepartments.Enabled = False
        Me.lnk_DeSelectAllDepartments.Location = New System.Drawing.Point(535, 313)
        Me.lnk_DeSelectAllDepartments.Name = "lnk_DeSelectAllDepartments"
        Me.lnk_DeSelectAllDepartments.Size = New System.Drawing.Size(63, 13)
        Me.lnk_DeSelectAllDepartments.TabIndex = 18
        Me.lnk_DeSelectAllDepartments.TabStop = True
        Me.lnk_DeSelectAllDepartments.Text = "Deselect All"
        Me.lnk_DeSelectAllDepartments.Visible = False
        '
        'lnk_SelectAllCompanies
        '
        Me.lnk_SelectAllCompanies.AutoSize = True
        Me.lnk_SelectAllCompanies.Enabled = False
        Me.lnk_SelectAllCompanies.Location = New System.Drawing.Point(346, 313)
        Me.lnk_SelectAllCompanies.Name = "lnk_SelectAllCompanies"
        Me.lnk_SelectAllCompanies.Size = New System.Drawing.Size(51, 13)
        Me.lnk_SelectAllCompanies.TabIndex = 13
        Me.lnk_SelectAllCompanies.TabStop = True
        Me.lnk_SelectAllCompanies.Text = "Select All"
        Me.lnk_SelectAllCompanies.Visible = False
        '
        'lnk_DeselectAllCompanies
        '
        Me.lnk_DeselectAllCompanies.AutoSize = True
        Me.lnk_DeselectAllCompanies.Enabled = False
        Me.lnk_DeselectAllCompanies.Location = New System.Drawing.Point(406, 313)
        Me.lnk_DeselectAllCompanies.Name = "lnk_DeselectAllCompanies"
        Me.lnk_DeselectAllCompanies.Size = New System.Drawing.Size(63, 13)
        Me.lnk_DeselectAllCompanies.TabIndex = 14
        Me.lnk_DeselectAllCompanies.TabStop = True
        Me.lnk_DeselectAllCompanies.Text = "Deselect All"
        Me.lnk_DeselectAllCompanies.Visible = False
        '
        'Chk_Department
        '
        Me.Chk_Department.AutoSize = True
        Me.Chk_Department.Location = New System.Drawing.Point(509, 106)
        Me.Chk_Department.Name = "Chk_Department"
        Me.Chk_Department.Size = New System.Drawing.Size(106, 17)
        Me.Chk_Department.TabIndex = 15
        Me.Chk_Department.Text = "Filter Department"
        Me.Chk_Department.UseVisualStyleBackColor = True
        '
        'Chk_Company
        '
        Me.Chk_Company.AutoSize = True
        Me.Chk_Company.Location = New System.Drawing.Point(347, 105)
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
        Me.lst_Department.Location = New System.Drawing.Point(509, 128)
        Me.lst_Department.Name = "lst_Department"
        Me.lst_Department.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lst_Department.Size = New System.Drawing.Size(120, 147)
        Me.lst_Department.TabIndex = 16
        '
        'lst_Company
        '
        Me.lst_Company.Enabled = False
        Me.lst_Company.FormattingEnabled = True
        Me.lst_Company.Location = New System.Drawing.Point(347, 128)
        Me.lst_Company.Name = "lst_Company"
        Me.lst_Company.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lst_Company.Size = New System.Drawing.Size(125, 147)
        Me.lst_Company.TabIndex = 12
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
        Me.GroupBox1.Location = New System.Drawing.Point(18, 96)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(317, 190)
        Me.GroupBox1.TabIndex = 60
        Me.GroupBox1.TabStop = False
        '
        'drp_Location
        '
        Me.drp_Location.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Location.FormattingEnabled = True
        Me.drp_Location.Location = New System.Drawing.Point(133, 127)
        Me.drp_Location.Name = "drp_Location"
        Me.drp_Location.Size = New System.Drawing.Size(169, 21)
        Me.drp_Location.TabIndex = 63
        '
        'lbl_location
        '
        Me.lbl_location.AutoSize = True
        Me.lbl_location.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_location.Location = New System.Drawing.Point(10, 131)
        Me.lbl_location.Name = "lbl_location"
        Me.lbl_location.Size = New System.Drawing.Size(97, 13)
        Me.lbl_location.TabIndex = 64
        Me.lbl_location.Text = "Employee Location"
        '
        'Lbl_EmployeeName
        '
        Me.Lbl_EmployeeName.AutoSize = True
        Me.Lbl_EmployeeName.Location = New System.Drawing.Point(9, 52)
        Me.Lbl_EmployeeName.Name = "Lbl_EmployeeName"
        Me.Lbl_EmployeeName.Size = New System.Drawing.Size(84, 13)
        Me.Lbl_EmployeeName.TabIndex = 3
        Me.Lbl_EmployeeName.Text = "Employee Name"
        '
        'txt_EmployeeCode
        '
        Me.txt_EmployeeCode.Location = New System.Drawing.Point(133, 24)
        Me.txt_EmployeeCode.Name = "txt_EmployeeCode"
        Me.txt_EmployeeCode.Size = New System.Drawing.Size(112, 20)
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
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.chk_RecalculateAttendance)
        Me.Panel4.Controls.Add(Me.lbl_message)
        Me.Panel4.Controls.Add(Me.ProgressBar_Calculate)
        Me.Panel4.Controls.Add(Me.btn_Close)
        Me.Panel4.Controls.Add(Me.btn_GenerateReport)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(682, 50)
        Me.Panel4.TabIndex = 0
        '
        'chk_RecalculateAttendance
        '
        Me.chk_RecalculateAttendance.AutoSize = True
        Me.chk_RecalculateAttendance.Location = New System.Drawing.Point(17, 6)
        Me.chk_RecalculateAttendance.Name = "chk_RecalculateAttendance"
        Me.chk_RecalculateAttendance.Size = New System.Drawing.Size(141, 17)
        Me.chk_RecalculateAttendance.TabIndex = 33
        Me.chk_RecalculateAttendance.Text = "Recalculate Attendance"
        Me.chk_RecalculateAttendance.UseVisualStyleBackColor = True
        '
        'lbl_message
        '
        Me.lbl_message.AutoSize = True
        Me.lbl_message.Location = New System.Drawing.Point(166, 22)
        Me.lbl_message.Name = "lbl_message"
        Me.lbl_message.Size = New System.Drawing.Size(130, 13)
        Me.lbl_message.TabIndex = 32
        Me.lbl_message.Text = "Retriving AttendanceLogs"
        Me.lbl_message.Visible = False
        '
        'ProgressBar_Calculate
        '
        Me.ProgressBar_Calculate.Location = New System.Drawing.Point(8, 28)
        Me.ProgressBar_Calculate.Name = "ProgressBar_Calculate"
        Me.ProgressBar_Calculate.Size = New System.Drawing.Size(139, 16)
        Me.ProgressBar_Calculate.TabIndex = 31
        Me.ProgressBar_Calculate.Visible = False
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(600, 3)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 20
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btn_GenerateReport
        '
        Me.btn_GenerateReport.Location = New System.Drawing.Point(519, 3)
        Me.btn_GenerateReport.Name = "btn_GenerateReport"
        Me.btn_GenerateReport.Size = New System.Drawing.Size(75, 23)
        Me.btn_GenerateReport.TabIndex = 19
        Me.btn_GenerateReport.Text = "Generate"
        Me.btn_GenerateReport.UseVisualStyleBackColor = True
        '
        'lbl_ReportName
        '
        Me.lbl_ReportName.AutoSize = True
        Me.lbl_ReportName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ReportName.Location = New System.Drawing.Point(13, 18)
        Me.lbl_ReportName.Name = "lbl_ReportName"
        Me.lbl_ReportName.Size = New System.Drawing.Size(168, 13)
        Me.lbl_ReportName.TabIndex = 0
        Me.lbl_ReportName.Text = "Monthly Attendance Reports"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 315)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(682, 50)
        Me.Panel2.TabIndex = 54
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.drp_Grouptype)
        Me.Panel1.Controls.Add(Me.drp_NoofDigit)
        Me.Panel1.Controls.Add(Me.chk_prefixZero)
        Me.Panel1.Controls.Add(Me.lbl_ReportName)
        Me.Panel1.Controls.Add(Me.lbl_EmpCode)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(682, 55)
        Me.Panel1.TabIndex = 53
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(375, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 138
        Me.Label2.Text = "Group By"
        Me.Label2.Visible = False
        '
        'drp_Grouptype
        '
        Me.drp_Grouptype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Grouptype.FormattingEnabled = True
        Me.drp_Grouptype.Items.AddRange(New Object() {"Department Wise", "Grade Wise", "Team Wise", "Category Wise", "Employement Type Wise", "Location Wise", "Designation Wise"})
        Me.drp_Grouptype.Location = New System.Drawing.Point(438, 30)
        Me.drp_Grouptype.Name = "drp_Grouptype"
        Me.drp_Grouptype.Size = New System.Drawing.Size(154, 21)
        Me.drp_Grouptype.TabIndex = 137
        Me.drp_Grouptype.Visible = False
        '
        'drp_NoofDigit
        '
        Me.drp_NoofDigit.DisplayMember = "15"
        Me.drp_NoofDigit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_NoofDigit.FormattingEnabled = True
        Me.drp_NoofDigit.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.drp_NoofDigit.Location = New System.Drawing.Point(438, 6)
        Me.drp_NoofDigit.Name = "drp_NoofDigit"
        Me.drp_NoofDigit.Size = New System.Drawing.Size(76, 21)
        Me.drp_NoofDigit.TabIndex = 136
        Me.drp_NoofDigit.Visible = False
        '
        'chk_prefixZero
        '
        Me.chk_prefixZero.AutoSize = True
        Me.chk_prefixZero.Checked = True
        Me.chk_prefixZero.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_prefixZero.Location = New System.Drawing.Point(520, 8)
        Me.chk_prefixZero.Name = "chk_prefixZero"
        Me.chk_prefixZero.Size = New System.Drawing.Size(77, 17)
        Me.chk_prefixZero.TabIndex = 135
        Me.chk_prefixZero.Text = "Prefix Zero"
        Me.chk_prefixZero.UseVisualStyleBackColor = True
        Me.chk_prefixZero.Visible = False
        '
        'lbl_EmpCode
        '
        Me.lbl_EmpCode.AutoSize = True
        Me.lbl_EmpCode.Location = New System.Drawing.Point(273, 8)
        Me.lbl_EmpCode.Name = "lbl_EmpCode"
        Me.lbl_EmpCode.Size = New System.Drawing.Size(153, 13)
        Me.lbl_EmpCode.TabIndex = 133
        Me.lbl_EmpCode.Text = "No. of Digits in Employee Code"
        Me.lbl_EmpCode.Visible = False
        '
        'dtp_Todate
        '
        Me.dtp_Todate.CustomFormat = "dd MMM yyyy"
        Me.dtp_Todate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_Todate.Location = New System.Drawing.Point(250, 64)
        Me.dtp_Todate.Name = "dtp_Todate"
        Me.dtp_Todate.Size = New System.Drawing.Size(88, 20)
        Me.dtp_Todate.TabIndex = 130
        Me.dtp_Todate.Visible = False
        '
        'lbl_todate
        '
        Me.lbl_todate.AutoSize = True
        Me.lbl_todate.Location = New System.Drawing.Point(197, 68)
        Me.lbl_todate.Name = "lbl_todate"
        Me.lbl_todate.Size = New System.Drawing.Size(46, 13)
        Me.lbl_todate.TabIndex = 132
        Me.lbl_todate.Text = "To Date"
        Me.lbl_todate.Visible = False
        '
        'dtp_FromDate
        '
        Me.dtp_FromDate.CustomFormat = "dd MMM yyyy"
        Me.dtp_FromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_FromDate.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dtp_FromDate.Location = New System.Drawing.Point(79, 64)
        Me.dtp_FromDate.Name = "dtp_FromDate"
        Me.dtp_FromDate.Size = New System.Drawing.Size(90, 20)
        Me.dtp_FromDate.TabIndex = 129
        Me.dtp_FromDate.Visible = False
        '
        'lbl_fromdate
        '
        Me.lbl_fromdate.AutoSize = True
        Me.lbl_fromdate.Location = New System.Drawing.Point(15, 68)
        Me.lbl_fromdate.Name = "lbl_fromdate"
        Me.lbl_fromdate.Size = New System.Drawing.Size(56, 13)
        Me.lbl_fromdate.TabIndex = 131
        Me.lbl_fromdate.Text = "From Date"
        Me.lbl_fromdate.Visible = False
        '
        'drp_ReportType
        '
        Me.drp_ReportType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_ReportType.FormattingEnabled = True
        Me.drp_ReportType.Items.AddRange(New Object() {"Basic Report", "Summary Report", "Basic Work Duration", "Detailed Work Duration", "Periodwise Report", "OT Summary", "CSV Export", "CSV Export(Short Report)", "Monthly Hour Wise Summary", "Monthly Sheet Designation", "Late+Early Muster Detail", "Detailed Work Duration(Four Punch)"})
        Me.drp_ReportType.Location = New System.Drawing.Point(433, 64)
        Me.drp_ReportType.Name = "drp_ReportType"
        Me.drp_ReportType.Size = New System.Drawing.Size(182, 21)
        Me.drp_ReportType.TabIndex = 3
        '
        'lbl_Month
        '
        Me.lbl_Month.AutoSize = True
        Me.lbl_Month.Location = New System.Drawing.Point(173, 68)
        Me.lbl_Month.Name = "lbl_Month"
        Me.lbl_Month.Size = New System.Drawing.Size(70, 13)
        Me.lbl_Month.TabIndex = 73
        Me.lbl_Month.Text = "Select Month"
        '
        'drp_Month
        '
        Me.drp_Month.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Month.FormattingEnabled = True
        Me.drp_Month.Location = New System.Drawing.Point(262, 64)
        Me.drp_Month.Name = "drp_Month"
        Me.drp_Month.Size = New System.Drawing.Size(73, 21)
        Me.drp_Month.TabIndex = 2
        '
        'lbl_ReportType
        '
        Me.lbl_ReportType.AutoSize = True
        Me.lbl_ReportType.Location = New System.Drawing.Point(361, 68)
        Me.lbl_ReportType.Name = "lbl_ReportType"
        Me.lbl_ReportType.Size = New System.Drawing.Size(66, 13)
        Me.lbl_ReportType.TabIndex = 75
        Me.lbl_ReportType.Text = "Report Type"
        '
        'lbl_SelectYear
        '
        Me.lbl_selectYear.AutoSize = True
        Me.lbl_selectYear.BackColor = System.Drawing.Color.Transparent
        Me.lbl_selectYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_selectYear.Location = New System.Drawing.Point(17, 67)
        Me.lbl_selectYear.Name = "lbl_selectYear"
        Me.lbl_selectYear.Size = New System.Drawing.Size(62, 13)
        Me.lbl_selectYear.TabIndex = 76
        Me.lbl_selectYear.Text = "Select Year"
        '
        'drp_Year
        '
        Me.drp_Year.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Year.FormattingEnabled = True
        Me.drp_Year.Location = New System.Drawing.Point(87, 63)
        Me.drp_Year.Name = "drp_Year"
        Me.drp_Year.Size = New System.Drawing.Size(73, 21)
        Me.drp_Year.TabIndex = 1
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.rdo_SelectAllDepartments)
        Me.Panel5.Controls.Add(Me.rdo_DeselectAllDepartments)
        Me.Panel5.Location = New System.Drawing.Point(508, 277)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(172, 23)
        Me.Panel5.TabIndex = 159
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
        Me.Panel3.Location = New System.Drawing.Point(341, 276)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(164, 26)
        Me.Panel3.TabIndex = 158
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
        'chk_ShowCompanyLogo
        '
        Me.chk_ShowCompanyLogo.AutoSize = True
        Me.chk_ShowCompanyLogo.Checked = True
        Me.chk_ShowCompanyLogo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_ShowCompanyLogo.Location = New System.Drawing.Point(18, 292)
        Me.chk_ShowCompanyLogo.Name = "chk_ShowCompanyLogo"
        Me.chk_ShowCompanyLogo.Size = New System.Drawing.Size(127, 17)
        Me.chk_ShowCompanyLogo.TabIndex = 160
        Me.chk_ShowCompanyLogo.Text = "Show Company Logo"
        Me.chk_ShowCompanyLogo.UseVisualStyleBackColor = True
        '
        'lbl_LateEarlyGraceValue
        '
        Me.lbl_LateEarlyGraceValue.AutoSize = True
        Me.lbl_LateEarlyGraceValue.Location = New System.Drawing.Point(360, 70)
        Me.lbl_LateEarlyGraceValue.Name = "lbl_LateEarlyGraceValue"
        Me.lbl_LateEarlyGraceValue.Size = New System.Drawing.Size(116, 13)
        Me.lbl_LateEarlyGraceValue.TabIndex = 161
        Me.lbl_LateEarlyGraceValue.Text = "Late Early Grace Value"
        Me.lbl_LateEarlyGraceValue.Visible = False
        '
        'txt_LateEarlyGraceValue
        '
        Me.txt_LateEarlyGraceValue.Location = New System.Drawing.Point(480, 66)
        Me.txt_LateEarlyGraceValue.Name = "txt_LateEarlyGraceValue"
        Me.txt_LateEarlyGraceValue.Size = New System.Drawing.Size(50, 20)
        Me.txt_LateEarlyGraceValue.TabIndex = 162
        Me.txt_LateEarlyGraceValue.Text = "15"
        Me.txt_LateEarlyGraceValue.Visible = False
        '
        'lbl_LateEarlyDesc
        '
        Me.lbl_LateEarlyDesc.AutoSize = True
        Me.lbl_LateEarlyDesc.Location = New System.Drawing.Point(535, 70)
        Me.lbl_LateEarlyDesc.Name = "lbl_LateEarlyDesc"
        Me.lbl_LateEarlyDesc.Size = New System.Drawing.Size(40, 13)
        Me.lbl_LateEarlyDesc.TabIndex = 163
        Me.lbl_LateEarlyDesc.Text = "in Mins"
        Me.lbl_LateEarlyDesc.Visible = False
        '
        'chk_IncludeWOPInPr
        '
        Me.chk_IncludeWOPInPr.AutoSize = True
        Me.chk_IncludeWOPInPr.Location = New System.Drawing.Point(349, 59)
        Me.chk_IncludeWOPInPr.Name = "chk_IncludeWOPInPr"
        Me.chk_IncludeWOPInPr.Size = New System.Drawing.Size(265, 17)
        Me.chk_IncludeWOPInPr.TabIndex = 34
        Me.chk_IncludeWOPInPr.Text = "Include WeeklyOff Present(WOP)  in Present Days"
        Me.chk_IncludeWOPInPr.UseVisualStyleBackColor = True
        '
        'chk_IncludeHPInPr
        '
        Me.chk_IncludeHPInPr.AutoSize = True
        Me.chk_IncludeHPInPr.Location = New System.Drawing.Point(349, 79)
        Me.chk_IncludeHPInPr.Name = "chk_IncludeHPInPr"
        Me.chk_IncludeHPInPr.Size = New System.Drawing.Size(239, 17)
        Me.chk_IncludeHPInPr.TabIndex = 35
        Me.chk_IncludeHPInPr.Text = "Include Holiday Present(HP)  in Present Days"
        Me.chk_IncludeHPInPr.UseVisualStyleBackColor = True
        '
        'frmReportFilterMonthlyandYearly
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(682, 365)
        Me.Controls.Add(Me.lbl_LateEarlyDesc)
        Me.Controls.Add(Me.txt_LateEarlyGraceValue)
        Me.Controls.Add(Me.lbl_LateEarlyGraceValue)
        Me.Controls.Add(Me.chk_ShowCompanyLogo)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.drp_ReportType)
        Me.Controls.Add(Me.lbl_ReportType)
        Me.Controls.Add(Me.drp_Month)
        Me.Controls.Add(Me.drp_Year)
        Me.Controls.Add(Me.lbl_Month)
        Me.Controls.Add(Me.lbl_selectYear)
        Me.Controls.Add(Me.Chk_Department)
        Me.Controls.Add(Me.Chk_Company)
        Me.Controls.Add(Me.lst_Department)
        Me.Controls.Add(Me.lst_Company)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.dtp_Todate)
        Me.Controls.Add(Me.lbl_todate)
        Me.Controls.Add(Me.dtp_FromDate)
        Me.Controls.Add(Me.lbl_fromdate)
        Me.Controls.Add(Me.lnk_SelectAllDepartments)
        Me.Controls.Add(Me.lnk_DeSelectAllDepartments)
        Me.Controls.Add(Me.lnk_SelectAllCompanies)
        Me.Controls.Add(Me.lnk_DeselectAllCompanies)
        Me.Controls.Add(Me.chk_IncludeHPInPr)
        Me.Controls.Add(Me.chk_IncludeWOPInPr)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReportFilterMonthlyandYearly"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Monthly Report"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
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
    Friend WithEvents chk_FilterEmployee As System.Windows.Forms.CheckBox
    Friend WithEvents drp_EmployeeType As System.Windows.Forms.ComboBox
    Friend WithEvents drp_Designation As System.Windows.Forms.ComboBox
    Friend WithEvents drp_Category As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_EmployeeType As System.Windows.Forms.Label
    Friend WithEvents Lbl_EmployeeDesignation As System.Windows.Forms.Label
    Friend WithEvents chk_Exact As System.Windows.Forms.CheckBox
    Friend WithEvents txt_EmployeeName As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_EmployeeCategory As System.Windows.Forms.Label
    Friend WithEvents lnk_SelectAllDepartments As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_DeSelectAllDepartments As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_SelectAllCompanies As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_DeselectAllCompanies As System.Windows.Forms.LinkLabel
    Friend WithEvents Chk_Department As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Company As System.Windows.Forms.CheckBox
    Friend WithEvents lst_Department As System.Windows.Forms.ListBox
    Friend WithEvents lst_Company As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_EmployeeName As System.Windows.Forms.Label
    Friend WithEvents txt_EmployeeCode As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_EmployeeCode As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_GenerateReport As System.Windows.Forms.Button
    Friend WithEvents lbl_ReportName As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl_Month As System.Windows.Forms.Label
    Friend WithEvents drp_Month As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_ReportType As System.Windows.Forms.Label
    Friend WithEvents drp_ReportType As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_selectYear As System.Windows.Forms.Label
    Friend WithEvents drp_Year As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_message As System.Windows.Forms.Label
    Friend WithEvents ProgressBar_Calculate As System.Windows.Forms.ProgressBar
    Friend WithEvents chk_RecalculateAttendance As System.Windows.Forms.CheckBox
    Friend WithEvents dtp_Todate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_todate As System.Windows.Forms.Label
    Friend WithEvents dtp_FromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_fromdate As System.Windows.Forms.Label
    Friend WithEvents drp_Location As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_location As System.Windows.Forms.Label
    Friend WithEvents chk_prefixZero As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_EmpCode As System.Windows.Forms.Label
    Friend WithEvents drp_NoofDigit As System.Windows.Forms.ComboBox
    Friend WithEvents drp_Grouptype As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents rdo_SelectAllDepartments As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_DeselectAllDepartments As System.Windows.Forms.RadioButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents rdo_DeselectAllCompanies As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_SelectAllCompanies As System.Windows.Forms.RadioButton
    Friend WithEvents chk_ShowCompanyLogo As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_LateEarlyGraceValue As System.Windows.Forms.Label
    Friend WithEvents txt_LateEarlyGraceValue As System.Windows.Forms.TextBox
    Friend WithEvents lbl_LateEarlyDesc As System.Windows.Forms.Label
    Friend WithEvents chk_IncludeWOPInPr As System.Windows.Forms.CheckBox
    Friend WithEvents chk_IncludeHPInPr As System.Windows.Forms.CheckBox
End Class
