<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmployeeSalaryStructure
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Dg_Earnings = New System.Windows.Forms.DataGridView
        Me.Type = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Amount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txt_OT = New System.Windows.Forms.TextBox
        Me.chk_OTPerHour = New System.Windows.Forms.CheckBox
        Me.txt_Conveyance = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_DA = New System.Windows.Forms.TextBox
        Me.txt_basic = New System.Windows.Forms.TextBox
        Me.txt_HRA = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbl_EmployeeName = New System.Windows.Forms.Label
        Me.dtp_effectiveDate = New System.Windows.Forms.DateTimePicker
        Me.Label7 = New System.Windows.Forms.Label
        Me.btn_Update = New System.Windows.Forms.Button
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.btn_Close = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Chk_IsFloatingESIC = New System.Windows.Forms.CheckBox
        Me.Chk_IsFloatingPT = New System.Windows.Forms.CheckBox
        Me.Chk_IsFloatingPF = New System.Windows.Forms.CheckBox
        Me.rbtn_ChangeAsDayInMonth = New System.Windows.Forms.RadioButton
        Me.rbtn_IsFixed = New System.Windows.Forms.RadioButton
        Me.Label11 = New System.Windows.Forms.Label
        Me.txt_LOP = New System.Windows.Forms.TextBox
        Me.txt_EmployerPFContribution = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txt_PF = New System.Windows.Forms.TextBox
        Me.Chk_PF = New System.Windows.Forms.CheckBox
        Me.txt_EmployerESICContribution = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Chk_PT = New System.Windows.Forms.CheckBox
        Me.txt_PT = New System.Windows.Forms.TextBox
        Me.chk_TDS = New System.Windows.Forms.CheckBox
        Me.Txt_ESIC = New System.Windows.Forms.TextBox
        Me.chk_esic = New System.Windows.Forms.CheckBox
        Me.txt_TDS = New System.Windows.Forms.TextBox
        Me.Chk_LOP = New System.Windows.Forms.CheckBox
        Me.Dg_Deductions = New System.Windows.Forms.DataGridView
        Me.DeductionType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Id1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DeductionAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DeductionRemarks = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        CType(Me.Dg_Earnings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Dg_Deductions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Dg_Earnings
        '
        Me.Dg_Earnings.AllowUserToAddRows = False
        Me.Dg_Earnings.AllowUserToDeleteRows = False
        Me.Dg_Earnings.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.Dg_Earnings.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Dg_Earnings.BackgroundColor = System.Drawing.Color.White
        Me.Dg_Earnings.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.Dg_Earnings.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dg_Earnings.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Type, Me.Id, Me.Amount, Me.Remarks})
        Me.Dg_Earnings.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Dg_Earnings.Location = New System.Drawing.Point(12, 287)
        Me.Dg_Earnings.MultiSelect = False
        Me.Dg_Earnings.Name = "Dg_Earnings"
        Me.Dg_Earnings.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dg_Earnings.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.Dg_Earnings.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.Dg_Earnings.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.Dg_Earnings.RowTemplate.Height = 15
        Me.Dg_Earnings.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dg_Earnings.Size = New System.Drawing.Size(403, 135)
        Me.Dg_Earnings.TabIndex = 21
        '
        'Type
        '
        Me.Type.DataPropertyName = "EarningType"
        Me.Type.HeaderText = "Type"
        Me.Type.Name = "Type"
        Me.Type.ReadOnly = True
        Me.Type.Width = 150
        '
        'Id
        '
        Me.Id.DataPropertyName = "SalaryStructureEarningId"
        Me.Id.HeaderText = "Id"
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Visible = False
        '
        'Amount
        '
        Me.Amount.DataPropertyName = "Amount"
        Me.Amount.HeaderText = "Amount"
        Me.Amount.Name = "Amount"
        Me.Amount.ReadOnly = True
        Me.Amount.Width = 75
        '
        'Remarks
        '
        Me.Remarks.DataPropertyName = "Remarks"
        Me.Remarks.HeaderText = "Remarks"
        Me.Remarks.Name = "Remarks"
        Me.Remarks.ReadOnly = True
        Me.Remarks.Width = 175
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
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(421, 267)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(187, 13)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Other Deducatable Components"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txt_OT)
        Me.GroupBox1.Controls.Add(Me.chk_OTPerHour)
        Me.GroupBox1.Controls.Add(Me.txt_Conveyance)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txt_DA)
        Me.GroupBox1.Controls.Add(Me.txt_basic)
        Me.GroupBox1.Controls.Add(Me.txt_HRA)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 33)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(805, 82)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Standard Earnings"
        '
        'txt_OT
        '
        Me.txt_OT.BackColor = System.Drawing.SystemColors.Window
        Me.txt_OT.Enabled = False
        Me.txt_OT.Location = New System.Drawing.Point(93, 49)
        Me.txt_OT.Name = "txt_OT"
        Me.txt_OT.Size = New System.Drawing.Size(118, 20)
        Me.txt_OT.TabIndex = 7
        '
        'chk_OTPerHour
        '
        Me.chk_OTPerHour.AutoSize = True
        Me.chk_OTPerHour.Location = New System.Drawing.Point(5, 51)
        Me.chk_OTPerHour.Name = "chk_OTPerHour"
        Me.chk_OTPerHour.Size = New System.Drawing.Size(85, 17)
        Me.chk_OTPerHour.TabIndex = 6
        Me.chk_OTPerHour.Text = "OT per Hour"
        Me.chk_OTPerHour.UseVisualStyleBackColor = True
        '
        'txt_Conveyance
        '
        Me.txt_Conveyance.BackColor = System.Drawing.Color.White
        Me.txt_Conveyance.Location = New System.Drawing.Point(646, 17)
        Me.txt_Conveyance.Name = "txt_Conveyance"
        Me.txt_Conveyance.Size = New System.Drawing.Size(148, 20)
        Me.txt_Conveyance.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(577, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.TabIndex = 46
        Me.Label1.Text = "Conveyance"
        '
        'txt_DA
        '
        Me.txt_DA.BackColor = System.Drawing.Color.White
        Me.txt_DA.Location = New System.Drawing.Point(425, 19)
        Me.txt_DA.Name = "txt_DA"
        Me.txt_DA.Size = New System.Drawing.Size(150, 20)
        Me.txt_DA.TabIndex = 4
        '
        'txt_basic
        '
        Me.txt_basic.BackColor = System.Drawing.SystemColors.Window
        Me.txt_basic.Location = New System.Drawing.Point(93, 19)
        Me.txt_basic.Name = "txt_basic"
        Me.txt_basic.Size = New System.Drawing.Size(118, 20)
        Me.txt_basic.TabIndex = 2
        '
        'txt_HRA
        '
        Me.txt_HRA.BackColor = System.Drawing.Color.White
        Me.txt_HRA.Location = New System.Drawing.Point(256, 19)
        Me.txt_HRA.Name = "txt_HRA"
        Me.txt_HRA.Size = New System.Drawing.Size(134, 20)
        Me.txt_HRA.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(393, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(22, 13)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "DA"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(54, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 13)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "Basic"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(220, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 13)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "HRA"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(626, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "Effective Date"
        '
        'lbl_EmployeeName
        '
        Me.lbl_EmployeeName.AutoSize = True
        Me.lbl_EmployeeName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_EmployeeName.Location = New System.Drawing.Point(13, 8)
        Me.lbl_EmployeeName.Name = "lbl_EmployeeName"
        Me.lbl_EmployeeName.Size = New System.Drawing.Size(93, 13)
        Me.lbl_EmployeeName.TabIndex = 30
        Me.lbl_EmployeeName.Text = "EmployeeName"
        '
        'dtp_effectiveDate
        '
        Me.dtp_effectiveDate.CustomFormat = "MMMM yyyy"
        Me.dtp_effectiveDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_effectiveDate.Location = New System.Drawing.Point(707, 7)
        Me.dtp_effectiveDate.Name = "dtp_effectiveDate"
        Me.dtp_effectiveDate.Size = New System.Drawing.Size(110, 20)
        Me.dtp_effectiveDate.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(14, 264)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(158, 13)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "Other Earning Components"
        '
        'btn_Update
        '
        Me.btn_Update.Location = New System.Drawing.Point(742, 247)
        Me.btn_Update.Name = "btn_Update"
        Me.btn_Update.Size = New System.Drawing.Size(75, 23)
        Me.btn_Update.TabIndex = 20
        Me.btn_Update.Text = "Update"
        Me.btn_Update.UseVisualStyleBackColor = True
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
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(747, 428)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 23
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Chk_IsFloatingESIC)
        Me.GroupBox2.Controls.Add(Me.Chk_IsFloatingPT)
        Me.GroupBox2.Controls.Add(Me.Chk_IsFloatingPF)
        Me.GroupBox2.Controls.Add(Me.rbtn_ChangeAsDayInMonth)
        Me.GroupBox2.Controls.Add(Me.rbtn_IsFixed)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.txt_LOP)
        Me.GroupBox2.Controls.Add(Me.txt_EmployerPFContribution)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.txt_PF)
        Me.GroupBox2.Controls.Add(Me.Chk_PF)
        Me.GroupBox2.Controls.Add(Me.txt_EmployerESICContribution)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Chk_PT)
        Me.GroupBox2.Controls.Add(Me.txt_PT)
        Me.GroupBox2.Controls.Add(Me.chk_TDS)
        Me.GroupBox2.Controls.Add(Me.Txt_ESIC)
        Me.GroupBox2.Controls.Add(Me.chk_esic)
        Me.GroupBox2.Controls.Add(Me.txt_TDS)
        Me.GroupBox2.Controls.Add(Me.Chk_LOP)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 129)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(805, 107)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Standard Deductables"
        '
        'Chk_IsFloatingESIC
        '
        Me.Chk_IsFloatingESIC.AutoSize = True
        Me.Chk_IsFloatingESIC.Enabled = False
        Me.Chk_IsFloatingESIC.Location = New System.Drawing.Point(626, 81)
        Me.Chk_IsFloatingESIC.Name = "Chk_IsFloatingESIC"
        Me.Chk_IsFloatingESIC.Size = New System.Drawing.Size(90, 17)
        Me.Chk_IsFloatingESIC.TabIndex = 72
        Me.Chk_IsFloatingESIC.Text = "Floating ESIC"
        Me.Chk_IsFloatingESIC.UseVisualStyleBackColor = True
        '
        'Chk_IsFloatingPT
        '
        Me.Chk_IsFloatingPT.AutoSize = True
        Me.Chk_IsFloatingPT.Enabled = False
        Me.Chk_IsFloatingPT.Location = New System.Drawing.Point(531, 81)
        Me.Chk_IsFloatingPT.Name = "Chk_IsFloatingPT"
        Me.Chk_IsFloatingPT.Size = New System.Drawing.Size(80, 17)
        Me.Chk_IsFloatingPT.TabIndex = 71
        Me.Chk_IsFloatingPT.Text = "Floating PT"
        Me.Chk_IsFloatingPT.UseVisualStyleBackColor = True
        '
        'Chk_IsFloatingPF
        '
        Me.Chk_IsFloatingPF.AutoSize = True
        Me.Chk_IsFloatingPF.Enabled = False
        Me.Chk_IsFloatingPF.Location = New System.Drawing.Point(433, 80)
        Me.Chk_IsFloatingPF.Name = "Chk_IsFloatingPF"
        Me.Chk_IsFloatingPF.Size = New System.Drawing.Size(79, 17)
        Me.Chk_IsFloatingPF.TabIndex = 70
        Me.Chk_IsFloatingPF.Text = "Floating PF"
        Me.Chk_IsFloatingPF.UseVisualStyleBackColor = True
        '
        'rbtn_ChangeAsDayInMonth
        '
        Me.rbtn_ChangeAsDayInMonth.AutoSize = True
        Me.rbtn_ChangeAsDayInMonth.Checked = True
        Me.rbtn_ChangeAsDayInMonth.Location = New System.Drawing.Point(337, 78)
        Me.rbtn_ChangeAsDayInMonth.Name = "rbtn_ChangeAsDayInMonth"
        Me.rbtn_ChangeAsDayInMonth.Size = New System.Drawing.Size(62, 17)
        Me.rbtn_ChangeAsDayInMonth.TabIndex = 69
        Me.rbtn_ChangeAsDayInMonth.TabStop = True
        Me.rbtn_ChangeAsDayInMonth.Text = "Floating"
        Me.rbtn_ChangeAsDayInMonth.UseVisualStyleBackColor = True
        '
        'rbtn_IsFixed
        '
        Me.rbtn_IsFixed.AutoSize = True
        Me.rbtn_IsFixed.Location = New System.Drawing.Point(288, 78)
        Me.rbtn_IsFixed.Name = "rbtn_IsFixed"
        Me.rbtn_IsFixed.Size = New System.Drawing.Size(53, 17)
        Me.rbtn_IsFixed.TabIndex = 68
        Me.rbtn_IsFixed.Text = "Fixed "
        Me.rbtn_IsFixed.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(233, 80)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(45, 13)
        Me.Label11.TabIndex = 67
        Me.Label11.Text = "Per Day"
        '
        'txt_LOP
        '
        Me.txt_LOP.BackColor = System.Drawing.Color.White
        Me.txt_LOP.Enabled = False
        Me.txt_LOP.Location = New System.Drawing.Point(78, 76)
        Me.txt_LOP.Name = "txt_LOP"
        Me.txt_LOP.Size = New System.Drawing.Size(148, 20)
        Me.txt_LOP.TabIndex = 19
        '
        'txt_EmployerPFContribution
        '
        Me.txt_EmployerPFContribution.BackColor = System.Drawing.Color.White
        Me.txt_EmployerPFContribution.Enabled = False
        Me.txt_EmployerPFContribution.Location = New System.Drawing.Point(603, 50)
        Me.txt_EmployerPFContribution.Name = "txt_EmployerPFContribution"
        Me.txt_EmployerPFContribution.Size = New System.Drawing.Size(190, 20)
        Me.txt_EmployerPFContribution.TabIndex = 17
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(430, 53)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(165, 13)
        Me.Label13.TabIndex = 66
        Me.Label13.Text = "Employer Contribution towards PF"
        '
        'txt_PF
        '
        Me.txt_PF.BackColor = System.Drawing.Color.White
        Me.txt_PF.Enabled = False
        Me.txt_PF.Location = New System.Drawing.Point(288, 49)
        Me.txt_PF.Name = "txt_PF"
        Me.txt_PF.Size = New System.Drawing.Size(132, 20)
        Me.txt_PF.TabIndex = 17
        '
        'Chk_PF
        '
        Me.Chk_PF.AutoSize = True
        Me.Chk_PF.Location = New System.Drawing.Point(236, 52)
        Me.Chk_PF.Name = "Chk_PF"
        Me.Chk_PF.Size = New System.Drawing.Size(39, 17)
        Me.Chk_PF.TabIndex = 16
        Me.Chk_PF.Text = "PF"
        Me.Chk_PF.UseVisualStyleBackColor = True
        '
        'txt_EmployerESICContribution
        '
        Me.txt_EmployerESICContribution.BackColor = System.Drawing.Color.White
        Me.txt_EmployerESICContribution.Enabled = False
        Me.txt_EmployerESICContribution.Location = New System.Drawing.Point(603, 24)
        Me.txt_EmployerESICContribution.Name = "txt_EmployerESICContribution"
        Me.txt_EmployerESICContribution.Size = New System.Drawing.Size(190, 20)
        Me.txt_EmployerESICContribution.TabIndex = 13
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(430, 27)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(148, 13)
        Me.Label10.TabIndex = 62
        Me.Label10.Text = "Employer Contribution to ESIC"
        '
        'Chk_PT
        '
        Me.Chk_PT.AutoSize = True
        Me.Chk_PT.Location = New System.Drawing.Point(20, 52)
        Me.Chk_PT.Name = "Chk_PT"
        Me.Chk_PT.Size = New System.Drawing.Size(40, 17)
        Me.Chk_PT.TabIndex = 14
        Me.Chk_PT.Text = "PT"
        Me.Chk_PT.UseVisualStyleBackColor = True
        '
        'txt_PT
        '
        Me.txt_PT.BackColor = System.Drawing.Color.White
        Me.txt_PT.Enabled = False
        Me.txt_PT.Location = New System.Drawing.Point(80, 48)
        Me.txt_PT.Name = "txt_PT"
        Me.txt_PT.Size = New System.Drawing.Size(146, 20)
        Me.txt_PT.TabIndex = 15
        '
        'chk_TDS
        '
        Me.chk_TDS.AutoSize = True
        Me.chk_TDS.Location = New System.Drawing.Point(20, 25)
        Me.chk_TDS.Name = "chk_TDS"
        Me.chk_TDS.Size = New System.Drawing.Size(48, 17)
        Me.chk_TDS.TabIndex = 9
        Me.chk_TDS.Text = "TDS"
        Me.chk_TDS.UseVisualStyleBackColor = True
        '
        'Txt_ESIC
        '
        Me.Txt_ESIC.BackColor = System.Drawing.Color.White
        Me.Txt_ESIC.Enabled = False
        Me.Txt_ESIC.Location = New System.Drawing.Point(287, 22)
        Me.Txt_ESIC.Name = "Txt_ESIC"
        Me.Txt_ESIC.Size = New System.Drawing.Size(132, 20)
        Me.Txt_ESIC.TabIndex = 12
        '
        'chk_esic
        '
        Me.chk_esic.AutoSize = True
        Me.chk_esic.Location = New System.Drawing.Point(236, 23)
        Me.chk_esic.Name = "chk_esic"
        Me.chk_esic.Size = New System.Drawing.Size(50, 17)
        Me.chk_esic.TabIndex = 11
        Me.chk_esic.Text = "ESIC"
        Me.chk_esic.UseVisualStyleBackColor = True
        '
        'txt_TDS
        '
        Me.txt_TDS.BackColor = System.Drawing.Color.White
        Me.txt_TDS.Enabled = False
        Me.txt_TDS.Location = New System.Drawing.Point(80, 22)
        Me.txt_TDS.Name = "txt_TDS"
        Me.txt_TDS.Size = New System.Drawing.Size(146, 20)
        Me.txt_TDS.TabIndex = 10
        '
        'Chk_LOP
        '
        Me.Chk_LOP.AutoSize = True
        Me.Chk_LOP.Location = New System.Drawing.Point(20, 78)
        Me.Chk_LOP.Name = "Chk_LOP"
        Me.Chk_LOP.Size = New System.Drawing.Size(47, 17)
        Me.Chk_LOP.TabIndex = 18
        Me.Chk_LOP.Text = "LOP"
        Me.Chk_LOP.UseVisualStyleBackColor = True
        '
        'Dg_Deductions
        '
        Me.Dg_Deductions.AllowUserToAddRows = False
        Me.Dg_Deductions.AllowUserToDeleteRows = False
        Me.Dg_Deductions.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.Dg_Deductions.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.Dg_Deductions.BackgroundColor = System.Drawing.Color.White
        Me.Dg_Deductions.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.Dg_Deductions.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dg_Deductions.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DeductionType, Me.Id1, Me.DeductionAmount, Me.DeductionRemarks})
        Me.Dg_Deductions.ContextMenuStrip = Me.ContextMenuStrip2
        Me.Dg_Deductions.Location = New System.Drawing.Point(420, 287)
        Me.Dg_Deductions.MultiSelect = False
        Me.Dg_Deductions.Name = "Dg_Deductions"
        Me.Dg_Deductions.ReadOnly = True
        Me.Dg_Deductions.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dg_Deductions.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.Dg_Deductions.RowHeadersVisible = False
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        Me.Dg_Deductions.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.Dg_Deductions.RowTemplate.Height = 15
        Me.Dg_Deductions.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dg_Deductions.Size = New System.Drawing.Size(403, 135)
        Me.Dg_Deductions.TabIndex = 22
        '
        'DeductionType
        '
        Me.DeductionType.DataPropertyName = "DeductionType"
        Me.DeductionType.HeaderText = "Type"
        Me.DeductionType.Name = "DeductionType"
        Me.DeductionType.ReadOnly = True
        Me.DeductionType.Width = 150
        '
        'Id1
        '
        Me.Id1.DataPropertyName = "SalaryStructureDeductionId"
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
        Me.DeductionRemarks.Width = 175
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBox1)
        Me.GroupBox3.Controls.Add(Me.TextBox2)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.TextBox3)
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        Me.GroupBox3.Controls.Add(Me.TextBox4)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.CheckBox2)
        Me.GroupBox3.Controls.Add(Me.TextBox5)
        Me.GroupBox3.Controls.Add(Me.CheckBox3)
        Me.GroupBox3.Controls.Add(Me.TextBox6)
        Me.GroupBox3.Controls.Add(Me.CheckBox4)
        Me.GroupBox3.Controls.Add(Me.TextBox7)
        Me.GroupBox3.Controls.Add(Me.CheckBox5)
        Me.GroupBox3.Location = New System.Drawing.Point(13, 129)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(805, 107)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Standard Deductables"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(78, 76)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(148, 20)
        Me.TextBox1.TabIndex = 19
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.Enabled = False
        Me.TextBox2.Location = New System.Drawing.Point(603, 50)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(134, 20)
        Me.TextBox2.TabIndex = 17
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(430, 53)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(165, 13)
        Me.Label8.TabIndex = 66
        Me.Label8.Text = "Employer Contribution towards PF"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.Enabled = False
        Me.TextBox3.Location = New System.Drawing.Point(288, 49)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(132, 20)
        Me.TextBox3.TabIndex = 17
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(236, 52)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(39, 17)
        Me.CheckBox1.TabIndex = 16
        Me.CheckBox1.Text = "PF"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.White
        Me.TextBox4.Enabled = False
        Me.TextBox4.Location = New System.Drawing.Point(603, 24)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(134, 20)
        Me.TextBox4.TabIndex = 13
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(430, 27)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(148, 13)
        Me.Label9.TabIndex = 62
        Me.Label9.Text = "Employer Contribution to ESIC"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(20, 52)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(40, 17)
        Me.CheckBox2.TabIndex = 14
        Me.CheckBox2.Text = "PT"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.White
        Me.TextBox5.Enabled = False
        Me.TextBox5.Location = New System.Drawing.Point(80, 48)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(146, 20)
        Me.TextBox5.TabIndex = 15
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(20, 25)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(48, 17)
        Me.CheckBox3.TabIndex = 9
        Me.CheckBox3.Text = "TDS"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.White
        Me.TextBox6.Enabled = False
        Me.TextBox6.Location = New System.Drawing.Point(287, 22)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(132, 20)
        Me.TextBox6.TabIndex = 12
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(236, 23)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(50, 17)
        Me.CheckBox4.TabIndex = 11
        Me.CheckBox4.Text = "ESIC"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.White
        Me.TextBox7.Enabled = False
        Me.TextBox7.Location = New System.Drawing.Point(80, 22)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(146, 20)
        Me.TextBox7.TabIndex = 10
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(20, 78)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(255, 17)
        Me.CheckBox5.TabIndex = 18
        Me.CheckBox5.Text = "LOP                                                         per Day"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'frmEmployeeSalaryStructure
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(830, 456)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.btn_Update)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lbl_EmployeeName)
        Me.Controls.Add(Me.dtp_effectiveDate)
        Me.Controls.Add(Me.Dg_Deductions)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Dg_Earnings)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEmployeeSalaryStructure"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Employee Salary Structure"
        CType(Me.Dg_Earnings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.Dg_Deductions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Dg_Earnings As System.Windows.Forms.DataGridView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_Conveyance As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtp_effectiveDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_DA As System.Windows.Forms.TextBox
    Friend WithEvents txt_basic As System.Windows.Forms.TextBox
    Friend WithEvents txt_HRA As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_EmployeeName As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btn_Update As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txt_OT As System.Windows.Forms.TextBox
    Friend WithEvents chk_OTPerHour As System.Windows.Forms.CheckBox
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_ESIC As System.Windows.Forms.TextBox
    Friend WithEvents chk_esic As System.Windows.Forms.CheckBox
    Friend WithEvents txt_TDS As System.Windows.Forms.TextBox
    Friend WithEvents txt_EmployerPFContribution As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txt_PF As System.Windows.Forms.TextBox
    Friend WithEvents Chk_PF As System.Windows.Forms.CheckBox
    Friend WithEvents txt_EmployerESICContribution As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Chk_PT As System.Windows.Forms.CheckBox
    Friend WithEvents txt_PT As System.Windows.Forms.TextBox
    Friend WithEvents chk_TDS As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_LOP As System.Windows.Forms.CheckBox
    Friend WithEvents txt_LOP As System.Windows.Forms.TextBox
    Friend WithEvents Dg_Deductions As System.Windows.Forms.DataGridView
    Friend WithEvents Type As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Amount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Remarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeductionType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Id1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeductionAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeductionRemarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents rbtn_ChangeAsDayInMonth As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_IsFixed As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_IsFloatingESIC As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IsFloatingPT As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IsFloatingPF As System.Windows.Forms.CheckBox
End Class
