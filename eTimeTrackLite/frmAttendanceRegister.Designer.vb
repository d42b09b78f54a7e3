<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
 Partial Class frmAttendanceRegister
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
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAttendanceRegister))
        Me.fbd = New System.Windows.Forms.FolderBrowserDialog()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btn_Export = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.drp_Location = New System.Windows.Forms.ComboBox()
        Me.drp_EmploymentType = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.drp_Company = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.drp_designation = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.drp_status = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.drp_category = New System.Windows.Forms.ComboBox()
        Me.btn_Go = New System.Windows.Forms.Button()
        Me.drp_Year = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.drp_Month = New System.Windows.Forms.ComboBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lbl_TotalRecords = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btn_reset = New System.Windows.Forms.Button()
        Me.btn_filter = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chk_IsEmpExact = New System.Windows.Forms.CheckBox()
        Me.txt_EmployeeName = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_EmployeeCode = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lst_Department = New System.Windows.Forms.ListBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dg_EmployeeAttendeanceRegister = New System.Windows.Forms.DataGridView()
        Me.EmployeeCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Company = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Department = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dg_EmployeeAttendeanceRegister, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fbd
        '
        Me.fbd.SelectedPath = "C:\Documents and Settings\Administrator\Desktop"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1284, 40)
        Me.Panel2.TabIndex = 53
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btn_Export)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(1084, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 40)
        Me.Panel1.TabIndex = 84
        '
        'btn_Export
        '
        Me.btn_Export.Location = New System.Drawing.Point(118, 10)
        Me.btn_Export.Name = "btn_Export"
        Me.btn_Export.Size = New System.Drawing.Size(75, 23)
        Me.btn_Export.TabIndex = 83
        Me.btn_Export.Text = "Export"
        Me.btn_Export.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(159, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Attendance Register"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.drp_Location)
        Me.Panel7.Controls.Add(Me.drp_EmploymentType)
        Me.Panel7.Controls.Add(Me.Label13)
        Me.Panel7.Controls.Add(Me.Label4)
        Me.Panel7.Controls.Add(Me.drp_Company)
        Me.Panel7.Controls.Add(Me.Label5)
        Me.Panel7.Controls.Add(Me.drp_designation)
        Me.Panel7.Controls.Add(Me.Label8)
        Me.Panel7.Controls.Add(Me.drp_status)
        Me.Panel7.Controls.Add(Me.Label12)
        Me.Panel7.Controls.Add(Me.Label6)
        Me.Panel7.Controls.Add(Me.drp_category)
        Me.Panel7.Controls.Add(Me.btn_Go)
        Me.Panel7.Controls.Add(Me.drp_Year)
        Me.Panel7.Controls.Add(Me.Label10)
        Me.Panel7.Controls.Add(Me.Label11)
        Me.Panel7.Controls.Add(Me.drp_Month)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 40)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1284, 82)
        Me.Panel7.TabIndex = 54
        '
        'drp_Location
        '
        Me.drp_Location.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Location.FormattingEnabled = True
        Me.drp_Location.Location = New System.Drawing.Point(882, 51)
        Me.drp_Location.Name = "drp_Location"
        Me.drp_Location.Size = New System.Drawing.Size(115, 21)
        Me.drp_Location.TabIndex = 57
        '
        'drp_EmploymentType
        '
        Me.drp_EmploymentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_EmploymentType.FormattingEnabled = True
        Me.drp_EmploymentType.Location = New System.Drawing.Point(727, 49)
        Me.drp_EmploymentType.Name = "drp_EmploymentType"
        Me.drp_EmploymentType.Size = New System.Drawing.Size(95, 21)
        Me.drp_EmploymentType.TabIndex = 78
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(828, 53)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 13)
        Me.Label13.TabIndex = 58
        Me.Label13.Text = "Location"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(333, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 73
        Me.Label4.Text = "Category"
        '
        'drp_Company
        '
        Me.drp_Company.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Company.FormattingEnabled = True
        Me.drp_Company.Location = New System.Drawing.Point(65, 50)
        Me.drp_Company.Name = "drp_Company"
        Me.drp_Company.Size = New System.Drawing.Size(95, 21)
        Me.drp_Company.TabIndex = 77
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 53)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 13)
        Me.Label5.TabIndex = 74
        Me.Label5.Text = "Company"
        '
        'drp_designation
        '
        Me.drp_designation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_designation.FormattingEnabled = True
        Me.drp_designation.Location = New System.Drawing.Point(234, 48)
        Me.drp_designation.Name = "drp_designation"
        Me.drp_designation.Size = New System.Drawing.Size(95, 21)
        Me.drp_designation.TabIndex = 81
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(165, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 13)
        Me.Label8.TabIndex = 80
        Me.Label8.Text = "Designation"
        '
        'drp_status
        '
        Me.drp_status.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_status.FormattingEnabled = True
        Me.drp_status.Location = New System.Drawing.Point(527, 48)
        Me.drp_status.Name = "drp_status"
        Me.drp_status.Size = New System.Drawing.Size(95, 21)
        Me.drp_status.TabIndex = 82
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(629, 52)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(91, 13)
        Me.Label12.TabIndex = 79
        Me.Label12.Text = "Employment Type"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(484, 51)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 13)
        Me.Label6.TabIndex = 75
        Me.Label6.Text = "Status"
        '
        'drp_category
        '
        Me.drp_category.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_category.FormattingEnabled = True
        Me.drp_category.Location = New System.Drawing.Point(383, 48)
        Me.drp_category.Name = "drp_category"
        Me.drp_category.Size = New System.Drawing.Size(95, 21)
        Me.drp_category.TabIndex = 76
        '
        'btn_Go
        '
        Me.btn_Go.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.btn_Go.Location = New System.Drawing.Point(217, 9)
        Me.btn_Go.Name = "btn_Go"
        Me.btn_Go.Size = New System.Drawing.Size(40, 23)
        Me.btn_Go.TabIndex = 15
        Me.btn_Go.Text = "Go"
        Me.btn_Go.UseVisualStyleBackColor = True
        '
        'drp_Year
        '
        Me.drp_Year.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Year.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_Year.FormattingEnabled = True
        Me.drp_Year.Location = New System.Drawing.Point(138, 8)
        Me.drp_Year.Name = "drp_Year"
        Me.drp_Year.Size = New System.Drawing.Size(65, 24)
        Me.drp_Year.TabIndex = 13
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(7, 12)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 13)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Month"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(106, 11)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 13)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "Year"
        '
        'drp_Month
        '
        Me.drp_Month.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Month.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_Month.FormattingEnabled = True
        Me.drp_Month.Location = New System.Drawing.Point(55, 8)
        Me.drp_Month.Name = "drp_Month"
        Me.drp_Month.Size = New System.Drawing.Size(50, 24)
        Me.drp_Month.TabIndex = 11
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.LightGray
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbl_TotalRecords})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 583)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1284, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 55
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lbl_TotalRecords
        '
        Me.lbl_TotalRecords.Name = "lbl_TotalRecords"
        Me.lbl_TotalRecords.Size = New System.Drawing.Size(121, 17)
        Me.lbl_TotalRecords.Text = "ToolStripStatusLabel1"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.btn_reset)
        Me.Panel5.Controls.Add(Me.btn_filter)
        Me.Panel5.Controls.Add(Me.GroupBox1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(0, 122)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(134, 461)
        Me.Panel5.TabIndex = 56
        '
        'btn_reset
        '
        Me.btn_reset.Location = New System.Drawing.Point(68, 297)
        Me.btn_reset.Name = "btn_reset"
        Me.btn_reset.Size = New System.Drawing.Size(45, 23)
        Me.btn_reset.TabIndex = 12
        Me.btn_reset.Text = "Reset"
        Me.btn_reset.UseVisualStyleBackColor = True
        '
        'btn_filter
        '
        Me.btn_filter.Location = New System.Drawing.Point(18, 297)
        Me.btn_filter.Name = "btn_filter"
        Me.btn_filter.Size = New System.Drawing.Size(48, 23)
        Me.btn_filter.TabIndex = 11
        Me.btn_filter.Text = "Filter"
        Me.btn_filter.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chk_IsEmpExact)
        Me.GroupBox1.Controls.Add(Me.txt_EmployeeName)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txt_EmployeeCode)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.lst_Department)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(120, 286)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filter"
        '
        'chk_IsEmpExact
        '
        Me.chk_IsEmpExact.AutoSize = True
        Me.chk_IsEmpExact.Location = New System.Drawing.Point(25, 58)
        Me.chk_IsEmpExact.Name = "chk_IsEmpExact"
        Me.chk_IsEmpExact.Size = New System.Drawing.Size(89, 17)
        Me.chk_IsEmpExact.TabIndex = 16
        Me.chk_IsEmpExact.Text = "Is Exact Filter"
        Me.chk_IsEmpExact.UseVisualStyleBackColor = True
        '
        'txt_EmployeeName
        '
        Me.txt_EmployeeName.Location = New System.Drawing.Point(9, 101)
        Me.txt_EmployeeName.Name = "txt_EmployeeName"
        Me.txt_EmployeeName.Size = New System.Drawing.Size(102, 20)
        Me.txt_EmployeeName.TabIndex = 14
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Employee Code"
        '
        'txt_EmployeeCode
        '
        Me.txt_EmployeeCode.Location = New System.Drawing.Point(9, 32)
        Me.txt_EmployeeCode.Name = "txt_EmployeeCode"
        Me.txt_EmployeeCode.Size = New System.Drawing.Size(102, 20)
        Me.txt_EmployeeCode.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 85)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Employee Name"
        '
        'lst_Department
        '
        Me.lst_Department.FormattingEnabled = True
        Me.lst_Department.Location = New System.Drawing.Point(9, 154)
        Me.lst_Department.Name = "lst_Department"
        Me.lst_Department.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lst_Department.Size = New System.Drawing.Size(99, 121)
        Me.lst_Department.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 135)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Department"
        '
        'dg_EmployeeAttendeanceRegister
        '
        Me.dg_EmployeeAttendeanceRegister.AllowUserToAddRows = False
        Me.dg_EmployeeAttendeanceRegister.AllowUserToDeleteRows = False
        Me.dg_EmployeeAttendeanceRegister.AllowUserToResizeRows = False
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.Color.Black
        Me.dg_EmployeeAttendeanceRegister.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle21
        Me.dg_EmployeeAttendeanceRegister.BackgroundColor = System.Drawing.Color.White
        Me.dg_EmployeeAttendeanceRegister.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dg_EmployeeAttendeanceRegister.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle22.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dg_EmployeeAttendeanceRegister.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.dg_EmployeeAttendeanceRegister.ColumnHeadersHeight = 25
        Me.dg_EmployeeAttendeanceRegister.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dg_EmployeeAttendeanceRegister.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.EmployeeCode, Me.EmployeeName, Me.Company, Me.Department, Me.d1, Me.d2, Me.d3, Me.d4, Me.d5, Me.d6, Me.d7, Me.d8, Me.d9, Me.d10, Me.d11, Me.d12, Me.d13, Me.d14, Me.d15, Me.d16, Me.d17, Me.d18, Me.d19, Me.d20, Me.d21, Me.d22, Me.d23, Me.d24, Me.d25, Me.d26, Me.d27, Me.d28, Me.d29, Me.d30, Me.d31})
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg_EmployeeAttendeanceRegister.DefaultCellStyle = DataGridViewCellStyle23
        Me.dg_EmployeeAttendeanceRegister.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg_EmployeeAttendeanceRegister.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dg_EmployeeAttendeanceRegister.EnableHeadersVisualStyles = False
        Me.dg_EmployeeAttendeanceRegister.GridColor = System.Drawing.Color.Black
        Me.dg_EmployeeAttendeanceRegister.Location = New System.Drawing.Point(134, 122)
        Me.dg_EmployeeAttendeanceRegister.MultiSelect = False
        Me.dg_EmployeeAttendeanceRegister.Name = "dg_EmployeeAttendeanceRegister"
        Me.dg_EmployeeAttendeanceRegister.ReadOnly = True
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dg_EmployeeAttendeanceRegister.RowHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.dg_EmployeeAttendeanceRegister.RowHeadersVisible = False
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.Color.Black
        Me.dg_EmployeeAttendeanceRegister.RowsDefaultCellStyle = DataGridViewCellStyle25
        Me.dg_EmployeeAttendeanceRegister.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dg_EmployeeAttendeanceRegister.RowTemplate.Height = 25
        Me.dg_EmployeeAttendeanceRegister.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg_EmployeeAttendeanceRegister.ShowCellErrors = False
        Me.dg_EmployeeAttendeanceRegister.Size = New System.Drawing.Size(1150, 461)
        Me.dg_EmployeeAttendeanceRegister.StandardTab = True
        Me.dg_EmployeeAttendeanceRegister.TabIndex = 0
        '
        'EmployeeCode
        '
        Me.EmployeeCode.DataPropertyName = "EmployeeCode"
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Arial", 9.75!)
        DataGridViewCellStyle26.Padding = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.EmployeeCode.DefaultCellStyle = DataGridViewCellStyle26
        Me.EmployeeCode.HeaderText = "Emp Code"
        Me.EmployeeCode.Name = "EmployeeCode"
        Me.EmployeeCode.ReadOnly = True
        Me.EmployeeCode.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.EmployeeCode.Width = 85
        '
        'EmployeeName
        '
        Me.EmployeeName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.EmployeeName.DataPropertyName = "EmployeeName"
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Arial", 9.75!)
        DataGridViewCellStyle27.Padding = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.EmployeeName.DefaultCellStyle = DataGridViewCellStyle27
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
        Me.Company.Visible = False
        Me.Company.Width = 80
        '
        'Department
        '
        Me.Department.DataPropertyName = "DepartmentSName"
        Me.Department.HeaderText = "Department"
        Me.Department.Name = "Department"
        Me.Department.ReadOnly = True
        Me.Department.Visible = False
        Me.Department.Width = 90
        '
        'd1
        '
        Me.d1.DataPropertyName = "d1"
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.d1.DefaultCellStyle = DataGridViewCellStyle28
        Me.d1.HeaderText = "1"
        Me.d1.Name = "d1"
        Me.d1.ReadOnly = True
        Me.d1.Width = 30
        '
        'd2
        '
        Me.d2.DataPropertyName = "d2"
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.d2.DefaultCellStyle = DataGridViewCellStyle29
        Me.d2.HeaderText = "2"
        Me.d2.Name = "d2"
        Me.d2.ReadOnly = True
        Me.d2.Width = 30
        '
        'd3
        '
        Me.d3.DataPropertyName = "d3"
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.d3.DefaultCellStyle = DataGridViewCellStyle30
        Me.d3.HeaderText = "3"
        Me.d3.Name = "d3"
        Me.d3.ReadOnly = True
        Me.d3.Width = 30
        '
        'd4
        '
        Me.d4.DataPropertyName = "d4"
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.d4.DefaultCellStyle = DataGridViewCellStyle31
        Me.d4.HeaderText = "4"
        Me.d4.Name = "d4"
        Me.d4.ReadOnly = True
        Me.d4.Width = 30
        '
        'd5
        '
        Me.d5.DataPropertyName = "d5"
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.d5.DefaultCellStyle = DataGridViewCellStyle32
        Me.d5.HeaderText = "5"
        Me.d5.Name = "d5"
        Me.d5.ReadOnly = True
        Me.d5.Width = 30
        '
        'd6
        '
        Me.d6.DataPropertyName = "d6"
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.d6.DefaultCellStyle = DataGridViewCellStyle33
        Me.d6.HeaderText = "6"
        Me.d6.Name = "d6"
        Me.d6.ReadOnly = True
        Me.d6.Width = 30
        '
        'd7
        '
        Me.d7.DataPropertyName = "d7"
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.d7.DefaultCellStyle = DataGridViewCellStyle34
        Me.d7.HeaderText = "7"
        Me.d7.Name = "d7"
        Me.d7.ReadOnly = True
        Me.d7.Width = 30
        '
        'd8
        '
        Me.d8.DataPropertyName = "d8"
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.d8.DefaultCellStyle = DataGridViewCellStyle35
        Me.d8.HeaderText = "8"
        Me.d8.Name = "d8"
        Me.d8.ReadOnly = True
        Me.d8.Width = 30
        '
        'd9
        '
        Me.d9.DataPropertyName = "d9"
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.d9.DefaultCellStyle = DataGridViewCellStyle36
        Me.d9.HeaderText = "9"
        Me.d9.Name = "d9"
        Me.d9.ReadOnly = True
        Me.d9.Width = 30
        '
        'd10
        '
        Me.d10.DataPropertyName = "d10"
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.d10.DefaultCellStyle = DataGridViewCellStyle37
        Me.d10.HeaderText = "10"
        Me.d10.Name = "d10"
        Me.d10.ReadOnly = True
        Me.d10.Width = 30
        '
        'd11
        '
        Me.d11.DataPropertyName = "d11"
        DataGridViewCellStyle38.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.d11.DefaultCellStyle = DataGridViewCellStyle38
        Me.d11.HeaderText = "11"
        Me.d11.Name = "d11"
        Me.d11.ReadOnly = True
        Me.d11.Width = 30
        '
        'd12
        '
        Me.d12.DataPropertyName = "d12"
        DataGridViewCellStyle39.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.d12.DefaultCellStyle = DataGridViewCellStyle39
        Me.d12.HeaderText = "12"
        Me.d12.Name = "d12"
        Me.d12.ReadOnly = True
        Me.d12.Width = 30
        '
        'd13
        '
        Me.d13.DataPropertyName = "d13"
        DataGridViewCellStyle40.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.d13.DefaultCellStyle = DataGridViewCellStyle40
        Me.d13.HeaderText = "13"
        Me.d13.Name = "d13"
        Me.d13.ReadOnly = True
        Me.d13.Width = 30
        '
        'd14
        '
        Me.d14.DataPropertyName = "d14"
        DataGridViewCellStyle41.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.d14.DefaultCellStyle = DataGridViewCellStyle41
        Me.d14.HeaderText = "14"
        Me.d14.Name = "d14"
        Me.d14.ReadOnly = True
        Me.d14.Width = 30
        '
        'd15
        '
        Me.d15.DataPropertyName = "d15"
        DataGridViewCellStyle42.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.d15.DefaultCellStyle = DataGridViewCellStyle42
        Me.d15.HeaderText = "15"
        Me.d15.Name = "d15"
        Me.d15.ReadOnly = True
        Me.d15.Width = 30
        '
        'd16
        '
        Me.d16.DataPropertyName = "d16"
        DataGridViewCellStyle43.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.d16.DefaultCellStyle = DataGridViewCellStyle43
        Me.d16.HeaderText = "16"
        Me.d16.Name = "d16"
        Me.d16.ReadOnly = True
        Me.d16.Width = 30
        '
        'd17
        '
        Me.d17.DataPropertyName = "d17"
        DataGridViewCellStyle44.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.d17.DefaultCellStyle = DataGridViewCellStyle44
        Me.d17.HeaderText = "17"
        Me.d17.Name = "d17"
        Me.d17.ReadOnly = True
        Me.d17.Width = 30
        '
        'd18
        '
        Me.d18.DataPropertyName = "d18"
        DataGridViewCellStyle45.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.d18.DefaultCellStyle = DataGridViewCellStyle45
        Me.d18.HeaderText = "18"
        Me.d18.Name = "d18"
        Me.d18.ReadOnly = True
        Me.d18.Width = 30
        '
        'd19
        '
        Me.d19.DataPropertyName = "d19"
        DataGridViewCellStyle46.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.d19.DefaultCellStyle = DataGridViewCellStyle46
        Me.d19.HeaderText = "19"
        Me.d19.Name = "d19"
        Me.d19.ReadOnly = True
        Me.d19.Width = 30
        '
        'd20
        '
        Me.d20.DataPropertyName = "d20"
        DataGridViewCellStyle47.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.d20.DefaultCellStyle = DataGridViewCellStyle47
        Me.d20.HeaderText = "20"
        Me.d20.Name = "d20"
        Me.d20.ReadOnly = True
        Me.d20.Width = 30
        '
        'd21
        '
        Me.d21.DataPropertyName = "d21"
        Me.d21.HeaderText = "21"
        Me.d21.Name = "d21"
        Me.d21.ReadOnly = True
        Me.d21.Width = 30
        '
        'd22
        '
        Me.d22.DataPropertyName = "d22"
        Me.d22.HeaderText = "22"
        Me.d22.Name = "d22"
        Me.d22.ReadOnly = True
        Me.d22.Width = 30
        '
        'd23
        '
        Me.d23.DataPropertyName = "d23"
        DataGridViewCellStyle48.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.d23.DefaultCellStyle = DataGridViewCellStyle48
        Me.d23.HeaderText = "23"
        Me.d23.Name = "d23"
        Me.d23.ReadOnly = True
        Me.d23.Width = 30
        '
        'd24
        '
        Me.d24.DataPropertyName = "d24"
        Me.d24.HeaderText = "24"
        Me.d24.Name = "d24"
        Me.d24.ReadOnly = True
        Me.d24.Width = 30
        '
        'd25
        '
        Me.d25.DataPropertyName = "d25"
        Me.d25.HeaderText = "25"
        Me.d25.Name = "d25"
        Me.d25.ReadOnly = True
        Me.d25.Width = 30
        '
        'd26
        '
        Me.d26.DataPropertyName = "d26"
        Me.d26.HeaderText = "26"
        Me.d26.Name = "d26"
        Me.d26.ReadOnly = True
        Me.d26.Width = 30
        '
        'd27
        '
        Me.d27.DataPropertyName = "d27"
        Me.d27.HeaderText = "27"
        Me.d27.Name = "d27"
        Me.d27.ReadOnly = True
        Me.d27.Width = 30
        '
        'd28
        '
        Me.d28.DataPropertyName = "d28"
        Me.d28.HeaderText = "28"
        Me.d28.Name = "d28"
        Me.d28.ReadOnly = True
        Me.d28.Width = 30
        '
        'd29
        '
        Me.d29.DataPropertyName = "d29"
        Me.d29.HeaderText = "29"
        Me.d29.Name = "d29"
        Me.d29.ReadOnly = True
        Me.d29.Width = 30
        '
        'd30
        '
        Me.d30.DataPropertyName = "d30"
        Me.d30.HeaderText = "30"
        Me.d30.Name = "d30"
        Me.d30.ReadOnly = True
        Me.d30.Width = 30
        '
        'd31
        '
        Me.d31.DataPropertyName = "d31"
        Me.d31.HeaderText = "31"
        Me.d31.Name = "d31"
        Me.d31.ReadOnly = True
        Me.d31.Width = 30
        '
        'frmAttendanceRegister
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1284, 605)
        Me.Controls.Add(Me.dg_EmployeeAttendeanceRegister)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAttendanceRegister"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Attendance Register"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dg_EmployeeAttendeanceRegister, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fbd As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents btn_Go As System.Windows.Forms.Button
    Friend WithEvents drp_Year As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents drp_Month As System.Windows.Forms.ComboBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lbl_TotalRecords As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btn_reset As System.Windows.Forms.Button
    Friend WithEvents btn_filter As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chk_IsEmpExact As System.Windows.Forms.CheckBox
    Friend WithEvents txt_EmployeeName As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_EmployeeCode As System.Windows.Forms.TextBox
    Friend WithEvents lst_Department As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dg_EmployeeAttendeanceRegister As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btn_Export As System.Windows.Forms.Button
    Friend WithEvents drp_EmploymentType As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents drp_Company As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents drp_designation As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents drp_status As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents drp_category As System.Windows.Forms.ComboBox
    Friend WithEvents EmployeeCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Company As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Department As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents drp_Location As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
End Class
