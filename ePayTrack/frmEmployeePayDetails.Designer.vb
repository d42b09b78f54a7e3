<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmployeePayDetails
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
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lbl_EmployeeName = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbtn_cash = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_IFSECode = New System.Windows.Forms.TextBox()
        Me.rbtn_cheque = New System.Windows.Forms.RadioButton()
        Me.rbtn_bankTransfer = New System.Windows.Forms.RadioButton()
        Me.txt_ESICNumber = New System.Windows.Forms.TextBox()
        Me.txt_PFno = New System.Windows.Forms.TextBox()
        Me.txt_PANCARDNumber = New System.Windows.Forms.TextBox()
        Me.txt_bankAccountNo = New System.Windows.Forms.TextBox()
        Me.Drp_Bankname = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dg_EmployeeSalary = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_Update = New System.Windows.Forms.Button()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.drp_PFScheme = New System.Windows.Forms.TextBox()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EffectiveDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Basic = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HRA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Conveyance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LOP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TDS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ESIC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dg_EmployeeSalary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_EmployeeName
        '
        Me.lbl_EmployeeName.AutoSize = True
        Me.lbl_EmployeeName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_EmployeeName.Location = New System.Drawing.Point(13, 10)
        Me.lbl_EmployeeName.Name = "lbl_EmployeeName"
        Me.lbl_EmployeeName.Size = New System.Drawing.Size(93, 13)
        Me.lbl_EmployeeName.TabIndex = 24
        Me.lbl_EmployeeName.Text = "EmployeeName"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Bank Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(342, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 13)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Bank A/C Number"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.drp_PFScheme)
        Me.GroupBox1.Controls.Add(Me.rbtn_cash)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txt_IFSECode)
        Me.GroupBox1.Controls.Add(Me.rbtn_cheque)
        Me.GroupBox1.Controls.Add(Me.rbtn_bankTransfer)
        Me.GroupBox1.Controls.Add(Me.txt_ESICNumber)
        Me.GroupBox1.Controls.Add(Me.txt_PFno)
        Me.GroupBox1.Controls.Add(Me.txt_PANCARDNumber)
        Me.GroupBox1.Controls.Add(Me.txt_bankAccountNo)
        Me.GroupBox1.Controls.Add(Me.Drp_Bankname)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 35)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(904, 114)
        Me.GroupBox1.TabIndex = 27
        Me.GroupBox1.TabStop = False
        '
        'rbtn_cash
        '
        Me.rbtn_cash.AutoSize = True
        Me.rbtn_cash.Location = New System.Drawing.Point(272, 19)
        Me.rbtn_cash.Name = "rbtn_cash"
        Me.rbtn_cash.Size = New System.Drawing.Size(49, 17)
        Me.rbtn_cash.TabIndex = 43
        Me.rbtn_cash.Text = "Cash"
        Me.rbtn_cash.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(670, 53)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 13)
        Me.Label8.TabIndex = 39
        Me.Label8.Text = "IFSE Code"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(666, 87)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 13)
        Me.Label9.TabIndex = 41
        Me.Label9.Text = "PF Scheme"
        '
        'txt_IFSECode
        '
        Me.txt_IFSECode.Location = New System.Drawing.Point(733, 49)
        Me.txt_IFSECode.Name = "txt_IFSECode"
        Me.txt_IFSECode.Size = New System.Drawing.Size(158, 20)
        Me.txt_IFSECode.TabIndex = 40
        '
        'rbtn_cheque
        '
        Me.rbtn_cheque.AutoSize = True
        Me.rbtn_cheque.Checked = True
        Me.rbtn_cheque.Location = New System.Drawing.Point(184, 19)
        Me.rbtn_cheque.Name = "rbtn_cheque"
        Me.rbtn_cheque.Size = New System.Drawing.Size(83, 17)
        Me.rbtn_cheque.TabIndex = 38
        Me.rbtn_cheque.TabStop = True
        Me.rbtn_cheque.Text = "Cheque/DD"
        Me.rbtn_cheque.UseVisualStyleBackColor = True
        '
        'rbtn_bankTransfer
        '
        Me.rbtn_bankTransfer.AutoSize = True
        Me.rbtn_bankTransfer.Location = New System.Drawing.Point(93, 17)
        Me.rbtn_bankTransfer.Name = "rbtn_bankTransfer"
        Me.rbtn_bankTransfer.Size = New System.Drawing.Size(92, 17)
        Me.rbtn_bankTransfer.TabIndex = 37
        Me.rbtn_bankTransfer.Text = "Bank Transfer"
        Me.rbtn_bankTransfer.UseVisualStyleBackColor = True
        '
        'txt_ESICNumber
        '
        Me.txt_ESICNumber.Location = New System.Drawing.Point(89, 79)
        Me.txt_ESICNumber.Name = "txt_ESICNumber"
        Me.txt_ESICNumber.Size = New System.Drawing.Size(236, 20)
        Me.txt_ESICNumber.TabIndex = 36
        '
        'txt_PFno
        '
        Me.txt_PFno.Location = New System.Drawing.Point(443, 82)
        Me.txt_PFno.Name = "txt_PFno"
        Me.txt_PFno.Size = New System.Drawing.Size(194, 20)
        Me.txt_PFno.TabIndex = 35
        '
        'txt_PANCARDNumber
        '
        Me.txt_PANCARDNumber.Location = New System.Drawing.Point(443, 14)
        Me.txt_PANCARDNumber.Name = "txt_PANCARDNumber"
        Me.txt_PANCARDNumber.Size = New System.Drawing.Size(194, 20)
        Me.txt_PANCARDNumber.TabIndex = 34
        '
        'txt_bankAccountNo
        '
        Me.txt_bankAccountNo.Location = New System.Drawing.Point(443, 48)
        Me.txt_bankAccountNo.Name = "txt_bankAccountNo"
        Me.txt_bankAccountNo.Size = New System.Drawing.Size(194, 20)
        Me.txt_bankAccountNo.TabIndex = 33
        '
        'Drp_Bankname
        '
        Me.Drp_Bankname.FormattingEnabled = True
        Me.Drp_Bankname.Location = New System.Drawing.Point(89, 47)
        Me.Drp_Bankname.Name = "Drp_Bankname"
        Me.Drp_Bankname.Size = New System.Drawing.Size(236, 21)
        Me.Drp_Bankname.TabIndex = 32
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(11, 82)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 13)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "ESIC Number"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(376, 82)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 13)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "PF Number"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(347, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 13)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "PAN Card Number"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "Payment Type"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 178)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 13)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Salary Structure"
        '
        'dg_EmployeeSalary
        '
        Me.dg_EmployeeSalary.AllowUserToAddRows = False
        Me.dg_EmployeeSalary.AllowUserToDeleteRows = False
        Me.dg_EmployeeSalary.AllowUserToResizeRows = False
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.Color.Black
        Me.dg_EmployeeSalary.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle34
        Me.dg_EmployeeSalary.BackgroundColor = System.Drawing.Color.White
        Me.dg_EmployeeSalary.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dg_EmployeeSalary.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg_EmployeeSalary.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id, Me.EffectiveDate, Me.Basic, Me.HRA, Me.DA, Me.Conveyance, Me.OT, Me.LOP, Me.TDS, Me.PF, Me.PT, Me.ESIC})
        Me.dg_EmployeeSalary.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle35.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle35.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle35.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg_EmployeeSalary.DefaultCellStyle = DataGridViewCellStyle35
        Me.dg_EmployeeSalary.Location = New System.Drawing.Point(15, 201)
        Me.dg_EmployeeSalary.MultiSelect = False
        Me.dg_EmployeeSalary.Name = "dg_EmployeeSalary"
        Me.dg_EmployeeSalary.ReadOnly = True
        Me.dg_EmployeeSalary.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle36.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle36.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle36.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle36.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle36.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dg_EmployeeSalary.RowHeadersDefaultCellStyle = DataGridViewCellStyle36
        Me.dg_EmployeeSalary.RowHeadersVisible = False
        Me.dg_EmployeeSalary.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle37.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.Color.Black
        Me.dg_EmployeeSalary.RowsDefaultCellStyle = DataGridViewCellStyle37
        Me.dg_EmployeeSalary.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg_EmployeeSalary.Size = New System.Drawing.Size(904, 301)
        Me.dg_EmployeeSalary.TabIndex = 29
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
        'btn_Update
        '
        Me.btn_Update.Location = New System.Drawing.Point(844, 155)
        Me.btn_Update.Name = "btn_Update"
        Me.btn_Update.Size = New System.Drawing.Size(75, 23)
        Me.btn_Update.TabIndex = 30
        Me.btn_Update.Text = "Update"
        Me.btn_Update.UseVisualStyleBackColor = True
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(844, 514)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 31
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'drp_PFScheme
        '
        Me.drp_PFScheme.Location = New System.Drawing.Point(733, 83)
        Me.drp_PFScheme.Name = "drp_PFScheme"
        Me.drp_PFScheme.Size = New System.Drawing.Size(158, 20)
        Me.drp_PFScheme.TabIndex = 44
        '
        'Id
        '
        Me.Id.DataPropertyName = "SalaryStructureId"
        Me.Id.HeaderText = "SalaryStuctureId"
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Visible = False
        '
        'EffectiveDate
        '
        Me.EffectiveDate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.EffectiveDate.DataPropertyName = "EffectiveDate"
        DataGridViewCellStyle38.Format = "dd MMM yyyy"
        Me.EffectiveDate.DefaultCellStyle = DataGridViewCellStyle38
        Me.EffectiveDate.HeaderText = "Effective Date"
        Me.EffectiveDate.Name = "EffectiveDate"
        Me.EffectiveDate.ReadOnly = True
        '
        'Basic
        '
        Me.Basic.DataPropertyName = "Basic"
        Me.Basic.HeaderText = "Basic"
        Me.Basic.Name = "Basic"
        Me.Basic.ReadOnly = True
        Me.Basic.Width = 75
        '
        'HRA
        '
        Me.HRA.DataPropertyName = "HRA"
        Me.HRA.HeaderText = "HRA"
        Me.HRA.Name = "HRA"
        Me.HRA.ReadOnly = True
        Me.HRA.Width = 75
        '
        'DA
        '
        Me.DA.DataPropertyName = "DA"
        Me.DA.HeaderText = "DA"
        Me.DA.Name = "DA"
        Me.DA.ReadOnly = True
        Me.DA.Width = 75
        '
        'Conveyance
        '
        Me.Conveyance.DataPropertyName = "Conveyance"
        Me.Conveyance.HeaderText = "Conveyance"
        Me.Conveyance.Name = "Conveyance"
        Me.Conveyance.ReadOnly = True
        Me.Conveyance.Width = 80
        '
        'OT
        '
        Me.OT.DataPropertyName = "OTPerHour"
        Me.OT.HeaderText = "OT per Hour"
        Me.OT.Name = "OT"
        Me.OT.ReadOnly = True
        Me.OT.Width = 95
        '
        'LOP
        '
        Me.LOP.DataPropertyName = "LOP"
        Me.LOP.HeaderText = "LOP per Day"
        Me.LOP.Name = "LOP"
        Me.LOP.ReadOnly = True
        Me.LOP.Width = 95
        '
        'TDS
        '
        Me.TDS.DataPropertyName = "TDS"
        Me.TDS.HeaderText = "TDS"
        Me.TDS.Name = "TDS"
        Me.TDS.ReadOnly = True
        Me.TDS.Width = 75
        '
        'PF
        '
        Me.PF.DataPropertyName = "PF"
        Me.PF.HeaderText = "PF"
        Me.PF.Name = "PF"
        Me.PF.ReadOnly = True
        Me.PF.Width = 50
        '
        'PT
        '
        Me.PT.DataPropertyName = "PT"
        Me.PT.HeaderText = "PT"
        Me.PT.Name = "PT"
        Me.PT.ReadOnly = True
        Me.PT.Width = 50
        '
        'ESIC
        '
        Me.ESIC.DataPropertyName = "ESIC"
        Me.ESIC.HeaderText = "ESIC"
        Me.ESIC.Name = "ESIC"
        Me.ESIC.ReadOnly = True
        Me.ESIC.Width = 50
        '
        'frmEmployeePayDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(927, 544)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.btn_Update)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dg_EmployeeSalary)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lbl_EmployeeName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEmployeePayDetails"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Employee Pay Details"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dg_EmployeeSalary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_EmployeeName As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rbtn_cheque As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_bankTransfer As System.Windows.Forms.RadioButton
    Friend WithEvents txt_ESICNumber As System.Windows.Forms.TextBox
    Friend WithEvents txt_PFno As System.Windows.Forms.TextBox
    Friend WithEvents txt_PANCARDNumber As System.Windows.Forms.TextBox
    Friend WithEvents txt_bankAccountNo As System.Windows.Forms.TextBox
    Friend WithEvents Drp_Bankname As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dg_EmployeeSalary As System.Windows.Forms.DataGridView
    Friend WithEvents btn_Update As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_IFSECode As System.Windows.Forms.TextBox
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rbtn_cash As System.Windows.Forms.RadioButton
    Friend WithEvents drp_PFScheme As System.Windows.Forms.TextBox
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EffectiveDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Basic As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HRA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Conveyance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LOP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TDS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ESIC As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
