<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOTRegister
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
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOTRegister))
        Me.txt_EmployeeName = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_EmployeeCode = New System.Windows.Forms.TextBox()
        Me.lst_Department = New System.Windows.Forms.ListBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chk_IsEmpExact = New System.Windows.Forms.CheckBox()
        Me.btn_reset = New System.Windows.Forms.Button()
        Me.btn_filter = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Pnl_UserControlToLoad = New System.Windows.Forms.Panel()
        Me.dg_EmployeeOTRegister = New System.Windows.Forms.DataGridView()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UpdateOverTimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeOverTimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btn_Export = New System.Windows.Forms.Button()
        Me.btn_Go = New System.Windows.Forms.Button()
        Me.drp_Month = New System.Windows.Forms.ComboBox()
        Me.drp_Year = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.pnl_MainPanel = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.drp_Location = New System.Windows.Forms.ComboBox()
        Me.drp_status = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.drp_EmploymentType = New System.Windows.Forms.ComboBox()
        Me.drp_designation = New System.Windows.Forms.ComboBox()
        Me.drp_category = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.drp_Company = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lbl_TotalRecords = New System.Windows.Forms.ToolStripStatusLabel()
        Me.fbd = New System.Windows.Forms.FolderBrowserDialog()
        Me.GroupBox1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Pnl_UserControlToLoad.SuspendLayout()
        CType(Me.dg_EmployeeOTRegister, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnl_MainPanel.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txt_EmployeeName
        '
        Me.txt_EmployeeName.Location = New System.Drawing.Point(6, 108)
        Me.txt_EmployeeName.Name = "txt_EmployeeName"
        Me.txt_EmployeeName.Size = New System.Drawing.Size(115, 20)
        Me.txt_EmployeeName.TabIndex = 14
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Employee Code"
        '
        'txt_EmployeeCode
        '
        Me.txt_EmployeeCode.Location = New System.Drawing.Point(6, 38)
        Me.txt_EmployeeCode.Name = "txt_EmployeeCode"
        Me.txt_EmployeeCode.Size = New System.Drawing.Size(115, 20)
        Me.txt_EmployeeCode.TabIndex = 6
        '
        'lst_Department
        '
        Me.lst_Department.FormattingEnabled = True
        Me.lst_Department.Location = New System.Drawing.Point(9, 159)
        Me.lst_Department.Name = "lst_Department"
        Me.lst_Department.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lst_Department.Size = New System.Drawing.Size(112, 121)
        Me.lst_Department.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 92)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Employee Name"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 140)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Department"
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
        Me.GroupBox1.Size = New System.Drawing.Size(130, 292)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filter"
        '
        'chk_IsEmpExact
        '
        Me.chk_IsEmpExact.AutoSize = True
        Me.chk_IsEmpExact.Location = New System.Drawing.Point(32, 64)
        Me.chk_IsEmpExact.Name = "chk_IsEmpExact"
        Me.chk_IsEmpExact.Size = New System.Drawing.Size(89, 17)
        Me.chk_IsEmpExact.TabIndex = 16
        Me.chk_IsEmpExact.Text = "Is Exact Filter"
        Me.chk_IsEmpExact.UseVisualStyleBackColor = True
        '
        'btn_reset
        '
        Me.btn_reset.Location = New System.Drawing.Point(81, 303)
        Me.btn_reset.Name = "btn_reset"
        Me.btn_reset.Size = New System.Drawing.Size(45, 23)
        Me.btn_reset.TabIndex = 12
        Me.btn_reset.Text = "Reset"
        Me.btn_reset.UseVisualStyleBackColor = True
        '
        'btn_filter
        '
        Me.btn_filter.Location = New System.Drawing.Point(27, 303)
        Me.btn_filter.Name = "btn_filter"
        Me.btn_filter.Size = New System.Drawing.Size(48, 23)
        Me.btn_filter.TabIndex = 11
        Me.btn_filter.Text = "Filter"
        Me.btn_filter.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.btn_reset)
        Me.Panel5.Controls.Add(Me.btn_filter)
        Me.Panel5.Controls.Add(Me.GroupBox1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(150, 433)
        Me.Panel5.TabIndex = 47
        '
        'Pnl_UserControlToLoad
        '
        Me.Pnl_UserControlToLoad.Controls.Add(Me.dg_EmployeeOTRegister)
        Me.Pnl_UserControlToLoad.Controls.Add(Me.Panel5)
        Me.Pnl_UserControlToLoad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl_UserControlToLoad.Location = New System.Drawing.Point(0, 116)
        Me.Pnl_UserControlToLoad.Name = "Pnl_UserControlToLoad"
        Me.Pnl_UserControlToLoad.Size = New System.Drawing.Size(1280, 433)
        Me.Pnl_UserControlToLoad.TabIndex = 40
        '
        'dg_EmployeeOTRegister
        '
        Me.dg_EmployeeOTRegister.AllowUserToAddRows = False
        Me.dg_EmployeeOTRegister.AllowUserToDeleteRows = False
        Me.dg_EmployeeOTRegister.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.dg_EmployeeOTRegister.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dg_EmployeeOTRegister.BackgroundColor = System.Drawing.Color.White
        Me.dg_EmployeeOTRegister.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dg_EmployeeOTRegister.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle15.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dg_EmployeeOTRegister.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.dg_EmployeeOTRegister.ColumnHeadersHeight = 25
        Me.dg_EmployeeOTRegister.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dg_EmployeeOTRegister.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id, Me.EmployeeCode, Me.EmployeeName, Me.d1, Me.d2, Me.d3, Me.d4, Me.d5, Me.d6, Me.d7, Me.d8, Me.d9, Me.d10, Me.d11, Me.d12, Me.d13, Me.d14, Me.d15, Me.d16, Me.d17, Me.d18, Me.d19, Me.d20, Me.d21, Me.d22, Me.d23, Me.d24, Me.d25, Me.d26, Me.d27, Me.d28, Me.d29, Me.d30, Me.d31})
        Me.dg_EmployeeOTRegister.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg_EmployeeOTRegister.DefaultCellStyle = DataGridViewCellStyle18
        Me.dg_EmployeeOTRegister.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg_EmployeeOTRegister.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dg_EmployeeOTRegister.EnableHeadersVisualStyles = False
        Me.dg_EmployeeOTRegister.GridColor = System.Drawing.Color.Black
        Me.dg_EmployeeOTRegister.Location = New System.Drawing.Point(150, 0)
        Me.dg_EmployeeOTRegister.Name = "dg_EmployeeOTRegister"
        Me.dg_EmployeeOTRegister.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dg_EmployeeOTRegister.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dg_EmployeeOTRegister.RowHeadersVisible = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.dg_EmployeeOTRegister.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dg_EmployeeOTRegister.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dg_EmployeeOTRegister.RowTemplate.Height = 25
        Me.dg_EmployeeOTRegister.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dg_EmployeeOTRegister.ShowCellErrors = False
        Me.dg_EmployeeOTRegister.Size = New System.Drawing.Size(1130, 433)
        Me.dg_EmployeeOTRegister.StandardTab = True
        Me.dg_EmployeeOTRegister.TabIndex = 0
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
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 9.75!)
        DataGridViewCellStyle4.Padding = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.EmployeeCode.DefaultCellStyle = DataGridViewCellStyle4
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
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 9.75!)
        DataGridViewCellStyle5.Padding = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.EmployeeName.DefaultCellStyle = DataGridViewCellStyle5
        Me.EmployeeName.HeaderText = "Emp Name"
        Me.EmployeeName.Name = "EmployeeName"
        Me.EmployeeName.ReadOnly = True
        '
        'd1
        '
        Me.d1.DataPropertyName = "d1"
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.d1.DefaultCellStyle = DataGridViewCellStyle6
        Me.d1.HeaderText = "1"
        Me.d1.Name = "d1"
        Me.d1.ReadOnly = True
        Me.d1.Width = 30
        '
        'd2
        '
        Me.d2.DataPropertyName = "d2"
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.d2.DefaultCellStyle = DataGridViewCellStyle7
        Me.d2.HeaderText = "2"
        Me.d2.Name = "d2"
        Me.d2.ReadOnly = True
        Me.d2.Width = 30
        '
        'd3
        '
        Me.d3.DataPropertyName = "d3"
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.d3.DefaultCellStyle = DataGridViewCellStyle8
        Me.d3.HeaderText = "3"
        Me.d3.Name = "d3"
        Me.d3.ReadOnly = True
        Me.d3.Width = 30
        '
        'd4
        '
        Me.d4.DataPropertyName = "d4"
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.d4.DefaultCellStyle = DataGridViewCellStyle9
        Me.d4.HeaderText = "4"
        Me.d4.Name = "d4"
        Me.d4.ReadOnly = True
        Me.d4.Width = 30
        '
        'd5
        '
        Me.d5.DataPropertyName = "d5"
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.d5.DefaultCellStyle = DataGridViewCellStyle10
        Me.d5.HeaderText = "5"
        Me.d5.Name = "d5"
        Me.d5.ReadOnly = True
        Me.d5.Width = 30
        '
        'd6
        '
        Me.d6.DataPropertyName = "d6"
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.d6.DefaultCellStyle = DataGridViewCellStyle11
        Me.d6.HeaderText = "6"
        Me.d6.Name = "d6"
        Me.d6.ReadOnly = True
        Me.d6.Width = 30
        '
        'd7
        '
        Me.d7.DataPropertyName = "d7"
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.d7.DefaultCellStyle = DataGridViewCellStyle12
        Me.d7.HeaderText = "7"
        Me.d7.Name = "d7"
        Me.d7.ReadOnly = True
        Me.d7.Width = 30
        '
        'd8
        '
        Me.d8.DataPropertyName = "d8"
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.d8.DefaultCellStyle = DataGridViewCellStyle13
        Me.d8.HeaderText = "8"
        Me.d8.Name = "d8"
        Me.d8.ReadOnly = True
        Me.d8.Width = 30
        '
        'd9
        '
        Me.d9.DataPropertyName = "d9"
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.d9.DefaultCellStyle = DataGridViewCellStyle14
        Me.d9.HeaderText = "9"
        Me.d9.Name = "d9"
        Me.d9.ReadOnly = True
        Me.d9.Width = 30
        '
        'd10
        '
        Me.d10.DataPropertyName = "d10"
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.d10.DefaultCellStyle = DataGridViewCellStyle16
        Me.d10.HeaderText = "10"
        Me.d10.Name = "d10"
        Me.d10.ReadOnly = True
        Me.d10.Width = 30
        '
        'd11
        '
        Me.d11.DataPropertyName = "d11"
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.d11.DefaultCellStyle = DataGridViewCellStyle17
        Me.d11.HeaderText = "11"
        Me.d11.Name = "d11"
        Me.d11.ReadOnly = True
        Me.d11.Width = 30
        '
        'd12
        '
        Me.d12.DataPropertyName = "d12"
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.d12.DefaultCellStyle = DataGridViewCellStyle19
        Me.d12.HeaderText = "12"
        Me.d12.Name = "d12"
        Me.d12.ReadOnly = True
        Me.d12.Width = 30
        '
        'd13
        '
        Me.d13.DataPropertyName = "d13"
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.d13.DefaultCellStyle = DataGridViewCellStyle20
        Me.d13.HeaderText = "13"
        Me.d13.Name = "d13"
        Me.d13.ReadOnly = True
        Me.d13.Width = 30
        '
        'd14
        '
        Me.d14.DataPropertyName = "d14"
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.d14.DefaultCellStyle = DataGridViewCellStyle21
        Me.d14.HeaderText = "14"
        Me.d14.Name = "d14"
        Me.d14.ReadOnly = True
        Me.d14.Width = 30
        '
        'd15
        '
        Me.d15.DataPropertyName = "d15"
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.d15.DefaultCellStyle = DataGridViewCellStyle22
        Me.d15.HeaderText = "15"
        Me.d15.Name = "d15"
        Me.d15.ReadOnly = True
        Me.d15.Width = 30
        '
        'd16
        '
        Me.d16.DataPropertyName = "d16"
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.d16.DefaultCellStyle = DataGridViewCellStyle23
        Me.d16.HeaderText = "16"
        Me.d16.Name = "d16"
        Me.d16.ReadOnly = True
        Me.d16.Width = 30
        '
        'd17
        '
        Me.d17.DataPropertyName = "d17"
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.d17.DefaultCellStyle = DataGridViewCellStyle24
        Me.d17.HeaderText = "17"
        Me.d17.Name = "d17"
        Me.d17.ReadOnly = True
        Me.d17.Width = 30
        '
        'd18
        '
        Me.d18.DataPropertyName = "d18"
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.d18.DefaultCellStyle = DataGridViewCellStyle25
        Me.d18.HeaderText = "18"
        Me.d18.Name = "d18"
        Me.d18.ReadOnly = True
        Me.d18.Width = 30
        '
        'd19
        '
        Me.d19.DataPropertyName = "d19"
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.d19.DefaultCellStyle = DataGridViewCellStyle26
        Me.d19.HeaderText = "19"
        Me.d19.Name = "d19"
        Me.d19.ReadOnly = True
        Me.d19.Width = 30
        '
        'd20
        '
        Me.d20.DataPropertyName = "d20"
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.d20.DefaultCellStyle = DataGridViewCellStyle27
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
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.d23.DefaultCellStyle = DataGridViewCellStyle28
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
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UpdateOverTimeToolStripMenuItem, Me.DeOverTimeToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(168, 48)
        '
        'UpdateOverTimeToolStripMenuItem
        '
        Me.UpdateOverTimeToolStripMenuItem.Name = "UpdateOverTimeToolStripMenuItem"
        Me.UpdateOverTimeToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.UpdateOverTimeToolStripMenuItem.Text = "Update OverTime"
        '
        'DeOverTimeToolStripMenuItem
        '
        Me.DeOverTimeToolStripMenuItem.Name = "DeOverTimeToolStripMenuItem"
        Me.DeOverTimeToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DeOverTimeToolStripMenuItem.Text = "Don't Perserve"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1280, 38)
        Me.Panel2.TabIndex = 38
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(149, 18)
        Me.Label1.TabIndex = 59
        Me.Label1.Text = "OverTime Register"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btn_Export)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(969, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(311, 38)
        Me.Panel3.TabIndex = 75
        '
        'btn_Export
        '
        Me.btn_Export.Location = New System.Drawing.Point(226, 6)
        Me.btn_Export.Name = "btn_Export"
        Me.btn_Export.Size = New System.Drawing.Size(75, 23)
        Me.btn_Export.TabIndex = 74
        Me.btn_Export.Text = "Export"
        Me.btn_Export.UseVisualStyleBackColor = True
        '
        'btn_Go
        '
        Me.btn_Go.BackColor = System.Drawing.Color.Silver
        Me.btn_Go.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.btn_Go.Location = New System.Drawing.Point(244, 6)
        Me.btn_Go.Name = "btn_Go"
        Me.btn_Go.Size = New System.Drawing.Size(40, 23)
        Me.btn_Go.TabIndex = 15
        Me.btn_Go.Text = "Go"
        Me.btn_Go.UseVisualStyleBackColor = False
        '
        'drp_Month
        '
        Me.drp_Month.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Month.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_Month.FormattingEnabled = True
        Me.drp_Month.ItemHeight = 16
        Me.drp_Month.Location = New System.Drawing.Point(57, 6)
        Me.drp_Month.Name = "drp_Month"
        Me.drp_Month.Size = New System.Drawing.Size(69, 24)
        Me.drp_Month.TabIndex = 11
        '
        'drp_Year
        '
        Me.drp_Year.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Year.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_Year.FormattingEnabled = True
        Me.drp_Year.ItemHeight = 16
        Me.drp_Year.Location = New System.Drawing.Point(167, 6)
        Me.drp_Year.Name = "drp_Year"
        Me.drp_Year.Size = New System.Drawing.Size(69, 24)
        Me.drp_Year.TabIndex = 13
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(132, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 13)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "Year"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(10, 12)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 13)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Month"
        '
        'pnl_MainPanel
        '
        Me.pnl_MainPanel.BackColor = System.Drawing.Color.White
        Me.pnl_MainPanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_MainPanel.Controls.Add(Me.Pnl_UserControlToLoad)
        Me.pnl_MainPanel.Controls.Add(Me.Panel7)
        Me.pnl_MainPanel.Controls.Add(Me.Panel2)
        Me.pnl_MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_MainPanel.ForeColor = System.Drawing.Color.Black
        Me.pnl_MainPanel.Location = New System.Drawing.Point(0, 0)
        Me.pnl_MainPanel.Name = "pnl_MainPanel"
        Me.pnl_MainPanel.Size = New System.Drawing.Size(1284, 553)
        Me.pnl_MainPanel.TabIndex = 25
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Panel1)
        Me.Panel7.Controls.Add(Me.drp_Year)
        Me.Panel7.Controls.Add(Me.Label10)
        Me.Panel7.Controls.Add(Me.Label11)
        Me.Panel7.Controls.Add(Me.drp_Month)
        Me.Panel7.Controls.Add(Me.btn_Go)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel7.Location = New System.Drawing.Point(0, 38)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1280, 78)
        Me.Panel7.TabIndex = 39
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.drp_Location)
        Me.Panel1.Controls.Add(Me.drp_status)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.drp_EmploymentType)
        Me.Panel1.Controls.Add(Me.drp_designation)
        Me.Panel1.Controls.Add(Me.drp_category)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.drp_Company)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 38)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1278, 38)
        Me.Panel1.TabIndex = 50
        '
        'drp_Location
        '
        Me.drp_Location.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Location.FormattingEnabled = True
        Me.drp_Location.Location = New System.Drawing.Point(874, 8)
        Me.drp_Location.Name = "drp_Location"
        Me.drp_Location.Size = New System.Drawing.Size(115, 21)
        Me.drp_Location.TabIndex = 59
        '
        'drp_status
        '
        Me.drp_status.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_status.FormattingEnabled = True
        Me.drp_status.Location = New System.Drawing.Point(517, 8)
        Me.drp_status.Name = "drp_status"
        Me.drp_status.Size = New System.Drawing.Size(98, 21)
        Me.drp_status.TabIndex = 222
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(820, 10)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 13)
        Me.Label13.TabIndex = 60
        Me.Label13.Text = "Location"
        '
        'drp_EmploymentType
        '
        Me.drp_EmploymentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_EmploymentType.FormattingEnabled = True
        Me.drp_EmploymentType.Location = New System.Drawing.Point(707, 8)
        Me.drp_EmploymentType.Name = "drp_EmploymentType"
        Me.drp_EmploymentType.Size = New System.Drawing.Size(98, 21)
        Me.drp_EmploymentType.TabIndex = 658
        '
        'drp_designation
        '
        Me.drp_designation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_designation.FormattingEnabled = True
        Me.drp_designation.Location = New System.Drawing.Point(218, 7)
        Me.drp_designation.Name = "drp_designation"
        Me.drp_designation.Size = New System.Drawing.Size(98, 21)
        Me.drp_designation.TabIndex = 666
        '
        'drp_category
        '
        Me.drp_category.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_category.FormattingEnabled = True
        Me.drp_category.Location = New System.Drawing.Point(378, 8)
        Me.drp_category.Name = "drp_category"
        Me.drp_category.Size = New System.Drawing.Size(98, 21)
        Me.drp_category.TabIndex = 666
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(614, 12)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(91, 13)
        Me.Label12.TabIndex = 66
        Me.Label12.Text = "Employment Type"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(323, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 59
        Me.Label4.Text = "Category"
        '
        'drp_Company
        '
        Me.drp_Company.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Company.FormattingEnabled = True
        Me.drp_Company.Location = New System.Drawing.Point(58, 7)
        Me.drp_Company.Name = "drp_Company"
        Me.drp_Company.Size = New System.Drawing.Size(98, 21)
        Me.drp_Company.TabIndex = 666
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 13)
        Me.Label5.TabIndex = 60
        Me.Label5.Text = "Company"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(474, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 13)
        Me.Label6.TabIndex = 61
        Me.Label6.Text = "Status"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(157, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 13)
        Me.Label8.TabIndex = 67
        Me.Label8.Text = "Designation"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.LightGray
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbl_TotalRecords})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 553)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1284, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 24
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lbl_TotalRecords
        '
        Me.lbl_TotalRecords.Name = "lbl_TotalRecords"
        Me.lbl_TotalRecords.Size = New System.Drawing.Size(121, 17)
        Me.lbl_TotalRecords.Text = "ToolStripStatusLabel1"
        '
        'frmOTRegister
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1284, 575)
        Me.Controls.Add(Me.pnl_MainPanel)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmOTRegister"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OT Register"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Pnl_UserControlToLoad.ResumeLayout(False)
        CType(Me.dg_EmployeeOTRegister, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.pnl_MainPanel.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_EmployeeName As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_EmployeeCode As System.Windows.Forms.TextBox
    Friend WithEvents lst_Department As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_reset As System.Windows.Forms.Button
    Friend WithEvents btn_filter As System.Windows.Forms.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_UserControlToLoad As System.Windows.Forms.Panel
    Friend WithEvents dg_EmployeeOTRegister As System.Windows.Forms.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pnl_MainPanel As System.Windows.Forms.Panel
    Friend WithEvents btn_Go As System.Windows.Forms.Button
    Friend WithEvents drp_Year As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents drp_Month As System.Windows.Forms.ComboBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents chk_IsEmpExact As System.Windows.Forms.CheckBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents UpdateOverTimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents fbd As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents lbl_TotalRecords As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btn_Export As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents drp_status As System.Windows.Forms.ComboBox
    Friend WithEvents drp_EmploymentType As System.Windows.Forms.ComboBox
    Friend WithEvents drp_designation As System.Windows.Forms.ComboBox
    Friend WithEvents drp_category As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents drp_Company As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeName As System.Windows.Forms.DataGridViewTextBoxColumn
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
    Friend WithEvents DeOverTimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents drp_Location As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
End Class
