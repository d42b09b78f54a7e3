<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportFilter3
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.drp_ReportType = New System.Windows.Forms.ComboBox()
        Me.Dtp_Todate = New System.Windows.Forms.DateTimePicker()
        Me.lbl_todate = New System.Windows.Forms.Label()
        Me.Dtp_FromDate = New System.Windows.Forms.DateTimePicker()
        Me.lbl_fromdate = New System.Windows.Forms.Label()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.lst_Company = New System.Windows.Forms.ListBox()
        Me.lnk_SelectAllCompanies = New System.Windows.Forms.LinkLabel()
        Me.lnk_DeselectAllCompanies = New System.Windows.Forms.LinkLabel()
        Me.Chk_Company = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl_ReportName = New System.Windows.Forms.Label()
        Me.chk_FilterEmployee = New System.Windows.Forms.CheckBox()
        Me.drp_EmployeeType = New System.Windows.Forms.ComboBox()
        Me.drp_Designation = New System.Windows.Forms.ComboBox()
        Me.drp_Category = New System.Windows.Forms.ComboBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.chk_RecaluculateAttendance = New System.Windows.Forms.CheckBox()
        Me.lbl_message = New System.Windows.Forms.Label()
        Me.ProgressBar_Calculate = New System.Windows.Forms.ProgressBar()
        Me.btn_GenerateReport = New System.Windows.Forms.Button()
        Me.lnk_SelectAllDepartments = New System.Windows.Forms.LinkLabel()
        Me.lnk_DeSelectAllDepartments = New System.Windows.Forms.LinkLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.drp_Location = New System.Windows.Forms.ComboBox()
        Me.lbl_location = New System.Windows.Forms.Label()
        Me.Lbl_EmployeeType = New System.Windows.Forms.Label()
        Me.Lbl_EmployeeDesignation = New System.Windows.Forms.Label()
        Me.chk_Exact = New System.Windows.Forms.CheckBox()
        Me.txt_EmployeeName = New System.Windows.Forms.TextBox()
        Me.Lbl_EmployeeCategory = New System.Windows.Forms.Label()
        Me.Lbl_EmployeeName = New System.Windows.Forms.Label()
        Me.txt_EmployeeCode = New System.Windows.Forms.TextBox()
        Me.Lbl_EmployeeCode = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Chk_Department = New System.Windows.Forms.CheckBox()
        Me.lst_Department = New System.Windows.Forms.ListBox()
        Me.msktxt_BeginTime = New System.Windows.Forms.MaskedTextBox()
        Me.lbl_format = New System.Windows.Forms.Label()
        Me.lbl_time = New System.Windows.Forms.Label()
        Me.lbl_status = New System.Windows.Forms.Label()
        Me.drp_status = New System.Windows.Forms.ComboBox()
        Me.drp_ReportType1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmb_days = New System.Windows.Forms.ComboBox()
        Me.drp_approvedFilter = New System.Windows.Forms.ComboBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.rdo_DeselectAllCompanies = New System.Windows.Forms.RadioButton()
        Me.rdo_SelectAllCompanies = New System.Windows.Forms.RadioButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.rdo_SelectAllDepartments = New System.Windows.Forms.RadioButton()
        Me.rdo_DeselectAllDepartments = New System.Windows.Forms.RadioButton()
        Me.chk_ShowCompanyLogo = New System.Windows.Forms.CheckBox()
        Me.CanteenLabel1 = New System.Windows.Forms.Label()
        Me.CanteenTextBox1 = New System.Windows.Forms.TextBox()
        Me.CanteenLabel2 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'drp_ReportType
        '
        Me.drp_ReportType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_ReportType.FormattingEnabled = True
        Me.drp_ReportType.Items.AddRange(New Object() {"in", "out"})
        Me.drp_ReportType.Location = New System.Drawing.Point(557, 58)
        Me.drp_ReportType.Name = "drp_ReportType"
        Me.drp_ReportType.Size = New System.Drawing.Size(79, 21)
        Me.drp_ReportType.TabIndex = 4
        Me.drp_ReportType.Visible = False
        '
        'Dtp_Todate
        '
        Me.Dtp_Todate.CustomFormat = "dd MMM yyyy"
        Me.Dtp_Todate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp_Todate.Location = New System.Drawing.Point(235, 61)
        Me.Dtp_Todate.Name = "Dtp_Todate"
        Me.Dtp_Todate.Size = New System.Drawing.Size(88, 20)
        Me.Dtp_Todate.TabIndex = 2
        '
        'lbl_todate
        '
        Me.lbl_todate.AutoSize = True
        Me.lbl_todate.Location = New System.Drawing.Point(180, 65)
        Me.lbl_todate.Name = "lbl_todate"
        Me.lbl_todate.Size = New System.Drawing.Size(46, 13)
        Me.lbl_todate.TabIndex = 124
        Me.lbl_todate.Text = "To Date"
        '
        'Dtp_FromDate
        '
        Me.Dtp_FromDate.CustomFormat = "dd MMM yyyy"
        Me.Dtp_FromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp_FromDate.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Dtp_FromDate.Location = New System.Drawing.Point(88, 60)
        Me.Dtp_FromDate.Name = "Dtp_FromDate"
        Me.Dtp_FromDate.Size = New System.Drawing.Size(90, 20)
        Me.Dtp_FromDate.TabIndex = 1
        '
        'lbl_fromdate
        '
        Me.lbl_fromdate.AutoSize = True
        Me.lbl_fromdate.Location = New System.Drawing.Point(24, 64)
        Me.lbl_fromdate.Name = "lbl_fromdate"
        Me.lbl_fromdate.Size = New System.Drawing.Size(56, 13)
        Me.lbl_fromdate.TabIndex = 123
        Me.lbl_fromdate.Text = "From Date"
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(589, 15)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 20
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'lst_Company
        '
        Me.lst_Company.Enabled = False
        Me.lst_Company.FormattingEnabled = True
        Me.lst_Company.Location = New System.Drawing.Point(371, 121)
        Me.lst_Company.Name = "lst_Company"
        Me.lst_Company.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lst_Company.Size = New System.Drawing.Size(137, 147)
        Me.lst_Company.TabIndex = 14
        '
        'lnk_SelectAllCompanies
        '
        Me.lnk_SelectAllCompanies.AutoSize = True
        Me.lnk_SelectAllCompanies.Enabled = False
        Me.lnk_SelectAllCompanies.Location = New System.Drawing.Point(319, 4)
        Me.lnk_SelectAllCompanies.Name = "lnk_SelectAllCompanies"
        Me.lnk_SelectAllCompanies.Size = New System.Drawing.Size(51, 13)
        Me.lnk_SelectAllCompanies.TabIndex = 14
        Me.lnk_SelectAllCompanies.TabStop = True
        Me.lnk_SelectAllCompanies.Text = "Select All"
        Me.lnk_SelectAllCompanies.Visible = False
        '
        'lnk_DeselectAllCompanies
        '
        Me.lnk_DeselectAllCompanies.AutoSize = True
        Me.lnk_DeselectAllCompanies.Enabled = False
        Me.lnk_DeselectAllCompanies.Location = New System.Drawing.Point(376, 4)
        Me.lnk_DeselectAllCompanies.Name = "lnk_DeselectAllCompanies"
        Me.lnk_DeselectAllCompanies.Size = New System.Drawing.Size(63, 13)
        Me.lnk_DeselectAllCompanies.TabIndex = 15
        Me.lnk_DeselectAllCompanies.TabStop = True
        Me.lnk_DeselectAllCompanies.Text = "Deselect All"
        Me.lnk_DeselectAllCompanies.Visible = False
        '
        'Chk_Company
        '
        Me.Chk_Company.AutoSize = True
        Me.Chk_Company.Location = New System.Drawing.Point(371, 98)
        Me.Chk_Company.Name = "Chk_Company"
        Me.Chk_Company.Size = New System.Drawing.Size(95, 17)
        Me.Chk_Company.TabIndex = 6
        Me.Chk_Company.Text = "Filter Company"
        Me.Chk_Company.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.CanteenLabel2)
        Me.Panel1.Controls.Add(Me.CanteenTextBox1)
        Me.Panel1.Controls.Add(Me.CanteenLabel1)
        Me.Panel1.Controls.Add(Me.lbl_ReportName)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(700, 45)
        Me.Panel1.TabIndex = 108
        '
        'lbl_ReportName
        '
        Me.lbl_ReportName.AutoSize = True
        Me.lbl_ReportName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ReportName.Location = New System.Drawing.Point(13, 18)
        Me.lbl_ReportName.Name = "lbl_ReportName"
        Me.lbl_ReportName.Size = New System.Drawing.Size(93, 13)
        Me.lbl_ReportName.TabIndex = 0
        Me.lbl_ReportName.Text = "Random Check"
        '
        'chk_FilterEmployee
        '
        Me.chk_FilterEmployee.AutoSize = True
        Me.chk_FilterEmployee.Location = New System.Drawing.Point(13, 0)
        Me.chk_FilterEmployee.Name = "chk_FilterEmployee"
        Me.chk_FilterEmployee.Size = New System.Drawing.Size(97, 17)
        Me.chk_FilterEmployee.TabIndex = 5
        Me.chk_FilterEmployee.Text = "Filter Employee"
        Me.chk_FilterEmployee.UseVisualStyleBackColor = True
        '
        'drp_EmployeeType
        '
        Me.drp_EmployeeType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_EmployeeType.FormattingEnabled = True
        Me.drp_EmployeeType.Location = New System.Drawing.Point(133, 155)
        Me.drp_EmployeeType.Name = "drp_EmployeeType"
        Me.drp_EmployeeType.Size = New System.Drawing.Size(189, 21)
        Me.drp_EmployeeType.TabIndex = 13
        '
        'drp_Designation
        '
        Me.drp_Designation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Designation.FormattingEnabled = True
        Me.drp_Designation.Location = New System.Drawing.Point(134, 102)
        Me.drp_Designation.Name = "drp_Designation"
        Me.drp_Designation.Size = New System.Drawing.Size(189, 21)
        Me.drp_Designation.TabIndex = 12
        '
        'drp_Category
        '
        Me.drp_Category.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Category.FormattingEnabled = True
        Me.drp_Category.Location = New System.Drawing.Point(133, 77)
        Me.drp_Category.Name = "drp_Category"
        Me.drp_Category.Size = New System.Drawing.Size(189, 21)
        Me.drp_Category.TabIndex = 11
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.chk_RecaluculateAttendance)
        Me.Panel4.Controls.Add(Me.lbl_message)
        Me.Panel4.Controls.Add(Me.ProgressBar_Calculate)
        Me.Panel4.Controls.Add(Me.btn_Close)
        Me.Panel4.Controls.Add(Me.btn_GenerateReport)
        Me.Panel4.Controls.Add(Me.lnk_SelectAllCompanies)
        Me.Panel4.Controls.Add(Me.lnk_SelectAllDepartments)
        Me.Panel4.Controls.Add(Me.lnk_DeselectAllCompanies)
        Me.Panel4.Controls.Add(Me.lnk_DeSelectAllDepartments)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(700, 50)
        Me.Panel4.TabIndex = 0
        '
        'chk_RecaluculateAttendance
        '
        Me.chk_RecaluculateAttendance.AutoSize = True
        Me.chk_RecaluculateAttendance.Location = New System.Drawing.Point(9, 3)
        Me.chk_RecaluculateAttendance.Name = "chk_RecaluculateAttendance"
        Me.chk_RecaluculateAttendance.Size = New System.Drawing.Size(141, 17)
        Me.chk_RecaluculateAttendance.TabIndex = 33
        Me.chk_RecaluculateAttendance.Text = "Recalculate Attendance"
        Me.chk_RecaluculateAttendance.UseVisualStyleBackColor = True
        Me.chk_RecaluculateAttendance.Visible = False
        '
        'lbl_message
        '
        Me.lbl_message.AutoSize = True
        Me.lbl_message.Location = New System.Drawing.Point(153, 25)
        Me.lbl_message.Name = "lbl_message"
        Me.lbl_message.Size = New System.Drawing.Size(130, 13)
        Me.lbl_message.TabIndex = 32
        Me.lbl_message.Text = "Retriving AttendanceLogs"
        Me.lbl_message.Visible = False
        '
        'ProgressBar_Calculate
        '
        Me.ProgressBar_Calculate.Location = New System.Drawing.Point(7, 22)
        Me.ProgressBar_Calculate.Name = "ProgressBar_Calculate"
        Me.ProgressBar_Calculate.Size = New System.Drawing.Size(139, 16)
        Me.ProgressBar_Calculate.TabIndex = 31
        Me.ProgressBar_Calculate.Visible = False
        '
        'btn_GenerateReport
        '
        Me.btn_GenerateReport.Location = New System.Drawing.Point(509, 15)
        Me.btn_GenerateReport.Name = "btn_GenerateReport"
        Me.btn_GenerateReport.Size = New System.Drawing.Size(75, 23)
        Me.btn_GenerateReport.TabIndex = 19
        Me.btn_GenerateReport.Text = "Generate"
        Me.btn_GenerateReport.UseVisualStyleBackColor = True
        '
        'lnk_SelectAllDepartments
        '
        Me.lnk_SelectAllDepartments.AutoSize = True
        Me.lnk_SelectAllDepartments.Enabled = False
        Me.lnk_SelectAllDepartments.Location = New System.Drawing.Point(465, 4)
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
        Me.lnk_DeSelectAllDepartments.Location = New System.Drawing.Point(522, 4)
        Me.lnk_DeSelectAllDepartments.Name = "lnk_DeSelectAllDepartments"
        Me.lnk_DeSelectAllDepartments.Size = New System.Drawing.Size(63, 13)
        Me.lnk_DeSelectAllDepartments.TabIndex = 18
        Me.lnk_DeSelectAllDepartments.TabStop = True
        Me.lnk_DeSelectAllDepartments.Text = "Deselect All"
        Me.lnk_DeSelectAllDepartments.Visible = False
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
        Me.GroupBox1.Location = New System.Drawing.Point(18, 94)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(336, 190)
        Me.GroupBox1.TabIndex = 110
        Me.GroupBox1.TabStop = False
        '
        'drp_Location
        '
        Me.drp_Location.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Location.FormattingEnabled = True
        Me.drp_Location.Location = New System.Drawing.Point(132, 128)
        Me.drp_Location.Name = "drp_Location"
        Me.drp_Location.Size = New System.Drawing.Size(191, 21)
        Me.drp_Location.TabIndex = 63
        '
        'lbl_location
        '
        Me.lbl_location.AutoSize = True
        Me.lbl_location.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_location.Location = New System.Drawing.Point(9, 132)
        Me.lbl_location.Name = "lbl_location"
        Me.lbl_location.Size = New System.Drawing.Size(97, 13)
        Me.lbl_location.TabIndex = 64
        Me.lbl_location.Text = "Employee Location"
        '
        'Lbl_EmployeeType
        '
        Me.Lbl_EmployeeType.AutoSize = True
        Me.Lbl_EmployeeType.Location = New System.Drawing.Point(10, 157)
        Me.Lbl_EmployeeType.Name = "Lbl_EmployeeType"
        Me.Lbl_EmployeeType.Size = New System.Drawing.Size(80, 13)
        Me.Lbl_EmployeeType.TabIndex = 23
        Me.Lbl_EmployeeType.Text = "Employee Type"
        '
        'Lbl_EmployeeDesignation
        '
        Me.Lbl_EmployeeDesignation.AutoSize = True
        Me.Lbl_EmployeeDesignation.Location = New System.Drawing.Point(9, 105)
        Me.Lbl_EmployeeDesignation.Name = "Lbl_EmployeeDesignation"
        Me.Lbl_EmployeeDesignation.Size = New System.Drawing.Size(112, 13)
        Me.Lbl_EmployeeDesignation.TabIndex = 24
        Me.Lbl_EmployeeDesignation.Text = "Employee Designation"
        '
        'chk_Exact
        '
        Me.chk_Exact.AutoSize = True
        Me.chk_Exact.Location = New System.Drawing.Point(269, 26)
        Me.chk_Exact.Name = "chk_Exact"
        Me.chk_Exact.Size = New System.Drawing.Size(53, 17)
        Me.chk_Exact.TabIndex = 9
        Me.chk_Exact.Text = "Exact"
        Me.chk_Exact.UseVisualStyleBackColor = True
        '
        'txt_EmployeeName
        '
        Me.txt_EmployeeName.Location = New System.Drawing.Point(133, 49)
        Me.txt_EmployeeName.Name = "txt_EmployeeName"
        Me.txt_EmployeeName.Size = New System.Drawing.Size(189, 20)
        Me.txt_EmployeeName.TabIndex = 10
        '
        'Lbl_EmployeeCategory
        '
        Me.Lbl_EmployeeCategory.AutoSize = True
        Me.Lbl_EmployeeCategory.Location = New System.Drawing.Point(9, 79)
        Me.Lbl_EmployeeCategory.Name = "Lbl_EmployeeCategory"
        Me.Lbl_EmployeeCategory.Size = New System.Drawing.Size(98, 13)
        Me.Lbl_EmployeeCategory.TabIndex = 22
        Me.Lbl_EmployeeCategory.Text = "Employee Category"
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
        Me.txt_EmployeeCode.Size = New System.Drawing.Size(130, 20)
        Me.txt_EmployeeCode.TabIndex = 8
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
        Me.Panel2.Location = New System.Drawing.Point(0, 313)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(700, 50)
        Me.Panel2.TabIndex = 109
        '
        'Chk_Department
        '
        Me.Chk_Department.AutoSize = True
        Me.Chk_Department.Location = New System.Drawing.Point(522, 98)
        Me.Chk_Department.Name = "Chk_Department"
        Me.Chk_Department.Size = New System.Drawing.Size(106, 17)
        Me.Chk_Department.TabIndex = 7
        Me.Chk_Department.Text = "Filter Department"
        Me.Chk_Department.UseVisualStyleBackColor = True
        '
        'lst_Department
        '
        Me.lst_Department.Enabled = False
        Me.lst_Department.FormattingEnabled = True
        Me.lst_Department.Location = New System.Drawing.Point(522, 121)
        Me.lst_Department.Name = "lst_Department"
        Me.lst_Department.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lst_Department.Size = New System.Drawing.Size(138, 147)
        Me.lst_Department.TabIndex = 16
        '
        'msktxt_BeginTime
        '
        Me.msktxt_BeginTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.msktxt_BeginTime.Location = New System.Drawing.Point(415, 60)
        Me.msktxt_BeginTime.Mask = "00:00"
        Me.msktxt_BeginTime.Name = "msktxt_BeginTime"
        Me.msktxt_BeginTime.Size = New System.Drawing.Size(34, 20)
        Me.msktxt_BeginTime.TabIndex = 3
        Me.msktxt_BeginTime.Visible = False
        '
        'lbl_format
        '
        Me.lbl_format.AutoSize = True
        Me.lbl_format.Location = New System.Drawing.Point(453, 62)
        Me.lbl_format.Name = "lbl_format"
        Me.lbl_format.Size = New System.Drawing.Size(88, 13)
        Me.lbl_format.TabIndex = 134
        Me.lbl_format.Text = "HH:MM 24 hr fmt"
        Me.lbl_format.Visible = False
        '
        'lbl_time
        '
        Me.lbl_time.AutoSize = True
        Me.lbl_time.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_time.Location = New System.Drawing.Point(373, 65)
        Me.lbl_time.Name = "lbl_time"
        Me.lbl_time.Size = New System.Drawing.Size(30, 13)
        Me.lbl_time.TabIndex = 133
        Me.lbl_time.Text = "Time"
        Me.lbl_time.Visible = False
        '
        'lbl_status
        '
        Me.lbl_status.AutoSize = True
        Me.lbl_status.Location = New System.Drawing.Point(21, 64)
        Me.lbl_status.Name = "lbl_status"
        Me.lbl_status.Size = New System.Drawing.Size(37, 13)
        Me.lbl_status.TabIndex = 135
        Me.lbl_status.Text = "Status"
        Me.lbl_status.Visible = False
        '
        'drp_status
        '
        Me.drp_status.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_status.FormattingEnabled = True
        Me.drp_status.Items.AddRange(New Object() {"Working", "Resigned"})
        Me.drp_status.Location = New System.Drawing.Point(88, 60)
        Me.drp_status.Name = "drp_status"
        Me.drp_status.Size = New System.Drawing.Size(90, 21)
        Me.drp_status.TabIndex = 136
        Me.drp_status.Visible = False
        '
        'drp_ReportType1
        '
        Me.drp_ReportType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_ReportType1.FormattingEnabled = True
        Me.drp_ReportType1.Items.AddRange(New Object() {"Absent", "Late Coming", "Early Going"})
        Me.drp_ReportType1.Location = New System.Drawing.Point(346, 58)
        Me.drp_ReportType1.Name = "drp_ReportType1"
        Me.drp_ReportType1.Size = New System.Drawing.Size(92, 21)
        Me.drp_ReportType1.TabIndex = 41
        Me.drp_ReportType1.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(438, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(146, 13)
        Me.Label1.TabIndex = 137
        Me.Label1.Text = "No of Continous Absent Days"
        Me.Label1.Visible = False
        '
        'cmb_days
        '
        Me.cmb_days.DisplayMember = "15"
        Me.cmb_days.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_days.FormattingEnabled = True
        Me.cmb_days.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.cmb_days.Location = New System.Drawing.Point(613, 59)
        Me.cmb_days.Name = "cmb_days"
        Me.cmb_days.Size = New System.Drawing.Size(46, 21)
        Me.cmb_days.TabIndex = 138
        Me.cmb_days.Visible = False
        '
        'drp_approvedFilter
        '
        Me.drp_approvedFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_approvedFilter.FormattingEnabled = True
        Me.drp_approvedFilter.Items.AddRange(New Object() {"All", "Approved", "Not Approved"})
        Me.drp_approvedFilter.Location = New System.Drawing.Point(371, 58)
        Me.drp_approvedFilter.Name = "drp_approvedFilter"
        Me.drp_approvedFilter.Size = New System.Drawing.Size(92, 21)
        Me.drp_approvedFilter.TabIndex = 42
        Me.drp_approvedFilter.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.rdo_DeselectAllCompanies)
        Me.Panel3.Controls.Add(Me.rdo_SelectAllCompanies)
        Me.Panel3.Location = New System.Drawing.Point(358, 272)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(164, 26)
        Me.Panel3.TabIndex = 156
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
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.rdo_SelectAllDepartments)
        Me.Panel5.Controls.Add(Me.rdo_DeselectAllDepartments)
        Me.Panel5.Location = New System.Drawing.Point(525, 272)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(172, 23)
        Me.Panel5.TabIndex = 157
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
        'chk_ShowCompanyLogo
        '
        Me.chk_ShowCompanyLogo.AutoSize = True
        Me.chk_ShowCompanyLogo.Checked = True
        Me.chk_ShowCompanyLogo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_ShowCompanyLogo.Location = New System.Drawing.Point(17, 291)
        Me.chk_ShowCompanyLogo.Name = "chk_ShowCompanyLogo"
        Me.chk_ShowCompanyLogo.Size = New System.Drawing.Size(127, 17)
        Me.chk_ShowCompanyLogo.TabIndex = 161
        Me.chk_ShowCompanyLogo.Text = "Show Company Logo"
        Me.chk_ShowCompanyLogo.UseVisualStyleBackColor = True
        '
        'CanteenLabel1
        '
        Me.CanteenLabel1.AutoSize = True
        Me.CanteenLabel1.Location = New System.Drawing.Point(449, 16)
        Me.CanteenLabel1.Name = "CanteenLabel1"
        Me.CanteenLabel1.Size = New System.Drawing.Size(134, 13)
        Me.CanteenLabel1.TabIndex = 1
        Me.CanteenLabel1.Text = "Minimum Punch Difference"
        Me.CanteenLabel1.Visible = False
        '
        'CanteenTextBox1
        '
        Me.CanteenTextBox1.Location = New System.Drawing.Point(585, 13)
        Me.CanteenTextBox1.Name = "CanteenTextBox1"
        Me.CanteenTextBox1.Size = New System.Drawing.Size(43, 20)
        Me.CanteenTextBox1.TabIndex = 2
        Me.CanteenTextBox1.Text = "0"
        Me.CanteenTextBox1.Visible = False
        '
        'CanteenLabel2
        '
        Me.CanteenLabel2.AutoSize = True
        Me.CanteenLabel2.Location = New System.Drawing.Point(631, 16)
        Me.CanteenLabel2.Name = "CanteenLabel2"
        Me.CanteenLabel2.Size = New System.Drawing.Size(49, 13)
        Me.CanteenLabel2.TabIndex = 3
        Me.CanteenLabel2.Text = "Seconds"
        Me.CanteenLabel2.Visible = False
        '
        'frmReportFilter3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(700, 363)
        Me.Controls.Add(Me.chk_ShowCompanyLogo)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.drp_approvedFilter)
        Me.Controls.Add(Me.drp_ReportType1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl_format)
        Me.Controls.Add(Me.msktxt_BeginTime)
        Me.Controls.Add(Me.lbl_time)
        Me.Controls.Add(Me.Chk_Department)
        Me.Controls.Add(Me.lst_Department)
        Me.Controls.Add(Me.drp_ReportType)
        Me.Controls.Add(Me.Dtp_Todate)
        Me.Controls.Add(Me.lbl_todate)
        Me.Controls.Add(Me.lst_Company)
        Me.Controls.Add(Me.Chk_Company)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Dtp_FromDate)
        Me.Controls.Add(Me.drp_status)
        Me.Controls.Add(Me.lbl_fromdate)
        Me.Controls.Add(Me.lbl_status)
        Me.Controls.Add(Me.cmb_days)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReportFilter3"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmReportfilter3"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CanteenLabel2 As System.Windows.Forms.Label
    Friend WithEvents CanteenTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CanteenLabel1 As System.Windows.Forms.Label
End Class
