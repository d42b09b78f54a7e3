<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAssignLeave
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl_tolatSelectedEmployee = New System.Windows.Forms.Label()
        Me.lbl_TotalRecords = New System.Windows.Forms.Label()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.btn_AssignLeave = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.drp_designation = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.drp_Department = New System.Windows.Forms.ComboBox()
        Me.drp_category = New System.Windows.Forms.ComboBox()
        Me.drp_status = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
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
        Me.dg_EmployeeList = New System.Windows.Forms.DataGridView()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Check = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.EmployeeCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Company = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Department = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Designation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Category = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployementType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Chk_selectAll = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.dtp_FromDate = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.dtp_ToDate = New System.Windows.Forms.DateTimePicker()
        Me.rbtn_FullDay = New System.Windows.Forms.RadioButton()
        Me.rbtn_HalfDay = New System.Windows.Forms.RadioButton()
        Me.rbtn_QuaterDay = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.drp_LeaveType = New System.Windows.Forms.ComboBox()
        Me.chk_IsApproved = New System.Windows.Forms.CheckBox()
        Me.txt_ApprovedBy = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Txt_Remarks = New System.Windows.Forms.TextBox()
        Me.rbtn_threeFourhDay = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dg_EmployeeList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.Controls.Add(Me.lbl_tolatSelectedEmployee)
        Me.Panel1.Controls.Add(Me.lbl_TotalRecords)
        Me.Panel1.Controls.Add(Me.btn_Close)
        Me.Panel1.Controls.Add(Me.btn_AssignLeave)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 460)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(823, 36)
        Me.Panel1.TabIndex = 25
        '
        'lbl_tolatSelectedEmployee
        '
        Me.lbl_tolatSelectedEmployee.AutoSize = True
        Me.lbl_tolatSelectedEmployee.Location = New System.Drawing.Point(203, 11)
        Me.lbl_tolatSelectedEmployee.Name = "lbl_tolatSelectedEmployee"
        Me.lbl_tolatSelectedEmployee.Size = New System.Drawing.Size(45, 13)
        Me.lbl_tolatSelectedEmployee.TabIndex = 8
        Me.lbl_tolatSelectedEmployee.Text = "Label14"
        '
        'lbl_TotalRecords
        '
        Me.lbl_TotalRecords.AutoSize = True
        Me.lbl_TotalRecords.Location = New System.Drawing.Point(12, 11)
        Me.lbl_TotalRecords.Name = "lbl_TotalRecords"
        Me.lbl_TotalRecords.Size = New System.Drawing.Size(45, 13)
        Me.lbl_TotalRecords.TabIndex = 4
        Me.lbl_TotalRecords.Text = "Label14"
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(758, 6)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(61, 23)
        Me.btn_Close.TabIndex = 23
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btn_AssignLeave
        '
        Me.btn_AssignLeave.Location = New System.Drawing.Point(659, 6)
        Me.btn_AssignLeave.Name = "btn_AssignLeave"
        Me.btn_AssignLeave.Size = New System.Drawing.Size(93, 23)
        Me.btn_AssignLeave.TabIndex = 22
        Me.btn_AssignLeave.Text = "Assign Leave"
        Me.btn_AssignLeave.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.drp_designation)
        Me.Panel5.Controls.Add(Me.Label13)
        Me.Panel5.Controls.Add(Me.drp_Department)
        Me.Panel5.Controls.Add(Me.drp_category)
        Me.Panel5.Controls.Add(Me.drp_status)
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Controls.Add(Me.drp_Company)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.drp_EmployementType)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Controls.Add(Me.GroupBox1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 100)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(823, 91)
        Me.Panel5.TabIndex = 28
        '
        'drp_designation
        '
        Me.drp_designation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_designation.FormattingEnabled = True
        Me.drp_designation.Location = New System.Drawing.Point(361, 49)
        Me.drp_designation.Name = "drp_designation"
        Me.drp_designation.Size = New System.Drawing.Size(100, 21)
        Me.drp_designation.TabIndex = 16
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(296, 54)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(63, 13)
        Me.Label13.TabIndex = 66
        Me.Label13.Text = "Designation"
        '
        'drp_Department
        '
        Me.drp_Department.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Department.FormattingEnabled = True
        Me.drp_Department.Location = New System.Drawing.Point(563, 23)
        Me.drp_Department.Name = "drp_Department"
        Me.drp_Department.Size = New System.Drawing.Size(95, 21)
        Me.drp_Department.TabIndex = 18
        '
        'drp_category
        '
        Me.drp_category.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_category.FormattingEnabled = True
        Me.drp_category.Location = New System.Drawing.Point(710, 25)
        Me.drp_category.Name = "drp_category"
        Me.drp_category.Size = New System.Drawing.Size(109, 21)
        Me.drp_category.TabIndex = 20
        '
        'drp_status
        '
        Me.drp_status.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_status.FormattingEnabled = True
        Me.drp_status.Location = New System.Drawing.Point(709, 55)
        Me.drp_status.Name = "drp_status"
        Me.drp_status.Size = New System.Drawing.Size(109, 21)
        Me.drp_status.TabIndex = 21
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(670, 58)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 13)
        Me.Label6.TabIndex = 61
        Me.Label6.Text = "Status"
        '
        'drp_Company
        '
        Me.drp_Company.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Company.FormattingEnabled = True
        Me.drp_Company.Location = New System.Drawing.Point(361, 21)
        Me.drp_Company.Name = "drp_Company"
        Me.drp_Company.Size = New System.Drawing.Size(101, 21)
        Me.drp_Company.TabIndex = 15
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(304, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 13)
        Me.Label5.TabIndex = 60
        Me.Label5.Text = "Company"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(658, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 59
        Me.Label4.Text = "Category"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(480, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 58
        Me.Label3.Text = "Department"
        '
        'drp_EmployementType
        '
        Me.drp_EmployementType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_EmployementType.FormattingEnabled = True
        Me.drp_EmployementType.Location = New System.Drawing.Point(563, 52)
        Me.drp_EmployementType.Name = "drp_EmployementType"
        Me.drp_EmployementType.Size = New System.Drawing.Size(97, 21)
        Me.drp_EmployementType.TabIndex = 19
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(465, 55)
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
        Me.GroupBox1.Location = New System.Drawing.Point(1, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(292, 84)
        Me.GroupBox1.TabIndex = 68
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filter"
        '
        'txt_EmployeeName
        '
        Me.txt_EmployeeName.Location = New System.Drawing.Point(94, 46)
        Me.txt_EmployeeName.Name = "txt_EmployeeName"
        Me.txt_EmployeeName.Size = New System.Drawing.Size(116, 20)
        Me.txt_EmployeeName.TabIndex = 12
        '
        'txt_EmployeeCode
        '
        Me.txt_EmployeeCode.Location = New System.Drawing.Point(94, 13)
        Me.txt_EmployeeCode.Name = "txt_EmployeeCode"
        Me.txt_EmployeeCode.Size = New System.Drawing.Size(116, 20)
        Me.txt_EmployeeCode.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 13)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "Employee Name"
        '
        'btn_reset
        '
        Me.btn_reset.Location = New System.Drawing.Point(216, 47)
        Me.btn_reset.Name = "btn_reset"
        Me.btn_reset.Size = New System.Drawing.Size(61, 23)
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
        Me.Label7.Location = New System.Drawing.Point(10, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 13)
        Me.Label7.TabIndex = 50
        Me.Label7.Text = "Employee Code"
        '
        'dg_EmployeeList
        '
        Me.dg_EmployeeList.AllowUserToAddRows = False
        Me.dg_EmployeeList.AllowUserToDeleteRows = False
        Me.dg_EmployeeList.AllowUserToResizeColumns = False
        Me.dg_EmployeeList.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.dg_EmployeeList.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dg_EmployeeList.BackgroundColor = System.Drawing.Color.White
        Me.dg_EmployeeList.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.Menu
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dg_EmployeeList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dg_EmployeeList.ColumnHeadersHeight = 25
        Me.dg_EmployeeList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dg_EmployeeList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id, Me.Check, Me.EmployeeCode, Me.EmployeeName, Me.Company, Me.Department, Me.Designation, Me.Category, Me.Status, Me.EmployementType})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg_EmployeeList.DefaultCellStyle = DataGridViewCellStyle6
        Me.dg_EmployeeList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg_EmployeeList.EnableHeadersVisualStyles = False
        Me.dg_EmployeeList.GridColor = System.Drawing.Color.Black
        Me.dg_EmployeeList.Location = New System.Drawing.Point(0, 191)
        Me.dg_EmployeeList.Name = "dg_EmployeeList"
        Me.dg_EmployeeList.ReadOnly = True
        Me.dg_EmployeeList.RowHeadersVisible = False
        Me.dg_EmployeeList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg_EmployeeList.Size = New System.Drawing.Size(823, 269)
        Me.dg_EmployeeList.TabIndex = 36
        '
        'Id
        '
        Me.Id.DataPropertyName = "EmployeeId"
        Me.Id.HeaderText = "EmployeeId"
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Visible = False
        '
        'Check
        '
        Me.Check.FalseValue = "0"
        Me.Check.HeaderText = ""
        Me.Check.Name = "Check"
        Me.Check.ReadOnly = True
        Me.Check.TrueValue = "1"
        Me.Check.Width = 30
        '
        'EmployeeCode
        '
        Me.EmployeeCode.DataPropertyName = "EmployeeCode"
        Me.EmployeeCode.HeaderText = "Emp Code"
        Me.EmployeeCode.Name = "EmployeeCode"
        Me.EmployeeCode.ReadOnly = True
        Me.EmployeeCode.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.EmployeeCode.Width = 90
        '
        'EmployeeName
        '
        Me.EmployeeName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.EmployeeName.DataPropertyName = "EmployeeName"
        Me.EmployeeName.HeaderText = "Emp Name"
        Me.EmployeeName.Name = "EmployeeName"
        Me.EmployeeName.ReadOnly = True
        '
        'Company
        '
        Me.Company.DataPropertyName = "CompanySName"
        Me.Company.HeaderText = "Company"
        Me.Company.Name = "Company"
        Me.Company.ReadOnly = True
        Me.Company.Width = 90
        '
        'Department
        '
        Me.Department.DataPropertyName = "DepartmentSName"
        Me.Department.HeaderText = "Department"
        Me.Department.Name = "Department"
        Me.Department.ReadOnly = True
        Me.Department.Width = 90
        '
        'Designation
        '
        Me.Designation.DataPropertyName = "Designation"
        Me.Designation.HeaderText = "Designation"
        Me.Designation.Name = "Designation"
        Me.Designation.ReadOnly = True
        Me.Designation.Width = 90
        '
        'Category
        '
        Me.Category.DataPropertyName = "CategorySName"
        Me.Category.HeaderText = "Category"
        Me.Category.Name = "Category"
        Me.Category.ReadOnly = True
        Me.Category.Width = 90
        '
        'Status
        '
        Me.Status.DataPropertyName = "EmployeesStatus"
        Me.Status.HeaderText = "Status"
        Me.Status.Name = "Status"
        Me.Status.ReadOnly = True
        Me.Status.Width = 78
        '
        'EmployementType
        '
        Me.EmployementType.DataPropertyName = "EmployementType"
        Me.EmployementType.HeaderText = "Employement Type"
        Me.EmployementType.Name = "EmployementType"
        Me.EmployementType.ReadOnly = True
        Me.EmployementType.Width = 120
        '
        'Chk_selectAll
        '
        Me.Chk_selectAll.AutoSize = True
        Me.Chk_selectAll.Location = New System.Drawing.Point(8, 197)
        Me.Chk_selectAll.Name = "Chk_selectAll"
        Me.Chk_selectAll.Size = New System.Drawing.Size(15, 14)
        Me.Chk_selectAll.TabIndex = 37
        Me.Chk_selectAll.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 38)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 13)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "From Date"
        '
        'dtp_FromDate
        '
        Me.dtp_FromDate.CustomFormat = "dd MMM yyyy"
        Me.dtp_FromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_FromDate.Location = New System.Drawing.Point(95, 34)
        Me.dtp_FromDate.Name = "dtp_FromDate"
        Me.dtp_FromDate.Size = New System.Drawing.Size(138, 20)
        Me.dtp_FromDate.TabIndex = 6
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 68)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 13)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "To Date"
        '
        'dtp_ToDate
        '
        Me.dtp_ToDate.CustomFormat = "dd MMM yyyy"
        Me.dtp_ToDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_ToDate.Location = New System.Drawing.Point(95, 67)
        Me.dtp_ToDate.Name = "dtp_ToDate"
        Me.dtp_ToDate.Size = New System.Drawing.Size(138, 20)
        Me.dtp_ToDate.TabIndex = 9
        '
        'rbtn_FullDay
        '
        Me.rbtn_FullDay.AutoSize = True
        Me.rbtn_FullDay.Checked = True
        Me.rbtn_FullDay.Location = New System.Drawing.Point(9, 7)
        Me.rbtn_FullDay.Name = "rbtn_FullDay"
        Me.rbtn_FullDay.Size = New System.Drawing.Size(63, 17)
        Me.rbtn_FullDay.TabIndex = 1
        Me.rbtn_FullDay.TabStop = True
        Me.rbtn_FullDay.Text = "Full Day"
        Me.rbtn_FullDay.UseVisualStyleBackColor = True
        '
        'rbtn_HalfDay
        '
        Me.rbtn_HalfDay.AutoSize = True
        Me.rbtn_HalfDay.Location = New System.Drawing.Point(140, 7)
        Me.rbtn_HalfDay.Name = "rbtn_HalfDay"
        Me.rbtn_HalfDay.Size = New System.Drawing.Size(67, 17)
        Me.rbtn_HalfDay.TabIndex = 3
        Me.rbtn_HalfDay.Text = "1/2  Day"
        Me.rbtn_HalfDay.UseVisualStyleBackColor = True
        '
        'rbtn_QuaterDay
        '
        Me.rbtn_QuaterDay.AutoSize = True
        Me.rbtn_QuaterDay.Location = New System.Drawing.Point(212, 7)
        Me.rbtn_QuaterDay.Name = "rbtn_QuaterDay"
        Me.rbtn_QuaterDay.Size = New System.Drawing.Size(64, 17)
        Me.rbtn_QuaterDay.TabIndex = 4
        Me.rbtn_QuaterDay.Text = "1/4 Day"
        Me.rbtn_QuaterDay.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(241, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Leave Type"
        '
        'drp_LeaveType
        '
        Me.drp_LeaveType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_LeaveType.FormattingEnabled = True
        Me.drp_LeaveType.Location = New System.Drawing.Point(324, 65)
        Me.drp_LeaveType.Name = "drp_LeaveType"
        Me.drp_LeaveType.Size = New System.Drawing.Size(139, 21)
        Me.drp_LeaveType.TabIndex = 10
        '
        'chk_IsApproved
        '
        Me.chk_IsApproved.AutoSize = True
        Me.chk_IsApproved.Checked = True
        Me.chk_IsApproved.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_IsApproved.Location = New System.Drawing.Point(323, 12)
        Me.chk_IsApproved.Name = "chk_IsApproved"
        Me.chk_IsApproved.Size = New System.Drawing.Size(83, 17)
        Me.chk_IsApproved.TabIndex = 5
        Me.chk_IsApproved.Text = "Is Approved"
        Me.chk_IsApproved.UseVisualStyleBackColor = True
        '
        'txt_ApprovedBy
        '
        Me.txt_ApprovedBy.Location = New System.Drawing.Point(323, 36)
        Me.txt_ApprovedBy.Name = "txt_ApprovedBy"
        Me.txt_ApprovedBy.Size = New System.Drawing.Size(139, 20)
        Me.txt_ApprovedBy.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(241, 38)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(68, 13)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = "Approved By"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(479, 38)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 13)
        Me.Label9.TabIndex = 36
        Me.Label9.Text = "Remarks"
        '
        'Txt_Remarks
        '
        Me.Txt_Remarks.Location = New System.Drawing.Point(529, 12)
        Me.Txt_Remarks.Multiline = True
        Me.Txt_Remarks.Name = "Txt_Remarks"
        Me.Txt_Remarks.Size = New System.Drawing.Size(290, 80)
        Me.Txt_Remarks.TabIndex = 8
        '
        'rbtn_threeFourhDay
        '
        Me.rbtn_threeFourhDay.AutoSize = True
        Me.rbtn_threeFourhDay.Location = New System.Drawing.Point(71, 7)
        Me.rbtn_threeFourhDay.Name = "rbtn_threeFourhDay"
        Me.rbtn_threeFourhDay.Size = New System.Drawing.Size(64, 17)
        Me.rbtn_threeFourhDay.TabIndex = 2
        Me.rbtn_threeFourhDay.Text = "3/4 Day"
        Me.rbtn_threeFourhDay.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel2.Controls.Add(Me.rbtn_threeFourhDay)
        Me.Panel2.Controls.Add(Me.Txt_Remarks)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.txt_ApprovedBy)
        Me.Panel2.Controls.Add(Me.chk_IsApproved)
        Me.Panel2.Controls.Add(Me.drp_LeaveType)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.rbtn_QuaterDay)
        Me.Panel2.Controls.Add(Me.rbtn_HalfDay)
        Me.Panel2.Controls.Add(Me.rbtn_FullDay)
        Me.Panel2.Controls.Add(Me.dtp_ToDate)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.dtp_FromDate)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(823, 100)
        Me.Panel2.TabIndex = 23
        '
        'frmAssignLeave
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(823, 496)
        Me.Controls.Add(Me.Chk_selectAll)
        Me.Controls.Add(Me.dg_EmployeeList)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAssignLeave"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Assign Leave"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dg_EmployeeList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_AssignLeave As System.Windows.Forms.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents dg_EmployeeList As System.Windows.Forms.DataGridView
    Friend WithEvents drp_designation As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents drp_Department As System.Windows.Forms.ComboBox
    Friend WithEvents drp_category As System.Windows.Forms.ComboBox
    Friend WithEvents drp_status As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents drp_Company As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents drp_EmployementType As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_EmployeeCode As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_reset As System.Windows.Forms.Button
    Friend WithEvents btn_filter As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl_TotalRecords As System.Windows.Forms.Label
    Friend WithEvents lbl_tolatSelectedEmployee As System.Windows.Forms.Label
    Friend WithEvents Chk_selectAll As System.Windows.Forms.CheckBox
    Friend WithEvents txt_EmployeeName As System.Windows.Forms.TextBox
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Check As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents EmployeeCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Company As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Department As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Designation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Category As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployementType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents dtp_FromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents dtp_ToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents rbtn_FullDay As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_HalfDay As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_QuaterDay As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents drp_LeaveType As System.Windows.Forms.ComboBox
    Friend WithEvents chk_IsApproved As System.Windows.Forms.CheckBox
    Friend WithEvents txt_ApprovedBy As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Txt_Remarks As System.Windows.Forms.TextBox
    Friend WithEvents rbtn_threeFourhDay As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
