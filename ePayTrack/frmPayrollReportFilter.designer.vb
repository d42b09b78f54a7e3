<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPayrollReportFilter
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
        Me.lbl_location = New System.Windows.Forms.Label()
        Me.drp_Location = New System.Windows.Forms.ComboBox()
        Me.lbl_ReportName = New System.Windows.Forms.Label()
        Me.btn_GenerateReport = New System.Windows.Forms.Button()
        Me.drp_Month = New System.Windows.Forms.ComboBox()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.drp_Year = New System.Windows.Forms.ComboBox()
        Me.lbl_Month = New System.Windows.Forms.Label()
        Me.lbl_selectYear = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Dtp_Todate = New System.Windows.Forms.DateTimePicker()
        Me.Dtp_FromDate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lnk_SelectAllDepartments = New System.Windows.Forms.LinkLabel()
        Me.chk_FilterEmployee = New System.Windows.Forms.CheckBox()
        Me.drp_EmployeeType = New System.Windows.Forms.ComboBox()
        Me.drp_Designation = New System.Windows.Forms.ComboBox()
        Me.drp_Category = New System.Windows.Forms.ComboBox()
        Me.Lbl_EmployeeType = New System.Windows.Forms.Label()
        Me.Lbl_EmployeeDesignation = New System.Windows.Forms.Label()
        Me.chk_Exact = New System.Windows.Forms.CheckBox()
        Me.txt_EmployeeName = New System.Windows.Forms.TextBox()
        Me.Lbl_EmployeeCategory = New System.Windows.Forms.Label()
        Me.lnk_DeSelectAllDepartments = New System.Windows.Forms.LinkLabel()
        Me.Lbl_EmployeeName = New System.Windows.Forms.Label()
        Me.txt_EmployeeCode = New System.Windows.Forms.TextBox()
        Me.Lbl_EmployeeCode = New System.Windows.Forms.Label()
        Me.lnk_SelectAllCompanies = New System.Windows.Forms.LinkLabel()
        Me.lnk_DeselectAllCompanies = New System.Windows.Forms.LinkLabel()
        Me.Chk_Department = New System.Windows.Forms.CheckBox()
        Me.Chk_Company = New System.Windows.Forms.CheckBox()
        Me.lst_Department = New System.Windows.Forms.ListBox()
        Me.lst_Company = New System.Windows.Forms.ListBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chk_ShowCompanyLogo = New System.Windows.Forms.CheckBox()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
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
        'drp_Location
        '
        Me.drp_Location.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Location.FormattingEnabled = True
        Me.drp_Location.Location = New System.Drawing.Point(133, 127)
        Me.drp_Location.Name = "drp_Location"
        Me.drp_Location.Size = New System.Drawing.Size(169, 21)
        Me.drp_Location.TabIndex = 63
        '
        'lbl_ReportName
        '
        Me.lbl_ReportName.AutoSize = True
        Me.lbl_ReportName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ReportName.Location = New System.Drawing.Point(13, 15)
        Me.lbl_ReportName.Name = "lbl_ReportName"
        Me.lbl_ReportName.Size = New System.Drawing.Size(103, 13)
        Me.lbl_ReportName.TabIndex = 0
        Me.lbl_ReportName.Text = "Generate Payslip"
        '
        'btn_GenerateReport
        '
        Me.btn_GenerateReport.Location = New System.Drawing.Point(535, 12)
        Me.btn_GenerateReport.Name = "btn_GenerateReport"
        Me.btn_GenerateReport.Size = New System.Drawing.Size(75, 23)
        Me.btn_GenerateReport.TabIndex = 19
        Me.btn_GenerateReport.Text = "Generate"
        Me.btn_GenerateReport.UseVisualStyleBackColor = True
        '
        'drp_Month
        '
        Me.drp_Month.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Month.FormattingEnabled = True
        Me.drp_Month.Location = New System.Drawing.Point(380, 13)
        Me.drp_Month.Name = "drp_Month"
        Me.drp_Month.Size = New System.Drawing.Size(73, 21)
        Me.drp_Month.TabIndex = 134
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(616, 12)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 20
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'drp_Year
        '
        Me.drp_Year.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Year.FormattingEnabled = True
        Me.drp_Year.Location = New System.Drawing.Point(527, 12)
        Me.drp_Year.Name = "drp_Year"
        Me.drp_Year.Size = New System.Drawing.Size(73, 21)
        Me.drp_Year.TabIndex = 133
        '
        'lbl_Month
        '
        Me.lbl_Month.AutoSize = True
        Me.lbl_Month.Location = New System.Drawing.Point(304, 15)
        Me.lbl_Month.Name = "lbl_Month"
        Me.lbl_Month.Size = New System.Drawing.Size(70, 13)
        Me.lbl_Month.TabIndex = 147
        Me.lbl_Month.Text = "Select Month"
        '
        'lbl_selectYear
        '
        Me.lbl_selectYear.AutoSize = True
        Me.lbl_selectYear.BackColor = System.Drawing.Color.Transparent
        Me.lbl_selectYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_selectYear.Location = New System.Drawing.Point(459, 16)
        Me.lbl_selectYear.Name = "lbl_selectYear"
        Me.lbl_selectYear.Size = New System.Drawing.Size(62, 13)
        Me.lbl_selectYear.TabIndex = 149
        Me.lbl_selectYear.Text = "Select Year"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 281)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(604, 50)
        Me.Panel2.TabIndex = 145
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btn_Close)
        Me.Panel4.Controls.Add(Me.btn_GenerateReport)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(-99, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(703, 50)
        Me.Panel4.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.lbl_selectYear)
        Me.Panel1.Controls.Add(Me.lbl_ReportName)
        Me.Panel1.Controls.Add(Me.lbl_Month)
        Me.Panel1.Controls.Add(Me.drp_Month)
        Me.Panel1.Controls.Add(Me.drp_Year)
        Me.Panel1.Controls.Add(Me.Dtp_Todate)
        Me.Panel1.Controls.Add(Me.Dtp_FromDate)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(604, 45)
        Me.Panel1.TabIndex = 144
        '
        'Dtp_Todate
        '
        Me.Dtp_Todate.CustomFormat = "dd MMM yyyy"
        Me.Dtp_Todate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp_Todate.Location = New System.Drawing.Point(502, 12)
        Me.Dtp_Todate.Name = "Dtp_Todate"
        Me.Dtp_Todate.Size = New System.Drawing.Size(97, 20)
        Me.Dtp_Todate.TabIndex = 34
        Me.Dtp_Todate.Visible = False
        '
        'Dtp_FromDate
        '
        Me.Dtp_FromDate.CustomFormat = "dd MMM yyyy"
        Me.Dtp_FromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp_FromDate.Location = New System.Drawing.Point(343, 12)
        Me.Dtp_FromDate.Name = "Dtp_FromDate"
        Me.Dtp_FromDate.Size = New System.Drawing.Size(101, 20)
        Me.Dtp_FromDate.TabIndex = 33
        Me.Dtp_FromDate.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(450, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "To Date"
        Me.Label1.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(281, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 13)
        Me.Label10.TabIndex = 35
        Me.Label10.Text = "From Date"
        Me.Label10.Visible = False
        '
        'lnk_SelectAllDepartments
        '
        Me.lnk_SelectAllDepartments.AutoSize = True
        Me.lnk_SelectAllDepartments.Enabled = False
        Me.lnk_SelectAllDepartments.Location = New System.Drawing.Point(473, 235)
        Me.lnk_SelectAllDepartments.Name = "lnk_SelectAllDepartments"
        Me.lnk_SelectAllDepartments.Size = New System.Drawing.Size(51, 13)
        Me.lnk_SelectAllDepartments.TabIndex = 142
        Me.lnk_SelectAllDepartments.TabStop = True
        Me.lnk_SelectAllDepartments.Text = "Select All"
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
        'lnk_DeSelectAllDepartments
        '
        Me.lnk_DeSelectAllDepartments.AutoSize = True
        Me.lnk_DeSelectAllDepartments.Enabled = False
        Me.lnk_DeSelectAllDepartments.Location = New System.Drawing.Point(529, 235)
        Me.lnk_DeSelectAllDepartments.Name = "lnk_DeSelectAllDepartments"
        Me.lnk_DeSelectAllDepartments.Size = New System.Drawing.Size(63, 13)
        Me.lnk_DeSelectAllDepartments.TabIndex = 143
        Me.lnk_DeSelectAllDepartments.TabStop = True
        Me.lnk_DeSelectAllDepartments.Text = "Deselect All"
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
        'lnk_SelectAllCompanies
        '
        Me.lnk_SelectAllCompanies.AutoSize = True
        Me.lnk_SelectAllCompanies.Enabled = False
        Me.lnk_SelectAllCompanies.Location = New System.Drawing.Point(340, 235)
        Me.lnk_SelectAllCompanies.Name = "lnk_SelectAllCompanies"
        Me.lnk_SelectAllCompanies.Size = New System.Drawing.Size(51, 13)
        Me.lnk_SelectAllCompanies.TabIndex = 138
        Me.lnk_SelectAllCompanies.TabStop = True
        Me.lnk_SelectAllCompanies.Text = "Select All"
        '
        'lnk_DeselectAllCompanies
        '
        Me.lnk_DeselectAllCompanies.AutoSize = True
        Me.lnk_DeselectAllCompanies.Enabled = False
        Me.lnk_DeselectAllCompanies.Location = New System.Drawing.Point(400, 235)
        Me.lnk_DeselectAllCompanies.Name = "lnk_DeselectAllCompanies"
        Me.lnk_DeselectAllCompanies.Size = New System.Drawing.Size(63, 13)
        Me.lnk_DeselectAllCompanies.TabIndex = 139
        Me.lnk_DeselectAllCompanies.TabStop = True
        Me.lnk_DeselectAllCompanies.Text = "Deselect All"
        '
        'Chk_Department
        '
        Me.Chk_Department.AutoSize = True
        Me.Chk_Department.Location = New System.Drawing.Point(472, 63)
        Me.Chk_Department.Name = "Chk_Department"
        Me.Chk_Department.Size = New System.Drawing.Size(106, 17)
        Me.Chk_Department.TabIndex = 140
        Me.Chk_Department.Text = "Filter Department"
        Me.Chk_Department.UseVisualStyleBackColor = True
        '
        'Chk_Company
        '
        Me.Chk_Company.AutoSize = True
        Me.Chk_Company.Location = New System.Drawing.Point(341, 62)
        Me.Chk_Company.Name = "Chk_Company"
        Me.Chk_Company.Size = New System.Drawing.Size(95, 17)
        Me.Chk_Company.TabIndex = 136
        Me.Chk_Company.Text = "Filter Company"
        Me.Chk_Company.UseVisualStyleBackColor = True
        '
        'lst_Department
        '
        Me.lst_Department.Enabled = False
        Me.lst_Department.FormattingEnabled = True
        Me.lst_Department.Location = New System.Drawing.Point(472, 85)
        Me.lst_Department.Name = "lst_Department"
        Me.lst_Department.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lst_Department.Size = New System.Drawing.Size(120, 147)
        Me.lst_Department.TabIndex = 141
        '
        'lst_Company
        '
        Me.lst_Company.Enabled = False
        Me.lst_Company.FormattingEnabled = True
        Me.lst_Company.Location = New System.Drawing.Point(341, 85)
        Me.lst_Company.Name = "lst_Company"
        Me.lst_Company.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lst_Company.Size = New System.Drawing.Size(125, 147)
        Me.lst_Company.TabIndex = 137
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
        Me.GroupBox1.Location = New System.Drawing.Point(12, 53)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(317, 190)
        Me.GroupBox1.TabIndex = 146
        Me.GroupBox1.TabStop = False
        '
        'chk_ShowCompanyLogo
        '
        Me.chk_ShowCompanyLogo.AutoSize = True
        Me.chk_ShowCompanyLogo.Checked = True
        Me.chk_ShowCompanyLogo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_ShowCompanyLogo.Location = New System.Drawing.Point(25, 257)
        Me.chk_ShowCompanyLogo.Name = "chk_ShowCompanyLogo"
        Me.chk_ShowCompanyLogo.Size = New System.Drawing.Size(127, 17)
        Me.chk_ShowCompanyLogo.TabIndex = 158
        Me.chk_ShowCompanyLogo.Text = "Show Company Logo"
        Me.chk_ShowCompanyLogo.UseVisualStyleBackColor = True
        '
        'frmPayrollReportFilter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(604, 331)
        Me.Controls.Add(Me.chk_ShowCompanyLogo)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lnk_SelectAllDepartments)
        Me.Controls.Add(Me.lnk_DeSelectAllDepartments)
        Me.Controls.Add(Me.lnk_SelectAllCompanies)
        Me.Controls.Add(Me.lnk_DeselectAllCompanies)
        Me.Controls.Add(Me.Chk_Department)
        Me.Controls.Add(Me.Chk_Company)
        Me.Controls.Add(Me.lst_Department)
        Me.Controls.Add(Me.lst_Company)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPayrollReportFilter"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_location As System.Windows.Forms.Label
    Friend WithEvents drp_Location As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_ReportName As System.Windows.Forms.Label
    Friend WithEvents btn_GenerateReport As System.Windows.Forms.Button
    Friend WithEvents drp_Month As System.Windows.Forms.ComboBox
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents drp_Year As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Month As System.Windows.Forms.Label
    Friend WithEvents lbl_selectYear As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lnk_SelectAllDepartments As System.Windows.Forms.LinkLabel
    Friend WithEvents chk_FilterEmployee As System.Windows.Forms.CheckBox
    Friend WithEvents drp_EmployeeType As System.Windows.Forms.ComboBox
    Friend WithEvents drp_Designation As System.Windows.Forms.ComboBox
    Friend WithEvents drp_Category As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_EmployeeType As System.Windows.Forms.Label
    Friend WithEvents Lbl_EmployeeDesignation As System.Windows.Forms.Label
    Friend WithEvents chk_Exact As System.Windows.Forms.CheckBox
    Friend WithEvents txt_EmployeeName As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_EmployeeCategory As System.Windows.Forms.Label
    Friend WithEvents lnk_DeSelectAllDepartments As System.Windows.Forms.LinkLabel
    Friend WithEvents Lbl_EmployeeName As System.Windows.Forms.Label
    Friend WithEvents txt_EmployeeCode As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_EmployeeCode As System.Windows.Forms.Label
    Friend WithEvents lnk_SelectAllCompanies As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_DeselectAllCompanies As System.Windows.Forms.LinkLabel
    Friend WithEvents Chk_Department As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Company As System.Windows.Forms.CheckBox
    Friend WithEvents lst_Department As System.Windows.Forms.ListBox
    Friend WithEvents lst_Company As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Dtp_Todate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Dtp_FromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents chk_ShowCompanyLogo As System.Windows.Forms.CheckBox
End Class
