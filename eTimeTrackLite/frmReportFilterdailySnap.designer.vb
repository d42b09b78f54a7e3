<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportFilterdailySnap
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.drp_Grouptype = New System.Windows.Forms.ComboBox
        Me.lbl_ReportName = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.chk_RecalculateAttendance = New System.Windows.Forms.CheckBox
        Me.lbl_message = New System.Windows.Forms.Label
        Me.ProgressBar_Calculate = New System.Windows.Forms.ProgressBar
        Me.btn_Close = New System.Windows.Forms.Button
        Me.btn_GenerateReport = New System.Windows.Forms.Button
        Me.lnk_DeselectAllCompanies = New System.Windows.Forms.LinkLabel
        Me.lnk_SelectAllCompanies = New System.Windows.Forms.LinkLabel
        Me.lnk_SelectAllDepartments = New System.Windows.Forms.LinkLabel
        Me.lnk_DeSelectAllDepartments = New System.Windows.Forms.LinkLabel
        Me.drp_ReportType = New System.Windows.Forms.ComboBox
        Me.Chk_SelectStatus = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.drp_Location = New System.Windows.Forms.ComboBox
        Me.lbl_location = New System.Windows.Forms.Label
        Me.chk_FilterEmployee = New System.Windows.Forms.CheckBox
        Me.drp_EmployeeType = New System.Windows.Forms.ComboBox
        Me.drp_Designation = New System.Windows.Forms.ComboBox
        Me.drp_Category = New System.Windows.Forms.ComboBox
        Me.Lbl_EmployeeType = New System.Windows.Forms.Label
        Me.Lbl_EmployeeDesignation = New System.Windows.Forms.Label
        Me.chk_Exact = New System.Windows.Forms.CheckBox
        Me.txt_EmployeeName = New System.Windows.Forms.TextBox
        Me.Lbl_EmployeeCategory = New System.Windows.Forms.Label
        Me.Lbl_EmployeeName = New System.Windows.Forms.Label
        Me.txt_EmployeeCode = New System.Windows.Forms.TextBox
        Me.Lbl_EmployeeCode = New System.Windows.Forms.Label
        Me.Lst_Status = New System.Windows.Forms.ListBox
        Me.Dtp_Todate = New System.Windows.Forms.DateTimePicker
        Me.Dtp_FromDate = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lst_Shift = New System.Windows.Forms.ListBox
        Me.lst_Department = New System.Windows.Forms.ListBox
        Me.lst_Company = New System.Windows.Forms.ListBox
        Me.Chk_Company = New System.Windows.Forms.CheckBox
        Me.Chk_Department = New System.Windows.Forms.CheckBox
        Me.Chk_Shift = New System.Windows.Forms.CheckBox
        Me.lnk_SelectAllShifts = New System.Windows.Forms.LinkLabel
        Me.lnk_DeSelectAllShifts = New System.Windows.Forms.LinkLabel
        Me.lnk_SelectAllStatus = New System.Windows.Forms.LinkLabel
        Me.lnk_DESelectAllStatus = New System.Windows.Forms.LinkLabel
        Me.chk_showContactNO = New System.Windows.Forms.CheckBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.rdo_DeselectAllCompanies = New System.Windows.Forms.RadioButton
        Me.rdo_SelectAllCompanies = New System.Windows.Forms.RadioButton
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.rdo_SelectAllDepartments = New System.Windows.Forms.RadioButton
        Me.rdo_DeselectAllDepartments = New System.Windows.Forms.RadioButton
        Me.msktxt_EndTime = New System.Windows.Forms.MaskedTextBox
        Me.msktxt_BeginTime = New System.Windows.Forms.MaskedTextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.chk_ShowCompanyLogo = New System.Windows.Forms.CheckBox
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.drp_Grouptype)
        Me.Panel1.Controls.Add(Me.lbl_ReportName)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(522, 45)
        Me.Panel1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(323, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "Group By"
        '
        'drp_Grouptype
        '
        Me.drp_Grouptype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Grouptype.FormattingEnabled = True
        Me.drp_Grouptype.Items.AddRange(New Object() {"Department Wise", "Grade Wise", "Team Wise", "Category Wise", "Employement Type Wise", "Location Wise", "Designation Wise"})
        Me.drp_Grouptype.Location = New System.Drawing.Point(380, 12)
        Me.drp_Grouptype.Name = "drp_Grouptype"
        Me.drp_Grouptype.Size = New System.Drawing.Size(130, 21)
        Me.drp_Grouptype.TabIndex = 4
        '
        'lbl_ReportName
        '
        Me.lbl_ReportName.AutoSize = True
        Me.lbl_ReportName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ReportName.Location = New System.Drawing.Point(15, 15)
        Me.lbl_ReportName.Name = "lbl_ReportName"
        Me.lbl_ReportName.Size = New System.Drawing.Size(152, 13)
        Me.lbl_ReportName.TabIndex = 0
        Me.lbl_ReportName.Text = "Daily Attendance Reports"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 571)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(522, 50)
        Me.Panel2.TabIndex = 19
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel4.Controls.Add(Me.chk_RecalculateAttendance)
        Me.Panel4.Controls.Add(Me.lbl_message)
        Me.Panel4.Controls.Add(Me.ProgressBar_Calculate)
        Me.Panel4.Controls.Add(Me.btn_Close)
        Me.Panel4.Controls.Add(Me.btn_GenerateReport)
        Me.Panel4.Controls.Add(Me.lnk_DeselectAllCompanies)
        Me.Panel4.Controls.Add(Me.lnk_SelectAllCompanies)
        Me.Panel4.Controls.Add(Me.lnk_SelectAllDepartments)
        Me.Panel4.Controls.Add(Me.lnk_DeSelectAllDepartments)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(522, 50)
        Me.Panel4.TabIndex = 0
        '
        'chk_RecalculateAttendance
        '
        Me.chk_RecalculateAttendance.AutoSize = True
        Me.chk_RecalculateAttendance.Location = New System.Drawing.Point(20, 7)
        Me.chk_RecalculateAttendance.Name = "chk_RecalculateAttendance"
        Me.chk_RecalculateAttendance.Size = New System.Drawing.Size(141, 17)
        Me.chk_RecalculateAttendance.TabIndex = 31
        Me.chk_RecalculateAttendance.Text = "Recalculate Attendance"
        Me.chk_RecalculateAttendance.UseVisualStyleBackColor = True
        Me.chk_RecalculateAttendance.Visible = False
        '
        'lbl_message
        '
        Me.lbl_message.AutoSize = True
        Me.lbl_message.Location = New System.Drawing.Point(165, 28)
        Me.lbl_message.Name = "lbl_message"
        Me.lbl_message.Size = New System.Drawing.Size(130, 13)
        Me.lbl_message.TabIndex = 30
        Me.lbl_message.Text = "Retriving AttendanceLogs"
        Me.lbl_message.Visible = False
        '
        'ProgressBar_Calculate
        '
        Me.ProgressBar_Calculate.Location = New System.Drawing.Point(20, 27)
        Me.ProgressBar_Calculate.Name = "ProgressBar_Calculate"
        Me.ProgressBar_Calculate.Size = New System.Drawing.Size(139, 14)
        Me.ProgressBar_Calculate.TabIndex = 29
        Me.ProgressBar_Calculate.Visible = False
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(435, 13)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 28
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btn_GenerateReport
        '
        Me.btn_GenerateReport.Location = New System.Drawing.Point(354, 13)
        Me.btn_GenerateReport.Name = "btn_GenerateReport"
        Me.btn_GenerateReport.Size = New System.Drawing.Size(75, 23)
        Me.btn_GenerateReport.TabIndex = 27
        Me.btn_GenerateReport.Text = "Generate"
        Me.btn_GenerateReport.UseVisualStyleBackColor = True
        '
        'lnk_DeselectAllCompanies
        '
        Me.lnk_DeselectAllCompanies.AutoSize = True
        Me.lnk_DeselectAllCompanies.Enabled = False
        Me.lnk_DeselectAllCompanies.Location = New System.Drawing.Point(77, 7)
        Me.lnk_DeselectAllCompanies.Name = "lnk_DeselectAllCompanies"
        Me.lnk_DeselectAllCompanies.Size = New System.Drawing.Size(63, 13)
        Me.lnk_DeselectAllCompanies.TabIndex = 18
        Me.lnk_DeselectAllCompanies.TabStop = True
        Me.lnk_DeselectAllCompanies.Text = "Deselect All"
        Me.lnk_DeselectAllCompanies.Visible = False
        '
        'lnk_SelectAllCompanies
        '
        Me.lnk_SelectAllCompanies.AutoSize = True
        Me.lnk_SelectAllCompanies.Enabled = False
        Me.lnk_SelectAllCompanies.Location = New System.Drawing.Point(21, 7)
        Me.lnk_SelectAllCompanies.Name = "lnk_SelectAllCompanies"
        Me.lnk_SelectAllCompanies.Size = New System.Drawing.Size(51, 13)
        Me.lnk_SelectAllCompanies.TabIndex = 17
        Me.lnk_SelectAllCompanies.TabStop = True
        Me.lnk_SelectAllCompanies.Text = "Select All"
        Me.lnk_SelectAllCompanies.Visible = False
        '
        'lnk_SelectAllDepartments
        '
        Me.lnk_SelectAllDepartments.AutoSize = True
        Me.lnk_SelectAllDepartments.Enabled = False
        Me.lnk_SelectAllDepartments.Location = New System.Drawing.Point(190, 7)
        Me.lnk_SelectAllDepartments.Name = "lnk_SelectAllDepartments"
        Me.lnk_SelectAllDepartments.Size = New System.Drawing.Size(51, 13)
        Me.lnk_SelectAllDepartments.TabIndex = 21
        Me.lnk_SelectAllDepartments.TabStop = True
        Me.lnk_SelectAllDepartments.Text = "Select All"
        Me.lnk_SelectAllDepartments.Visible = False
        '
        'lnk_DeSelectAllDepartments
        '
        Me.lnk_DeSelectAllDepartments.AutoSize = True
        Me.lnk_DeSelectAllDepartments.Enabled = False
        Me.lnk_DeSelectAllDepartments.Location = New System.Drawing.Point(246, 7)
        Me.lnk_DeSelectAllDepartments.Name = "lnk_DeSelectAllDepartments"
        Me.lnk_DeSelectAllDepartments.Size = New System.Drawing.Size(63, 13)
        Me.lnk_DeSelectAllDepartments.TabIndex = 22
        Me.lnk_DeSelectAllDepartments.TabStop = True
        Me.lnk_DeSelectAllDepartments.Text = "Deselect All"
        Me.lnk_DeSelectAllDepartments.Visible = False
        '
        'drp_ReportType
        '
        Me.drp_ReportType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_ReportType.FormattingEnabled = True
        Me.drp_ReportType.Items.AddRange(New Object() {"All", "Punched", "Not Punched", "Direction-In", "Direction-Out"})
        Me.drp_ReportType.Location = New System.Drawing.Point(354, 54)
        Me.drp_ReportType.Name = "drp_ReportType"
        Me.drp_ReportType.Size = New System.Drawing.Size(156, 21)
        Me.drp_ReportType.TabIndex = 3
        '
        'Chk_SelectStatus
        '
        Me.Chk_SelectStatus.AutoSize = True
        Me.Chk_SelectStatus.Location = New System.Drawing.Point(354, 94)
        Me.Chk_SelectStatus.Name = "Chk_SelectStatus"
        Me.Chk_SelectStatus.Size = New System.Drawing.Size(89, 17)
        Me.Chk_SelectStatus.TabIndex = 11
        Me.Chk_SelectStatus.Text = "Select Status"
        Me.Chk_SelectStatus.UseVisualStyleBackColor = True
        Me.Chk_SelectStatus.Visible = False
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
        Me.GroupBox1.Location = New System.Drawing.Point(21, 125)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(318, 186)
        Me.GroupBox1.TabIndex = 36
        Me.GroupBox1.TabStop = False
        '
        'drp_Location
        '
        Me.drp_Location.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Location.FormattingEnabled = True
        Me.drp_Location.Location = New System.Drawing.Point(132, 127)
        Me.drp_Location.Name = "drp_Location"
        Me.drp_Location.Size = New System.Drawing.Size(169, 21)
        Me.drp_Location.TabIndex = 61
        '
        'lbl_location
        '
        Me.lbl_location.AutoSize = True
        Me.lbl_location.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_location.Location = New System.Drawing.Point(9, 131)
        Me.lbl_location.Name = "lbl_location"
        Me.lbl_location.Size = New System.Drawing.Size(97, 13)
        Me.lbl_location.TabIndex = 62
        Me.lbl_location.Text = "Employee Location"
        '
        'chk_FilterEmployee
        '
        Me.chk_FilterEmployee.AutoSize = True
        Me.chk_FilterEmployee.Location = New System.Drawing.Point(17, 1)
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
        Me.drp_EmployeeType.Location = New System.Drawing.Point(133, 155)
        Me.drp_EmployeeType.Name = "drp_EmployeeType"
        Me.drp_EmployeeType.Size = New System.Drawing.Size(169, 21)
        Me.drp_EmployeeType.TabIndex = 10
        '
        'drp_Designation
        '
        Me.drp_Designation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Designation.FormattingEnabled = True
        Me.drp_Designation.Location = New System.Drawing.Point(133, 99)
        Me.drp_Designation.Name = "drp_Designation"
        Me.drp_Designation.Size = New System.Drawing.Size(169, 21)
        Me.drp_Designation.TabIndex = 9
        '
        'drp_Category
        '
        Me.drp_Category.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Category.FormattingEnabled = True
        Me.drp_Category.Location = New System.Drawing.Point(133, 70)
        Me.drp_Category.Name = "drp_Category"
        Me.drp_Category.Size = New System.Drawing.Size(169, 21)
        Me.drp_Category.TabIndex = 8
        '
        'Lbl_EmployeeType
        '
        Me.Lbl_EmployeeType.AutoSize = True
        Me.Lbl_EmployeeType.Location = New System.Drawing.Point(10, 158)
        Me.Lbl_EmployeeType.Name = "Lbl_EmployeeType"
        Me.Lbl_EmployeeType.Size = New System.Drawing.Size(80, 13)
        Me.Lbl_EmployeeType.TabIndex = 23
        Me.Lbl_EmployeeType.Text = "Employee Type"
        '
        'Lbl_EmployeeDesignation
        '
        Me.Lbl_EmployeeDesignation.AutoSize = True
        Me.Lbl_EmployeeDesignation.Location = New System.Drawing.Point(10, 102)
        Me.Lbl_EmployeeDesignation.Name = "Lbl_EmployeeDesignation"
        Me.Lbl_EmployeeDesignation.Size = New System.Drawing.Size(112, 13)
        Me.Lbl_EmployeeDesignation.TabIndex = 24
        Me.Lbl_EmployeeDesignation.Text = "Employee Designation"
        '
        'chk_Exact
        '
        Me.chk_Exact.AutoSize = True
        Me.chk_Exact.Location = New System.Drawing.Point(249, 19)
        Me.chk_Exact.Name = "chk_Exact"
        Me.chk_Exact.Size = New System.Drawing.Size(53, 17)
        Me.chk_Exact.TabIndex = 6
        Me.chk_Exact.Text = "Exact"
        Me.chk_Exact.UseVisualStyleBackColor = True
        '
        'txt_EmployeeName
        '
        Me.txt_EmployeeName.Location = New System.Drawing.Point(133, 44)
        Me.txt_EmployeeName.Name = "txt_EmployeeName"
        Me.txt_EmployeeName.Size = New System.Drawing.Size(169, 20)
        Me.txt_EmployeeName.TabIndex = 7
        '
        'Lbl_EmployeeCategory
        '
        Me.Lbl_EmployeeCategory.AutoSize = True
        Me.Lbl_EmployeeCategory.Location = New System.Drawing.Point(10, 74)
        Me.Lbl_EmployeeCategory.Name = "Lbl_EmployeeCategory"
        Me.Lbl_EmployeeCategory.Size = New System.Drawing.Size(98, 13)
        Me.Lbl_EmployeeCategory.TabIndex = 22
        Me.Lbl_EmployeeCategory.Text = "Employee Category"
        '
        'Lbl_EmployeeName
        '
        Me.Lbl_EmployeeName.AutoSize = True
        Me.Lbl_EmployeeName.Location = New System.Drawing.Point(9, 47)
        Me.Lbl_EmployeeName.Name = "Lbl_EmployeeName"
        Me.Lbl_EmployeeName.Size = New System.Drawing.Size(84, 13)
        Me.Lbl_EmployeeName.TabIndex = 3
        Me.Lbl_EmployeeName.Text = "Employee Name"
        '
        'txt_EmployeeCode
        '
        Me.txt_EmployeeCode.Location = New System.Drawing.Point(133, 17)
        Me.txt_EmployeeCode.Name = "txt_EmployeeCode"
        Me.txt_EmployeeCode.Size = New System.Drawing.Size(112, 20)
        Me.txt_EmployeeCode.TabIndex = 5
        '
        'Lbl_EmployeeCode
        '
        Me.Lbl_EmployeeCode.AutoSize = True
        Me.Lbl_EmployeeCode.Location = New System.Drawing.Point(10, 20)
        Me.Lbl_EmployeeCode.Name = "Lbl_EmployeeCode"
        Me.Lbl_EmployeeCode.Size = New System.Drawing.Size(81, 13)
        Me.Lbl_EmployeeCode.TabIndex = 1
        Me.Lbl_EmployeeCode.Text = "Employee Code"
        '
        'Lst_Status
        '
        Me.Lst_Status.Enabled = False
        Me.Lst_Status.FormattingEnabled = True
        Me.Lst_Status.Items.AddRange(New Object() {"Present", "Absent", "Late Coming", "Early Going", "On Leave", "On OutDoor Duty", "Short Worked", "Extra Worked", "Missed Out Punch"})
        Me.Lst_Status.Location = New System.Drawing.Point(354, 117)
        Me.Lst_Status.Name = "Lst_Status"
        Me.Lst_Status.Size = New System.Drawing.Size(136, 134)
        Me.Lst_Status.TabIndex = 12
        Me.Lst_Status.Visible = False
        '
        'Dtp_Todate
        '
        Me.Dtp_Todate.CustomFormat = "dd MMM yyyy"
        Me.Dtp_Todate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp_Todate.Location = New System.Drawing.Point(201, 54)
        Me.Dtp_Todate.Name = "Dtp_Todate"
        Me.Dtp_Todate.Size = New System.Drawing.Size(57, 20)
        Me.Dtp_Todate.TabIndex = 2
        Me.Dtp_Todate.Visible = False
        '
        'Dtp_FromDate
        '
        Me.Dtp_FromDate.CustomFormat = "dd MMM yyyy"
        Me.Dtp_FromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp_FromDate.Location = New System.Drawing.Point(90, 54)
        Me.Dtp_FromDate.Name = "Dtp_FromDate"
        Me.Dtp_FromDate.Size = New System.Drawing.Size(101, 20)
        Me.Dtp_FromDate.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(197, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "To Date"
        Me.Label1.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(21, 57)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 13)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "Select  Date"
        '
        'lst_Shift
        '
        Me.lst_Shift.Enabled = False
        Me.lst_Shift.FormattingEnabled = True
        Me.lst_Shift.Location = New System.Drawing.Point(354, 326)
        Me.lst_Shift.Name = "lst_Shift"
        Me.lst_Shift.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lst_Shift.Size = New System.Drawing.Size(136, 147)
        Me.lst_Shift.TabIndex = 24
        Me.lst_Shift.Visible = False
        '
        'lst_Department
        '
        Me.lst_Department.Enabled = False
        Me.lst_Department.FormattingEnabled = True
        Me.lst_Department.Location = New System.Drawing.Point(189, 354)
        Me.lst_Department.Name = "lst_Department"
        Me.lst_Department.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lst_Department.Size = New System.Drawing.Size(136, 147)
        Me.lst_Department.TabIndex = 20
        '
        'lst_Company
        '
        Me.lst_Company.Enabled = False
        Me.lst_Company.FormattingEnabled = True
        Me.lst_Company.Location = New System.Drawing.Point(24, 354)
        Me.lst_Company.Name = "lst_Company"
        Me.lst_Company.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lst_Company.Size = New System.Drawing.Size(136, 147)
        Me.lst_Company.TabIndex = 16
        '
        'Chk_Company
        '
        Me.Chk_Company.AutoSize = True
        Me.Chk_Company.Location = New System.Drawing.Point(24, 331)
        Me.Chk_Company.Name = "Chk_Company"
        Me.Chk_Company.Size = New System.Drawing.Size(95, 17)
        Me.Chk_Company.TabIndex = 15
        Me.Chk_Company.Text = "Filter Company"
        Me.Chk_Company.UseVisualStyleBackColor = True
        '
        'Chk_Department
        '
        Me.Chk_Department.AutoSize = True
        Me.Chk_Department.Location = New System.Drawing.Point(189, 331)
        Me.Chk_Department.Name = "Chk_Department"
        Me.Chk_Department.Size = New System.Drawing.Size(106, 17)
        Me.Chk_Department.TabIndex = 19
        Me.Chk_Department.Text = "Filter Department"
        Me.Chk_Department.UseVisualStyleBackColor = True
        '
        'Chk_Shift
        '
        Me.Chk_Shift.AutoSize = True
        Me.Chk_Shift.Location = New System.Drawing.Point(354, 303)
        Me.Chk_Shift.Name = "Chk_Shift"
        Me.Chk_Shift.Size = New System.Drawing.Size(72, 17)
        Me.Chk_Shift.TabIndex = 23
        Me.Chk_Shift.Text = "Filter Shift"
        Me.Chk_Shift.UseVisualStyleBackColor = True
        Me.Chk_Shift.Visible = False
        '
        'lnk_SelectAllShifts
        '
        Me.lnk_SelectAllShifts.AutoSize = True
        Me.lnk_SelectAllShifts.Enabled = False
        Me.lnk_SelectAllShifts.Location = New System.Drawing.Point(357, 485)
        Me.lnk_SelectAllShifts.Name = "lnk_SelectAllShifts"
        Me.lnk_SelectAllShifts.Size = New System.Drawing.Size(51, 13)
        Me.lnk_SelectAllShifts.TabIndex = 25
        Me.lnk_SelectAllShifts.TabStop = True
        Me.lnk_SelectAllShifts.Text = "Select All"
        Me.lnk_SelectAllShifts.Visible = False
        '
        'lnk_DeSelectAllShifts
        '
        Me.lnk_DeSelectAllShifts.AutoSize = True
        Me.lnk_DeSelectAllShifts.Enabled = False
        Me.lnk_DeSelectAllShifts.Location = New System.Drawing.Point(413, 485)
        Me.lnk_DeSelectAllShifts.Name = "lnk_DeSelectAllShifts"
        Me.lnk_DeSelectAllShifts.Size = New System.Drawing.Size(63, 13)
        Me.lnk_DeSelectAllShifts.TabIndex = 26
        Me.lnk_DeSelectAllShifts.TabStop = True
        Me.lnk_DeSelectAllShifts.Text = "Deselect All"
        Me.lnk_DeSelectAllShifts.Visible = False
        '
        'lnk_SelectAllStatus
        '
        Me.lnk_SelectAllStatus.AutoSize = True
        Me.lnk_SelectAllStatus.Enabled = False
        Me.lnk_SelectAllStatus.Location = New System.Drawing.Point(350, 252)
        Me.lnk_SelectAllStatus.Name = "lnk_SelectAllStatus"
        Me.lnk_SelectAllStatus.Size = New System.Drawing.Size(51, 13)
        Me.lnk_SelectAllStatus.TabIndex = 13
        Me.lnk_SelectAllStatus.TabStop = True
        Me.lnk_SelectAllStatus.Text = "Select All"
        Me.lnk_SelectAllStatus.Visible = False
        '
        'lnk_DESelectAllStatus
        '
        Me.lnk_DESelectAllStatus.AutoSize = True
        Me.lnk_DESelectAllStatus.Enabled = False
        Me.lnk_DESelectAllStatus.Location = New System.Drawing.Point(407, 252)
        Me.lnk_DESelectAllStatus.Name = "lnk_DESelectAllStatus"
        Me.lnk_DESelectAllStatus.Size = New System.Drawing.Size(63, 13)
        Me.lnk_DESelectAllStatus.TabIndex = 14
        Me.lnk_DESelectAllStatus.TabStop = True
        Me.lnk_DESelectAllStatus.Text = "Deselect All"
        Me.lnk_DESelectAllStatus.Visible = False
        '
        'chk_showContactNO
        '
        Me.chk_showContactNO.AutoSize = True
        Me.chk_showContactNO.Location = New System.Drawing.Point(354, 268)
        Me.chk_showContactNO.Name = "chk_showContactNO"
        Me.chk_showContactNO.Size = New System.Drawing.Size(169, 17)
        Me.chk_showContactNO.TabIndex = 37
        Me.chk_showContactNO.Text = "Show Contact No. in Remarks"
        Me.chk_showContactNO.UseVisualStyleBackColor = True
        Me.chk_showContactNO.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.rdo_DeselectAllCompanies)
        Me.Panel3.Controls.Add(Me.rdo_SelectAllCompanies)
        Me.Panel3.Location = New System.Drawing.Point(7, 509)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(168, 26)
        Me.Panel3.TabIndex = 155
        '
        'rdo_DeselectAllCompanies
        '
        Me.rdo_DeselectAllCompanies.AutoSize = True
        Me.rdo_DeselectAllCompanies.Location = New System.Drawing.Point(75, 3)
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
        Me.rdo_SelectAllCompanies.Location = New System.Drawing.Point(3, 3)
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
        Me.Panel5.Location = New System.Drawing.Point(181, 509)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(172, 23)
        Me.Panel5.TabIndex = 156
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
        'msktxt_EndTime
        '
        Me.msktxt_EndTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.msktxt_EndTime.Location = New System.Drawing.Point(227, 86)
        Me.msktxt_EndTime.Mask = "00:00"
        Me.msktxt_EndTime.Name = "msktxt_EndTime"
        Me.msktxt_EndTime.Size = New System.Drawing.Size(51, 20)
        Me.msktxt_EndTime.TabIndex = 159
        '
        'msktxt_BeginTime
        '
        Me.msktxt_BeginTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.msktxt_BeginTime.Location = New System.Drawing.Point(92, 86)
        Me.msktxt_BeginTime.Mask = "00:00"
        Me.msktxt_BeginTime.Name = "msktxt_BeginTime"
        Me.msktxt_BeginTime.Size = New System.Drawing.Size(51, 20)
        Me.msktxt_BeginTime.TabIndex = 158
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(154, 90)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(52, 13)
        Me.Label17.TabIndex = 161
        Me.Label17.Text = "End Time"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(21, 90)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(55, 13)
        Me.Label18.TabIndex = 160
        Me.Label18.Text = "Start Time"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(284, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 13)
        Me.Label3.TabIndex = 157
        Me.Label3.Text = "HH:MM 24 hr fmt"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(309, 57)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 13)
        Me.Label4.TabIndex = 162
        Me.Label4.Text = "Status"
        '
        'chk_ShowCompanyLogo
        '
        Me.chk_ShowCompanyLogo.AutoSize = True
        Me.chk_ShowCompanyLogo.Checked = True
        Me.chk_ShowCompanyLogo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_ShowCompanyLogo.Location = New System.Drawing.Point(20, 546)
        Me.chk_ShowCompanyLogo.Name = "chk_ShowCompanyLogo"
        Me.chk_ShowCompanyLogo.Size = New System.Drawing.Size(127, 17)
        Me.chk_ShowCompanyLogo.TabIndex = 163
        Me.chk_ShowCompanyLogo.Text = "Show Company Logo"
        Me.chk_ShowCompanyLogo.UseVisualStyleBackColor = True
        '
        'frmReportFilterdailySnap
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(522, 621)
        Me.Controls.Add(Me.chk_ShowCompanyLogo)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.msktxt_EndTime)
        Me.Controls.Add(Me.msktxt_BeginTime)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.chk_showContactNO)
        Me.Controls.Add(Me.lnk_SelectAllStatus)
        Me.Controls.Add(Me.lnk_DESelectAllStatus)
        Me.Controls.Add(Me.lnk_SelectAllShifts)
        Me.Controls.Add(Me.lnk_DeSelectAllShifts)
        Me.Controls.Add(Me.Chk_Shift)
        Me.Controls.Add(Me.Chk_Department)
        Me.Controls.Add(Me.Chk_Company)
        Me.Controls.Add(Me.lst_Shift)
        Me.Controls.Add(Me.lst_Department)
        Me.Controls.Add(Me.lst_Company)
        Me.Controls.Add(Me.drp_ReportType)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Chk_SelectStatus)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Lst_Status)
        Me.Controls.Add(Me.Dtp_Todate)
        Me.Controls.Add(Me.Dtp_FromDate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Panel1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReportFilterdailySnap"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Generate Reports"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl_ReportName As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_GenerateReport As System.Windows.Forms.Button
    Friend WithEvents drp_ReportType As System.Windows.Forms.ComboBox
    Friend WithEvents Chk_SelectStatus As System.Windows.Forms.CheckBox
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
    Friend WithEvents Lst_Status As System.Windows.Forms.ListBox
    Friend WithEvents Dtp_Todate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Dtp_FromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lst_Shift As System.Windows.Forms.ListBox
    Friend WithEvents lst_Department As System.Windows.Forms.ListBox
    Friend WithEvents lst_Company As System.Windows.Forms.ListBox
    Friend WithEvents Chk_Company As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Department As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Shift As System.Windows.Forms.CheckBox
    Friend WithEvents lnk_SelectAllCompanies As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_DeselectAllCompanies As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_SelectAllDepartments As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_DeSelectAllDepartments As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_SelectAllShifts As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_DeSelectAllShifts As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_SelectAllStatus As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_DESelectAllStatus As System.Windows.Forms.LinkLabel
    Friend WithEvents chk_RecalculateAttendance As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_message As System.Windows.Forms.Label
    Friend WithEvents ProgressBar_Calculate As System.Windows.Forms.ProgressBar
    Friend WithEvents drp_Location As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_location As System.Windows.Forms.Label
    Friend WithEvents chk_showContactNO As System.Windows.Forms.CheckBox
    Friend WithEvents drp_Grouptype As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents rdo_DeselectAllCompanies As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_SelectAllCompanies As System.Windows.Forms.RadioButton
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents rdo_SelectAllDepartments As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_DeselectAllDepartments As System.Windows.Forms.RadioButton
    Friend WithEvents msktxt_EndTime As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_BeginTime As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chk_ShowCompanyLogo As System.Windows.Forms.CheckBox
End Class
