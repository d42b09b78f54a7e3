<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmployeePayDetailsList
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_TotalRecords = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btn_reset = New System.Windows.Forms.Button()
        Me.btn_filter = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.drp_Company = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chk_IsEmpExact = New System.Windows.Forms.CheckBox()
        Me.txt_EmployeeName = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_EmployeeCode = New System.Windows.Forms.TextBox()
        Me.lst_Department = New System.Windows.Forms.ListBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Dg_SalaryStructure = New System.Windows.Forms.DataGridView()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PaymentType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PANCardNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BankName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BankAccountNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ISCECode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PFNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ESICNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Dg_SalaryStructure, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1157, 49)
        Me.Panel2.TabIndex = 65
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(886, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(271, 49)
        Me.Panel1.TabIndex = 58
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(3, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(172, 18)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "Employee Pay Details"
        '
        'lbl_TotalRecords
        '
        Me.lbl_TotalRecords.Name = "lbl_TotalRecords"
        Me.lbl_TotalRecords.Size = New System.Drawing.Size(111, 17)
        Me.lbl_TotalRecords.Text = "ToolStripStatusLabel1"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.LightGray
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbl_TotalRecords})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 574)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1157, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 66
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.btn_reset)
        Me.Panel5.Controls.Add(Me.btn_filter)
        Me.Panel5.Controls.Add(Me.GroupBox2)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(0, 49)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(137, 525)
        Me.Panel5.TabIndex = 70
        '
        'btn_reset
        '
        Me.btn_reset.Location = New System.Drawing.Point(83, 359)
        Me.btn_reset.Name = "btn_reset"
        Me.btn_reset.Size = New System.Drawing.Size(45, 23)
        Me.btn_reset.TabIndex = 12
        Me.btn_reset.Text = "Reset"
        Me.btn_reset.UseVisualStyleBackColor = True
        '
        'btn_filter
        '
        Me.btn_filter.Location = New System.Drawing.Point(27, 359)
        Me.btn_filter.Name = "btn_filter"
        Me.btn_filter.Size = New System.Drawing.Size(48, 23)
        Me.btn_filter.TabIndex = 11
        Me.btn_filter.Text = "Filter"
        Me.btn_filter.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.drp_Company)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.chk_IsEmpExact)
        Me.GroupBox2.Controls.Add(Me.txt_EmployeeName)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txt_EmployeeCode)
        Me.GroupBox2.Controls.Add(Me.lst_Department)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(123, 348)
        Me.GroupBox2.TabIndex = 13
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Filter"
        '
        'drp_Company
        '
        Me.drp_Company.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Company.FormattingEnabled = True
        Me.drp_Company.Location = New System.Drawing.Point(9, 153)
        Me.drp_Company.Name = "drp_Company"
        Me.drp_Company.Size = New System.Drawing.Size(102, 21)
        Me.drp_Company.TabIndex = 17
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 137)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Company"
        '
        'chk_IsEmpExact
        '
        Me.chk_IsEmpExact.AutoSize = True
        Me.chk_IsEmpExact.Location = New System.Drawing.Point(50, 62)
        Me.chk_IsEmpExact.Name = "chk_IsEmpExact"
        Me.chk_IsEmpExact.Size = New System.Drawing.Size(67, 17)
        Me.chk_IsEmpExact.TabIndex = 15
        Me.chk_IsEmpExact.Text = "Is Exact "
        Me.chk_IsEmpExact.UseVisualStyleBackColor = True
        '
        'txt_EmployeeName
        '
        Me.txt_EmployeeName.Location = New System.Drawing.Point(8, 102)
        Me.txt_EmployeeName.Name = "txt_EmployeeName"
        Me.txt_EmployeeName.Size = New System.Drawing.Size(105, 20)
        Me.txt_EmployeeName.TabIndex = 14
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Employee Code"
        '
        'txt_EmployeeCode
        '
        Me.txt_EmployeeCode.Location = New System.Drawing.Point(8, 36)
        Me.txt_EmployeeCode.Name = "txt_EmployeeCode"
        Me.txt_EmployeeCode.Size = New System.Drawing.Size(105, 20)
        Me.txt_EmployeeCode.TabIndex = 6
        '
        'lst_Department
        '
        Me.lst_Department.FormattingEnabled = True
        Me.lst_Department.Location = New System.Drawing.Point(9, 197)
        Me.lst_Department.Name = "lst_Department"
        Me.lst_Department.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lst_Department.Size = New System.Drawing.Size(102, 134)
        Me.lst_Department.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 179)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Department"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 86)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Employee Name"
        '
        'Dg_SalaryStructure
        '
        Me.Dg_SalaryStructure.AllowUserToAddRows = False
        Me.Dg_SalaryStructure.AllowUserToDeleteRows = False
        Me.Dg_SalaryStructure.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.Dg_SalaryStructure.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Dg_SalaryStructure.BackgroundColor = System.Drawing.Color.White
        Me.Dg_SalaryStructure.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.Menu
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dg_SalaryStructure.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.Dg_SalaryStructure.ColumnHeadersHeight = 25
        Me.Dg_SalaryStructure.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Dg_SalaryStructure.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id, Me.EmployeeCode, Me.EmployeeName, Me.PaymentType, Me.PANCardNumber, Me.BankName, Me.BankAccountNumber, Me.ISCECode, Me.PFNumber, Me.ESICNumber})
        Me.Dg_SalaryStructure.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Dg_SalaryStructure.DefaultCellStyle = DataGridViewCellStyle3
        Me.Dg_SalaryStructure.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dg_SalaryStructure.EnableHeadersVisualStyles = False
        Me.Dg_SalaryStructure.GridColor = System.Drawing.Color.Black
        Me.Dg_SalaryStructure.Location = New System.Drawing.Point(137, 49)
        Me.Dg_SalaryStructure.MultiSelect = False
        Me.Dg_SalaryStructure.Name = "Dg_SalaryStructure"
        Me.Dg_SalaryStructure.ReadOnly = True
        Me.Dg_SalaryStructure.RowHeadersVisible = False
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.Dg_SalaryStructure.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.Dg_SalaryStructure.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dg_SalaryStructure.Size = New System.Drawing.Size(1020, 525)
        Me.Dg_SalaryStructure.TabIndex = 71
        '
        'Id
        '
        Me.Id.DataPropertyName = "EmployeeId"
        Me.Id.HeaderText = "EmployeeId"
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Visible = False
        '
        'EmployeeCode
        '
        Me.EmployeeCode.DataPropertyName = "EmployeeCode"
        Me.EmployeeCode.HeaderText = "Emp Code"
        Me.EmployeeCode.Name = "EmployeeCode"
        Me.EmployeeCode.ReadOnly = True
        Me.EmployeeCode.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.EmployeeCode.Width = 120
        '
        'EmployeeName
        '
        Me.EmployeeName.DataPropertyName = "EmployeeName"
        Me.EmployeeName.HeaderText = "Emp Name"
        Me.EmployeeName.Name = "EmployeeName"
        Me.EmployeeName.ReadOnly = True
        '
        'PaymentType
        '
        Me.PaymentType.DataPropertyName = "PaymentType"
        Me.PaymentType.HeaderText = "Payment Type"
        Me.PaymentType.Name = "PaymentType"
        Me.PaymentType.ReadOnly = True
        Me.PaymentType.Width = 120
        '
        'PANCardNumber
        '
        Me.PANCardNumber.DataPropertyName = "PANCardNumber"
        Me.PANCardNumber.HeaderText = "PAN Number"
        Me.PANCardNumber.Name = "PANCardNumber"
        Me.PANCardNumber.ReadOnly = True
        '
        'BankName
        '
        Me.BankName.DataPropertyName = "BankName"
        Me.BankName.HeaderText = "BankName"
        Me.BankName.Name = "BankName"
        Me.BankName.ReadOnly = True
        '
        'BankAccountNumber
        '
        Me.BankAccountNumber.DataPropertyName = "BankAccountNumber"
        Me.BankAccountNumber.HeaderText = "Bank Account No."
        Me.BankAccountNumber.Name = "BankAccountNumber"
        Me.BankAccountNumber.ReadOnly = True
        Me.BankAccountNumber.Width = 150
        '
        'ISCECode
        '
        Me.ISCECode.DataPropertyName = "ISCECode"
        Me.ISCECode.HeaderText = "ISCE Code"
        Me.ISCECode.Name = "ISCECode"
        Me.ISCECode.ReadOnly = True
        Me.ISCECode.Width = 120
        '
        'PFNumber
        '
        Me.PFNumber.DataPropertyName = "PFNumber"
        Me.PFNumber.HeaderText = "PF Number"
        Me.PFNumber.Name = "PFNumber"
        Me.PFNumber.ReadOnly = True
        '
        'ESICNumber
        '
        Me.ESICNumber.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ESICNumber.DataPropertyName = "ESICNumber"
        Me.ESICNumber.HeaderText = "ESIC  Number"
        Me.ESICNumber.Name = "ESICNumber"
        Me.ESICNumber.ReadOnly = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(104, 26)
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'frmEmployeePayDetailsList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1157, 596)
        Me.Controls.Add(Me.Dg_SalaryStructure)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmEmployeePayDetailsList"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Employee PayDetails List"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.Dg_SalaryStructure, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_TotalRecords As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btn_reset As System.Windows.Forms.Button
    Friend WithEvents btn_filter As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents drp_Company As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chk_IsEmpExact As System.Windows.Forms.CheckBox
    Friend WithEvents txt_EmployeeName As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_EmployeeCode As System.Windows.Forms.TextBox
    Friend WithEvents lst_Department As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Dg_SalaryStructure As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PaymentType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PANCardNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BankName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BankAccountNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ISCECode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PFNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ESICNumber As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
