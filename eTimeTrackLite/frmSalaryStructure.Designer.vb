<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSalaryStructure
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
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle14 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSalaryStructure))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btn_Import = New System.Windows.Forms.Button()
        Me.btn_export = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lbl_TotalRecords = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btn_Delete = New System.Windows.Forms.Button()
        Me.btn_Edit = New System.Windows.Forms.Button()
        Me.btn_Add = New System.Windows.Forms.Button()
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
        Me.EmployeeId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EffectiveDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Company = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Department = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Basic = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HRA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Conveyance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TDS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ESIC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Dg_SalaryStructure, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Panel2.Size = New System.Drawing.Size(1236, 49)
        Me.Panel2.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btn_Import)
        Me.Panel1.Controls.Add(Me.btn_export)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(965, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(271, 49)
        Me.Panel1.TabIndex = 58
        '
        'btn_Import
        '
        Me.btn_Import.Location = New System.Drawing.Point(131, 11)
        Me.btn_Import.Name = "btn_Import"
        Me.btn_Import.Size = New System.Drawing.Size(60, 23)
        Me.btn_Import.TabIndex = 56
        Me.btn_Import.Text = "Import"
        Me.btn_Import.UseVisualStyleBackColor = True
        '
        'btn_export
        '
        Me.btn_export.Location = New System.Drawing.Point(197, 11)
        Me.btn_export.Name = "btn_export"
        Me.btn_export.Size = New System.Drawing.Size(59, 23)
        Me.btn_export.TabIndex = 57
        Me.btn_export.Text = "Export"
        Me.btn_export.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(3, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(208, 18)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "Employee Salary Structure"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.LightGray
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbl_TotalRecords})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 610)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1236, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 56
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lbl_TotalRecords
        '
        Me.lbl_TotalRecords.Name = "lbl_TotalRecords"
        Me.lbl_TotalRecords.Size = New System.Drawing.Size(111, 17)
        Me.lbl_TotalRecords.Text = "ToolStripStatusLabel1"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.btn_Delete)
        Me.Panel4.Controls.Add(Me.btn_Edit)
        Me.Panel4.Controls.Add(Me.btn_Add)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(1129, 49)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(107, 561)
        Me.Panel4.TabIndex = 63
        '
        'btn_Delete
        '
        Me.btn_Delete.Location = New System.Drawing.Point(16, 85)
        Me.btn_Delete.Name = "btn_Delete"
        Me.btn_Delete.Size = New System.Drawing.Size(75, 23)
        Me.btn_Delete.TabIndex = 2
        Me.btn_Delete.Text = "Delete"
        Me.btn_Delete.UseVisualStyleBackColor = True
        '
        'btn_Edit
        '
        Me.btn_Edit.Location = New System.Drawing.Point(16, 56)
        Me.btn_Edit.Name = "btn_Edit"
        Me.btn_Edit.Size = New System.Drawing.Size(75, 23)
        Me.btn_Edit.TabIndex = 1
        Me.btn_Edit.Text = "Edit"
        Me.btn_Edit.UseVisualStyleBackColor = True
        '
        'btn_Add
        '
        Me.btn_Add.Location = New System.Drawing.Point(16, 27)
        Me.btn_Add.Name = "btn_Add"
        Me.btn_Add.Size = New System.Drawing.Size(75, 23)
        Me.btn_Add.TabIndex = 0
        Me.btn_Add.Text = "Add"
        Me.btn_Add.UseVisualStyleBackColor = True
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
        Me.Panel5.Size = New System.Drawing.Size(137, 561)
        Me.Panel5.TabIndex = 62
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
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.Black
        Me.Dg_SalaryStructure.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle10
        Me.Dg_SalaryStructure.BackgroundColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Dg_SalaryStructure.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.Menu
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dg_SalaryStructure.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.Dg_SalaryStructure.ColumnHeadersHeight = 25
        Me.Dg_SalaryStructure.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Dg_SalaryStructure.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.EmployeeId, Me.Id, Me.EffectiveDate, Me.EmployeeCode, Me.EmployeeName, Me.Company, Me.Department, Me.Basic, Me.HRA, Me.DA, Me.Conveyance, Me.TDS, Me.PF, Me.PT, Me.ESIC, Me.OT})
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Dg_SalaryStructure.DefaultCellStyle = DataGridViewCellStyle12
        Me.Dg_SalaryStructure.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dg_SalaryStructure.EnableHeadersVisualStyles = False
        Me.Dg_SalaryStructure.GridColor = System.Drawing.Color.Black
        Me.Dg_SalaryStructure.Location = New System.Drawing.Point(137, 49)
        Me.Dg_SalaryStructure.MultiSelect = False
        Me.Dg_SalaryStructure.Name = "Dg_SalaryStructure"
        Me.Dg_SalaryStructure.ReadOnly = True
        Me.Dg_SalaryStructure.RowHeadersVisible = False
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.Black
        Me.Dg_SalaryStructure.RowsDefaultCellStyle = DataGridViewCellStyle13
        Me.Dg_SalaryStructure.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dg_SalaryStructure.Size = New System.Drawing.Size(992, 561)
        Me.Dg_SalaryStructure.TabIndex = 64
        '
        'EmployeeId
        '
        Me.EmployeeId.DataPropertyName = "EmployeeId"
        Me.EmployeeId.HeaderText = "EmployeeId"
        Me.EmployeeId.Name = "EmployeeId"
        Me.EmployeeId.ReadOnly = True
        Me.EmployeeId.Visible = False
        '
        'Id
        '
        Me.Id.DataPropertyName = "SalaryStructureId"
        Me.Id.HeaderText = "SalaryStructureId"
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Visible = False
        '
        'EffectiveDate
        '
        Me.EffectiveDate.DataPropertyName = "EffectiveDate"
        DataGridViewCellStyle14.Format = "MMMM yyyy"
        Me.EffectiveDate.DefaultCellStyle = DataGridViewCellStyle14
        Me.EffectiveDate.HeaderText = "Effective Date"
        Me.EffectiveDate.Name = "EffectiveDate"
        Me.EffectiveDate.ReadOnly = True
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
        'Company
        '
        Me.Company.DataPropertyName = "CompanySName"
        Me.Company.HeaderText = "Company"
        Me.Company.Name = "Company"
        Me.Company.ReadOnly = True
        '
        'Department
        '
        Me.Department.DataPropertyName = "DepartmentSName"
        Me.Department.HeaderText = "Department"
        Me.Department.Name = "Department"
        Me.Department.ReadOnly = True
        '
        'Basic
        '
        Me.Basic.DataPropertyName = "Basic"
        Me.Basic.HeaderText = "Basic"
        Me.Basic.Name = "Basic"
        Me.Basic.ReadOnly = True
        Me.Basic.Width = 60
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
        Me.Conveyance.HeaderText = "Conveyance"
        Me.Conveyance.Name = "Conveyance"
        Me.Conveyance.ReadOnly = True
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
        'OT
        '
        Me.OT.DataPropertyName = "OTPerHour"
        Me.OT.HeaderText = "OT"
        Me.OT.Name = "OT"
        Me.OT.ReadOnly = True
        Me.OT.Width = 50
        '
        'frmSalaryStructure
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1236, 632)
        Me.Controls.Add(Me.Dg_SalaryStructure)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSalaryStructure"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Salary Sturcture"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.Dg_SalaryStructure, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lbl_TotalRecords As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btn_Delete As System.Windows.Forms.Button
    Friend WithEvents btn_Edit As System.Windows.Forms.Button
    Friend WithEvents btn_Add As System.Windows.Forms.Button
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
    Friend WithEvents btn_export As System.Windows.Forms.Button
    Friend WithEvents btn_Import As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents EmployeeId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EffectiveDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Company As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Department As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Basic As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HRA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Conveyance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TDS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ESIC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OT As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
