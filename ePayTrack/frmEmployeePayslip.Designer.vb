<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmployeePayslip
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEmployeePayslip))
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.btn_recalculate = New System.Windows.Forms.Button()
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
        Me.drp_Year = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.drp_Month = New System.Windows.Forms.ComboBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lbl_TotalRecords = New System.Windows.Forms.ToolStripStatusLabel()
        Me.fbd = New System.Windows.Forms.FolderBrowserDialog()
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
        Me.dg_EmployeePayslip = New System.Windows.Forms.DataGridView()
        Me.Check = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PaySlipRecordId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Company = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Department = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Basic = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HRA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Conveyance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TDS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ESIC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LOP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalEarning = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalDeduction = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NetSalary = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IsFreezed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FreezedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnFreezedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.chk_CheckAll = New System.Windows.Forms.CheckBox()
        Me.Panel7.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dg_EmployeePayslip, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.btn_recalculate)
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
        Me.Panel7.Controls.Add(Me.drp_Year)
        Me.Panel7.Controls.Add(Me.Label10)
        Me.Panel7.Controls.Add(Me.Label11)
        Me.Panel7.Controls.Add(Me.drp_Month)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 40)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1106, 82)
        Me.Panel7.TabIndex = 64
        '
        'btn_recalculate
        '
        Me.btn_recalculate.Location = New System.Drawing.Point(214, 8)
        Me.btn_recalculate.Name = "btn_recalculate"
        Me.btn_recalculate.Size = New System.Drawing.Size(148, 23)
        Me.btn_recalculate.TabIndex = 84
        Me.btn_recalculate.Text = "Recalculate Payslip Details"
        Me.btn_recalculate.UseVisualStyleBackColor = True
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
        Me.drp_Month.TabIndex = 111
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1106, 40)
        Me.Panel2.TabIndex = 63
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(198, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Employee Payslip Details"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.LightGray
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbl_TotalRecords})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 576)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1106, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 65
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lbl_TotalRecords
        '
        Me.lbl_TotalRecords.Name = "lbl_TotalRecords"
        Me.lbl_TotalRecords.Size = New System.Drawing.Size(111, 17)
        Me.lbl_TotalRecords.Text = "ToolStripStatusLabel1"
        '
        'fbd
        '
        Me.fbd.SelectedPath = "C:\Documents and Settings\Administrator\Desktop"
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
        Me.Panel5.Size = New System.Drawing.Size(134, 454)
        Me.Panel5.TabIndex = 67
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
        'dg_EmployeePayslip
        '
        Me.dg_EmployeePayslip.AllowUserToAddRows = False
        Me.dg_EmployeePayslip.AllowUserToDeleteRows = False
        Me.dg_EmployeePayslip.AllowUserToResizeRows = False
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.Black
        Me.dg_EmployeePayslip.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle20
        Me.dg_EmployeePayslip.BackgroundColor = System.Drawing.Color.White
        Me.dg_EmployeePayslip.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dg_EmployeePayslip.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle15.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dg_EmployeePayslip.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.dg_EmployeePayslip.ColumnHeadersHeight = 22
        Me.dg_EmployeePayslip.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dg_EmployeePayslip.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Check, Me.Id, Me.PaySlipRecordId, Me.EmployeeCode, Me.EmployeeName, Me.Company, Me.Department, Me.Basic, Me.HRA, Me.DA, Me.Conveyance, Me.OT, Me.TDS, Me.PF, Me.ESIC, Me.PT, Me.LOP, Me.TotalEarning, Me.TotalDeduction, Me.NetSalary, Me.IsFreezed})
        Me.dg_EmployeePayslip.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg_EmployeePayslip.DefaultCellStyle = DataGridViewCellStyle19
        Me.dg_EmployeePayslip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg_EmployeePayslip.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dg_EmployeePayslip.EnableHeadersVisualStyles = False
        Me.dg_EmployeePayslip.GridColor = System.Drawing.Color.Black
        Me.dg_EmployeePayslip.Location = New System.Drawing.Point(134, 122)
        Me.dg_EmployeePayslip.MultiSelect = False
        Me.dg_EmployeePayslip.Name = "dg_EmployeePayslip"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dg_EmployeePayslip.RowHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.dg_EmployeePayslip.RowHeadersVisible = False
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.Black
        Me.dg_EmployeePayslip.RowsDefaultCellStyle = DataGridViewCellStyle17
        Me.dg_EmployeePayslip.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dg_EmployeePayslip.RowTemplate.Height = 25
        Me.dg_EmployeePayslip.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg_EmployeePayslip.ShowCellErrors = False
        Me.dg_EmployeePayslip.Size = New System.Drawing.Size(972, 454)
        Me.dg_EmployeePayslip.StandardTab = True
        Me.dg_EmployeePayslip.TabIndex = 0
        '
        'Check
        '
        Me.Check.HeaderText = ""
        Me.Check.Name = "Check"
        Me.Check.Width = 20
        '
        'Id
        '
        Me.Id.DataPropertyName = "EmployeeId"
        Me.Id.HeaderText = "EmployeeId"
        Me.Id.Name = "Id"
        Me.Id.Visible = False
        '
        'PaySlipRecordId
        '
        Me.PaySlipRecordId.DataPropertyName = "PaySlipRecordId"
        Me.PaySlipRecordId.HeaderText = "PaySlipRecordId"
        Me.PaySlipRecordId.Name = "PaySlipRecordId"
        Me.PaySlipRecordId.Visible = False
        '
        'EmployeeCode
        '
        Me.EmployeeCode.DataPropertyName = "EmployeeCode"
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Arial", 9.75!)
        DataGridViewCellStyle18.Padding = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.EmployeeCode.DefaultCellStyle = DataGridViewCellStyle18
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
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 9.75!)
        DataGridViewCellStyle2.Padding = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.EmployeeName.DefaultCellStyle = DataGridViewCellStyle2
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
        'Basic
        '
        Me.Basic.DataPropertyName = "Basic"
        Me.Basic.HeaderText = "Basic"
        Me.Basic.Name = "Basic"
        Me.Basic.ReadOnly = True
        Me.Basic.Width = 80
        '
        'HRA
        '
        Me.HRA.DataPropertyName = "HRA"
        Me.HRA.HeaderText = "HRA"
        Me.HRA.Name = "HRA"
        Me.HRA.ReadOnly = True
        Me.HRA.Width = 50
        '
        'DA
        '
        Me.DA.DataPropertyName = "DA"
        Me.DA.HeaderText = "DA"
        Me.DA.Name = "DA"
        Me.DA.ReadOnly = True
        Me.DA.Width = 50
        '
        'Conveyance
        '
        Me.Conveyance.DataPropertyName = "Conveyance"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Conveyance.DefaultCellStyle = DataGridViewCellStyle3
        Me.Conveyance.HeaderText = "Conveyance"
        Me.Conveyance.Name = "Conveyance"
        Me.Conveyance.ReadOnly = True
        Me.Conveyance.Width = 75
        '
        'OT
        '
        Me.OT.DataPropertyName = "TotalOT"
        Me.OT.HeaderText = "OT"
        Me.OT.Name = "OT"
        Me.OT.Width = 50
        '
        'TDS
        '
        Me.TDS.DataPropertyName = "TDS"
        Me.TDS.HeaderText = "TDS"
        Me.TDS.Name = "TDS"
        Me.TDS.ReadOnly = True
        Me.TDS.Width = 50
        '
        'PF
        '
        Me.PF.DataPropertyName = "PF"
        Me.PF.HeaderText = "PF"
        Me.PF.Name = "PF"
        Me.PF.ReadOnly = True
        Me.PF.Width = 40
        '
        'ESIC
        '
        Me.ESIC.DataPropertyName = "ESIC"
        Me.ESIC.HeaderText = "ESIC"
        Me.ESIC.Name = "ESIC"
        Me.ESIC.ReadOnly = True
        Me.ESIC.Width = 50
        '
        'PT
        '
        Me.PT.DataPropertyName = "PT"
        Me.PT.HeaderText = "PT"
        Me.PT.Name = "PT"
        Me.PT.ReadOnly = True
        Me.PT.Width = 40
        '
        'LOP
        '
        Me.LOP.DataPropertyName = "TotalLOP"
        Me.LOP.HeaderText = "LOP"
        Me.LOP.Name = "LOP"
        Me.LOP.Width = 50
        '
        'TotalEarning
        '
        Me.TotalEarning.DataPropertyName = "TotalEarning"
        Me.TotalEarning.HeaderText = "Tot. Earning"
        Me.TotalEarning.Name = "TotalEarning"
        Me.TotalEarning.Width = 85
        '
        'TotalDeduction
        '
        Me.TotalDeduction.DataPropertyName = "TotalDeduction"
        Me.TotalDeduction.HeaderText = "Tot.Deduction"
        Me.TotalDeduction.Name = "TotalDeduction"
        Me.TotalDeduction.Width = 85
        '
        'NetSalary
        '
        Me.NetSalary.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.NetSalary.DataPropertyName = "NetSalary"
        Me.NetSalary.HeaderText = "Net Salary"
        Me.NetSalary.Name = "NetSalary"
        '
        'IsFreezed
        '
        Me.IsFreezed.DataPropertyName = "IsFreezed"
        Me.IsFreezed.HeaderText = "Freezed"
        Me.IsFreezed.Name = "IsFreezed"
        Me.IsFreezed.Width = 52
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditToolStripMenuItem, Me.FreezedToolStripMenuItem, Me.UnFreezedToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(138, 70)
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'FreezedToolStripMenuItem
        '
        Me.FreezedToolStripMenuItem.Name = "FreezedToolStripMenuItem"
        Me.FreezedToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.FreezedToolStripMenuItem.Text = "Freezed"
        '
        'UnFreezedToolStripMenuItem
        '
        Me.UnFreezedToolStripMenuItem.Name = "UnFreezedToolStripMenuItem"
        Me.UnFreezedToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.UnFreezedToolStripMenuItem.Text = "UnFreezed"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(147, 208)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox1.TabIndex = 69
        Me.CheckBox1.Text = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'chk_CheckAll
        '
        Me.chk_CheckAll.AutoSize = True
        Me.chk_CheckAll.Location = New System.Drawing.Point(137, 128)
        Me.chk_CheckAll.Name = "chk_CheckAll"
        Me.chk_CheckAll.Size = New System.Drawing.Size(15, 14)
        Me.chk_CheckAll.TabIndex = 70
        Me.chk_CheckAll.UseVisualStyleBackColor = True
        '
        'frmEmployeePayslip
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1106, 598)
        Me.Controls.Add(Me.chk_CheckAll)
        Me.Controls.Add(Me.dg_EmployeePayslip)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmEmployeePayslip"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Employee Payslip Details"
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dg_EmployeePayslip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents drp_Location As System.Windows.Forms.ComboBox
    Friend WithEvents drp_EmploymentType As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents drp_Company As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents drp_designation As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents drp_status As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents drp_category As System.Windows.Forms.ComboBox
    Friend WithEvents drp_Year As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents drp_Month As System.Windows.Forms.ComboBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lbl_TotalRecords As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents fbd As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btn_reset As System.Windows.Forms.Button
    Friend WithEvents btn_filter As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chk_IsEmpExact As System.Windows.Forms.CheckBox
    Friend WithEvents txt_EmployeeName As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_EmployeeCode As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lst_Department As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dg_EmployeePayslip As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_CheckAll As System.Windows.Forms.CheckBox
    Friend WithEvents FreezedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnFreezedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Check As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PaySlipRecordId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Company As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Department As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Basic As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HRA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Conveyance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TDS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ESIC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LOP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalEarning As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalDeduction As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NetSalary As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IsFreezed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_recalculate As System.Windows.Forms.Button
End Class
