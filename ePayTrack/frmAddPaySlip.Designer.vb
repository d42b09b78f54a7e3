<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddPaySlip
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
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btn_add = New System.Windows.Forms.Button()
        Me.lbl_EmployeeId = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.chk_IsFreezed = New System.Windows.Forms.CheckBox()
        Me.txt_Employee = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtp_Effectivedate = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_LWOP = New System.Windows.Forms.TextBox()
        Me.txt_TotalLOP = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txt_LopPerDay = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txt_absentdays = New System.Windows.Forms.TextBox()
        Me.txt_TotalDeductions = New System.Windows.Forms.TextBox()
        Me.txt_PT = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_PF = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt_ESIC = New System.Windows.Forms.TextBox()
        Me.ESIC = New System.Windows.Forms.Label()
        Me.txt_TDS = New System.Windows.Forms.TextBox()
        Me.TDS = New System.Windows.Forms.Label()
        Me.Dg_Deductions = New System.Windows.Forms.DataGridView()
        Me.DeductionType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Id1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeductionAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeductionRemarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txt_OTHours = New System.Windows.Forms.MaskedTextBox()
        Me.txt_totalOT = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txt_OtperHour = New System.Windows.Forms.TextBox()
        Me.txt_TotalEarning = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_Conveyance = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_DA = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_HRA = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_basic = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Dg_Earnings = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txt_NetSalary = New System.Windows.Forms.TextBox()
        Me.lbl_NetSalary = New System.Windows.Forms.Label()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Dg_Deductions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Dg_Earnings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_add
        '
        Me.btn_add.Location = New System.Drawing.Point(439, 530)
        Me.btn_add.Name = "btn_add"
        Me.btn_add.Size = New System.Drawing.Size(79, 23)
        Me.btn_add.TabIndex = 20
        Me.btn_add.Text = "Update"
        Me.btn_add.UseVisualStyleBackColor = True
        '
        'lbl_EmployeeId
        '
        Me.lbl_EmployeeId.AutoSize = True
        Me.lbl_EmployeeId.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_EmployeeId.ForeColor = System.Drawing.Color.White
        Me.lbl_EmployeeId.Location = New System.Drawing.Point(26, 12)
        Me.lbl_EmployeeId.Name = "lbl_EmployeeId"
        Me.lbl_EmployeeId.Size = New System.Drawing.Size(44, 13)
        Me.lbl_EmployeeId.TabIndex = 6
        Me.lbl_EmployeeId.Text = "EmpID"
        Me.lbl_EmployeeId.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel3.Controls.Add(Me.chk_IsFreezed)
        Me.Panel3.Controls.Add(Me.txt_Employee)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.lbl_EmployeeId)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 38)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(609, 36)
        Me.Panel3.TabIndex = 13
        '
        'chk_IsFreezed
        '
        Me.chk_IsFreezed.AutoSize = True
        Me.chk_IsFreezed.Location = New System.Drawing.Point(533, 10)
        Me.chk_IsFreezed.Name = "chk_IsFreezed"
        Me.chk_IsFreezed.Size = New System.Drawing.Size(67, 17)
        Me.chk_IsFreezed.TabIndex = 7
        Me.chk_IsFreezed.Text = "Freeze It"
        Me.chk_IsFreezed.UseVisualStyleBackColor = True
        '
        'txt_Employee
        '
        Me.txt_Employee.Location = New System.Drawing.Point(88, 7)
        Me.txt_Employee.Name = "txt_Employee"
        Me.txt_Employee.ReadOnly = True
        Me.txt_Employee.Size = New System.Drawing.Size(220, 20)
        Me.txt_Employee.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(15, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Employee "
        '
        'dtp_Effectivedate
        '
        Me.dtp_Effectivedate.CustomFormat = "MMMM yyyy"
        Me.dtp_Effectivedate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_Effectivedate.Location = New System.Drawing.Point(481, 11)
        Me.dtp_Effectivedate.Name = "dtp_Effectivedate"
        Me.dtp_Effectivedate.Size = New System.Drawing.Size(127, 20)
        Me.dtp_Effectivedate.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(386, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Effective Date"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(6, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(126, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Pay Slip Details"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightGray
        Me.Panel2.Controls.Add(Me.dtp_Effectivedate)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(609, 38)
        Me.Panel2.TabIndex = 0
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(525, 529)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 21
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txt_LWOP)
        Me.GroupBox2.Controls.Add(Me.txt_TotalLOP)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.txt_LopPerDay)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.txt_absentdays)
        Me.GroupBox2.Controls.Add(Me.txt_TotalDeductions)
        Me.GroupBox2.Controls.Add(Me.txt_PT)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.txt_PF)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.txt_ESIC)
        Me.GroupBox2.Controls.Add(Me.ESIC)
        Me.GroupBox2.Controls.Add(Me.txt_TDS)
        Me.GroupBox2.Controls.Add(Me.TDS)
        Me.GroupBox2.Controls.Add(Me.Dg_Deductions)
        Me.GroupBox2.Location = New System.Drawing.Point(308, 80)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(296, 415)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Deductions"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(143, 122)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(66, 13)
        Me.Label9.TabIndex = 118
        Me.Label9.Text = "LWOP Days"
        '
        'txt_LWOP
        '
        Me.txt_LWOP.Location = New System.Drawing.Point(213, 119)
        Me.txt_LWOP.Name = "txt_LWOP"
        Me.txt_LWOP.Size = New System.Drawing.Size(72, 20)
        Me.txt_LWOP.TabIndex = 17
        '
        'txt_TotalLOP
        '
        Me.txt_TotalLOP.Location = New System.Drawing.Point(73, 180)
        Me.txt_TotalLOP.Name = "txt_TotalLOP"
        Me.txt_TotalLOP.ReadOnly = True
        Me.txt_TotalLOP.Size = New System.Drawing.Size(214, 20)
        Me.txt_TotalLOP.TabIndex = 116
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(14, 182)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(55, 13)
        Me.Label18.TabIndex = 115
        Me.Label18.Text = "Total LOP"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(3, 154)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(67, 13)
        Me.Label19.TabIndex = 114
        Me.Label19.Text = "LOP Per day"
        '
        'txt_LopPerDay
        '
        Me.txt_LopPerDay.Location = New System.Drawing.Point(72, 152)
        Me.txt_LopPerDay.Name = "txt_LopPerDay"
        Me.txt_LopPerDay.Size = New System.Drawing.Size(215, 20)
        Me.txt_LopPerDay.TabIndex = 18
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(4, 121)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(67, 13)
        Me.Label20.TabIndex = 112
        Me.Label20.Text = "Absent Days"
        '
        'txt_absentdays
        '
        Me.txt_absentdays.Location = New System.Drawing.Point(73, 118)
        Me.txt_absentdays.Name = "txt_absentdays"
        Me.txt_absentdays.Size = New System.Drawing.Size(66, 20)
        Me.txt_absentdays.TabIndex = 16
        '
        'txt_TotalDeductions
        '
        Me.txt_TotalDeductions.Location = New System.Drawing.Point(117, 389)
        Me.txt_TotalDeductions.Name = "txt_TotalDeductions"
        Me.txt_TotalDeductions.ReadOnly = True
        Me.txt_TotalDeductions.Size = New System.Drawing.Size(168, 20)
        Me.txt_TotalDeductions.TabIndex = 107
        '
        'txt_PT
        '
        Me.txt_PT.Location = New System.Drawing.Point(200, 85)
        Me.txt_PT.Name = "txt_PT"
        Me.txt_PT.Size = New System.Drawing.Size(86, 20)
        Me.txt_PT.TabIndex = 15
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 392)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(116, 13)
        Me.Label13.TabIndex = 102
        Me.Label13.Text = "Total Deductions : "
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(173, 89)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(21, 13)
        Me.Label10.TabIndex = 89
        Me.Label10.Text = "PT"
        '
        'txt_PF
        '
        Me.txt_PF.Location = New System.Drawing.Point(73, 86)
        Me.txt_PF.Name = "txt_PF"
        Me.txt_PF.Size = New System.Drawing.Size(94, 20)
        Me.txt_PF.TabIndex = 14
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(49, 88)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(20, 13)
        Me.Label11.TabIndex = 87
        Me.Label11.Text = "PF"
        '
        'txt_ESIC
        '
        Me.txt_ESIC.Location = New System.Drawing.Point(73, 53)
        Me.txt_ESIC.Name = "txt_ESIC"
        Me.txt_ESIC.Size = New System.Drawing.Size(214, 20)
        Me.txt_ESIC.TabIndex = 13
        '
        'ESIC
        '
        Me.ESIC.AutoSize = True
        Me.ESIC.Location = New System.Drawing.Point(38, 55)
        Me.ESIC.Name = "ESIC"
        Me.ESIC.Size = New System.Drawing.Size(31, 13)
        Me.ESIC.TabIndex = 85
        Me.ESIC.Text = "ESIC"
        '
        'txt_TDS
        '
        Me.txt_TDS.Location = New System.Drawing.Point(73, 20)
        Me.txt_TDS.Name = "txt_TDS"
        Me.txt_TDS.Size = New System.Drawing.Size(214, 20)
        Me.txt_TDS.TabIndex = 12
        '
        'TDS
        '
        Me.TDS.AutoSize = True
        Me.TDS.Location = New System.Drawing.Point(40, 22)
        Me.TDS.Name = "TDS"
        Me.TDS.Size = New System.Drawing.Size(29, 13)
        Me.TDS.TabIndex = 83
        Me.TDS.Text = "TDS"
        '
        'Dg_Deductions
        '
        Me.Dg_Deductions.AllowUserToAddRows = False
        Me.Dg_Deductions.AllowUserToDeleteRows = False
        Me.Dg_Deductions.AllowUserToResizeRows = False
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.Color.Black
        Me.Dg_Deductions.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle32
        Me.Dg_Deductions.BackgroundColor = System.Drawing.Color.White
        Me.Dg_Deductions.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.Dg_Deductions.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dg_Deductions.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DeductionType, Me.Id1, Me.DeductionAmount, Me.DeductionRemarks})
        Me.Dg_Deductions.ContextMenuStrip = Me.ContextMenuStrip2
        Me.Dg_Deductions.Location = New System.Drawing.Point(7, 210)
        Me.Dg_Deductions.MultiSelect = False
        Me.Dg_Deductions.Name = "Dg_Deductions"
        Me.Dg_Deductions.ReadOnly = True
        Me.Dg_Deductions.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dg_Deductions.RowHeadersDefaultCellStyle = DataGridViewCellStyle33
        Me.Dg_Deductions.RowHeadersVisible = False
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.Color.Black
        Me.Dg_Deductions.RowsDefaultCellStyle = DataGridViewCellStyle34
        Me.Dg_Deductions.RowTemplate.Height = 15
        Me.Dg_Deductions.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dg_Deductions.Size = New System.Drawing.Size(278, 168)
        Me.Dg_Deductions.TabIndex = 19
        '
        'DeductionType
        '
        Me.DeductionType.DataPropertyName = "DeductionType"
        Me.DeductionType.HeaderText = "Type"
        Me.DeductionType.Name = "DeductionType"
        Me.DeductionType.ReadOnly = True
        '
        'Id1
        '
        Me.Id1.DataPropertyName = "PaySlipDeductionId"
        Me.Id1.HeaderText = "Id"
        Me.Id1.Name = "Id1"
        Me.Id1.ReadOnly = True
        Me.Id1.Visible = False
        '
        'DeductionAmount
        '
        Me.DeductionAmount.DataPropertyName = "Amount"
        Me.DeductionAmount.HeaderText = "Amount"
        Me.DeductionAmount.Name = "DeductionAmount"
        Me.DeductionAmount.ReadOnly = True
        Me.DeductionAmount.Width = 75
        '
        'DeductionRemarks
        '
        Me.DeductionRemarks.DataPropertyName = "Remarks"
        Me.DeductionRemarks.HeaderText = "Remarks"
        Me.DeductionRemarks.Name = "DeductionRemarks"
        Me.DeductionRemarks.ReadOnly = True
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(117, 70)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(116, 22)
        Me.ToolStripMenuItem1.Text = "Add"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(116, 22)
        Me.ToolStripMenuItem2.Text = "Edit"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(116, 22)
        Me.ToolStripMenuItem3.Text = "Delete"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txt_OTHours)
        Me.GroupBox1.Controls.Add(Me.txt_totalOT)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.txt_OtperHour)
        Me.GroupBox1.Controls.Add(Me.txt_TotalEarning)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txt_Conveyance)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txt_DA)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txt_HRA)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txt_basic)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Dg_Earnings)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 80)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(296, 415)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Earnings"
        '
        'txt_OTHours
        '
        Me.txt_OTHours.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txt_OTHours.Location = New System.Drawing.Point(75, 150)
        Me.txt_OTHours.Name = "txt_OTHours"
        Me.txt_OTHours.Size = New System.Drawing.Size(51, 20)
        Me.txt_OTHours.TabIndex = 7
        '
        'txt_totalOT
        '
        Me.txt_totalOT.Location = New System.Drawing.Point(76, 180)
        Me.txt_totalOT.Name = "txt_totalOT"
        Me.txt_totalOT.ReadOnly = True
        Me.txt_totalOT.Size = New System.Drawing.Size(214, 20)
        Me.txt_totalOT.TabIndex = 9
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(21, 183)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(49, 13)
        Me.Label17.TabIndex = 109
        Me.Label17.Text = "Total OT"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(127, 153)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(70, 13)
        Me.Label16.TabIndex = 108
        Me.Label16.Text = "OT Per Hour "
        '
        'txt_OtperHour
        '
        Me.txt_OtperHour.Location = New System.Drawing.Point(203, 150)
        Me.txt_OtperHour.Name = "txt_OtperHour"
        Me.txt_OtperHour.Size = New System.Drawing.Size(87, 20)
        Me.txt_OtperHour.TabIndex = 8
        '
        'txt_TotalEarning
        '
        Me.txt_TotalEarning.Location = New System.Drawing.Point(116, 388)
        Me.txt_TotalEarning.Name = "txt_TotalEarning"
        Me.txt_TotalEarning.ReadOnly = True
        Me.txt_TotalEarning.Size = New System.Drawing.Size(174, 20)
        Me.txt_TotalEarning.TabIndex = 106
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(9, 391)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(101, 13)
        Me.Label12.TabIndex = 105
        Me.Label12.Text = "Total Earnings : "
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(14, 153)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 13)
        Me.Label8.TabIndex = 82
        Me.Label8.Text = "OT Hours"
        '
        'txt_Conveyance
        '
        Me.txt_Conveyance.Location = New System.Drawing.Point(76, 117)
        Me.txt_Conveyance.Name = "txt_Conveyance"
        Me.txt_Conveyance.Size = New System.Drawing.Size(214, 20)
        Me.txt_Conveyance.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 120)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 13)
        Me.Label7.TabIndex = 79
        Me.Label7.Text = "Conveyance"
        '
        'txt_DA
        '
        Me.txt_DA.Location = New System.Drawing.Point(76, 84)
        Me.txt_DA.Name = "txt_DA"
        Me.txt_DA.Size = New System.Drawing.Size(214, 20)
        Me.txt_DA.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(48, 87)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(22, 13)
        Me.Label6.TabIndex = 77
        Me.Label6.Text = "DA"
        '
        'txt_HRA
        '
        Me.txt_HRA.Location = New System.Drawing.Point(76, 51)
        Me.txt_HRA.Name = "txt_HRA"
        Me.txt_HRA.Size = New System.Drawing.Size(214, 20)
        Me.txt_HRA.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(40, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 13)
        Me.Label2.TabIndex = 75
        Me.Label2.Text = "HRA"
        '
        'txt_basic
        '
        Me.txt_basic.Location = New System.Drawing.Point(76, 18)
        Me.txt_basic.Name = "txt_basic"
        Me.txt_basic.Size = New System.Drawing.Size(214, 20)
        Me.txt_basic.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(37, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 13)
        Me.Label5.TabIndex = 73
        Me.Label5.Text = "Basic"
        '
        'Dg_Earnings
        '
        Me.Dg_Earnings.AllowUserToAddRows = False
        Me.Dg_Earnings.AllowUserToDeleteRows = False
        Me.Dg_Earnings.AllowUserToResizeRows = False
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle35.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle35.SelectionForeColor = System.Drawing.Color.Black
        Me.Dg_Earnings.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle35
        Me.Dg_Earnings.BackgroundColor = System.Drawing.Color.White
        Me.Dg_Earnings.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.Dg_Earnings.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dg_Earnings.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.Id, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
        Me.Dg_Earnings.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Dg_Earnings.Location = New System.Drawing.Point(12, 209)
        Me.Dg_Earnings.MultiSelect = False
        Me.Dg_Earnings.Name = "Dg_Earnings"
        Me.Dg_Earnings.ReadOnly = True
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle36.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle36.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle36.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle36.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle36.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dg_Earnings.RowHeadersDefaultCellStyle = DataGridViewCellStyle36
        Me.Dg_Earnings.RowHeadersVisible = False
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle37.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.Color.Black
        Me.Dg_Earnings.RowsDefaultCellStyle = DataGridViewCellStyle37
        Me.Dg_Earnings.RowTemplate.Height = 15
        Me.Dg_Earnings.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dg_Earnings.Size = New System.Drawing.Size(278, 168)
        Me.Dg_Earnings.TabIndex = 10
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "EarningType"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Type"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'Id
        '
        Me.Id.DataPropertyName = "PaySlipEarningId"
        Me.Id.HeaderText = "Id"
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Amount"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 75
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Remarks"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Remarks"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToolStripMenuItem, Me.EditToolStripMenuItem, Me.DeleteToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(117, 70)
        '
        'AddToolStripMenuItem
        '
        Me.AddToolStripMenuItem.Name = "AddToolStripMenuItem"
        Me.AddToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.AddToolStripMenuItem.Text = "Add"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 504)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(60, 13)
        Me.Label14.TabIndex = 103
        Me.Label14.Text = "Net Pay :"
        '
        'txt_NetSalary
        '
        Me.txt_NetSalary.Location = New System.Drawing.Point(67, 500)
        Me.txt_NetSalary.Name = "txt_NetSalary"
        Me.txt_NetSalary.ReadOnly = True
        Me.txt_NetSalary.Size = New System.Drawing.Size(93, 20)
        Me.txt_NetSalary.TabIndex = 108
        '
        'lbl_NetSalary
        '
        Me.lbl_NetSalary.AutoSize = True
        Me.lbl_NetSalary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_NetSalary.Location = New System.Drawing.Point(164, 505)
        Me.lbl_NetSalary.Name = "lbl_NetSalary"
        Me.lbl_NetSalary.Size = New System.Drawing.Size(45, 13)
        Me.lbl_NetSalary.TabIndex = 109
        Me.lbl_NetSalary.Text = "Label21"
        '
        'frmAddPaySlip
        '
        Me.AcceptButton = Me.btn_add
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(609, 555)
        Me.Controls.Add(Me.lbl_NetSalary)
        Me.Controls.Add(Me.txt_NetSalary)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btn_add)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.btn_Close)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddPaySlip"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Pay Slip"
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.Dg_Deductions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Dg_Earnings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_add As System.Windows.Forms.Button
    Friend WithEvents lbl_EmployeeId As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txt_Employee As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Dg_Deductions As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Dg_Earnings As System.Windows.Forms.DataGridView
    Friend WithEvents txt_basic As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_HRA As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_DA As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_Conveyance As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dtp_Effectivedate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_PT As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txt_PF As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txt_ESIC As System.Windows.Forms.TextBox
    Friend WithEvents ESIC As System.Windows.Forms.Label
    Friend WithEvents txt_TDS As System.Windows.Forms.TextBox
    Friend WithEvents TDS As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txt_TotalDeductions As System.Windows.Forms.TextBox
    Friend WithEvents txt_TotalEarning As System.Windows.Forms.TextBox
    Friend WithEvents txt_NetSalary As System.Windows.Forms.TextBox
    Friend WithEvents chk_IsFreezed As System.Windows.Forms.CheckBox
    Friend WithEvents txt_totalOT As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txt_OtperHour As System.Windows.Forms.TextBox
    Friend WithEvents txt_TotalLOP As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txt_LopPerDay As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txt_absentdays As System.Windows.Forms.TextBox
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_LWOP As System.Windows.Forms.TextBox
    Friend WithEvents DeductionType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Id1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeductionAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeductionRemarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txt_OTHours As System.Windows.Forms.MaskedTextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lbl_NetSalary As System.Windows.Forms.Label
End Class
