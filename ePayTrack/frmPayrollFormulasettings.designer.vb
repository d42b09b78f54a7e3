<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPayrollFormulasettings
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.btn_OtperHour = New System.Windows.Forms.Button()
        Me.txt_OTPerHourFormula = New System.Windows.Forms.TextBox()
        Me.drp_OtPerHourSettingType = New System.Windows.Forms.ComboBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.btnLOPPerDay = New System.Windows.Forms.Button()
        Me.txt_LOPPerDayFormula = New System.Windows.Forms.TextBox()
        Me.drp_LOPPerDaySettingType = New System.Windows.Forms.ComboBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btn_ESICEmployerFormula = New System.Windows.Forms.Button()
        Me.btn_ESICEmployeeFormula = New System.Windows.Forms.Button()
        Me.txt_ESICEmployerFormula = New System.Windows.Forms.TextBox()
        Me.drp_ESICSettingType = New System.Windows.Forms.ComboBox()
        Me.txt_ESICEmployeeFormula = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btn_PFEmployerFormula = New System.Windows.Forms.Button()
        Me.btn_PFEmployeeFormula = New System.Windows.Forms.Button()
        Me.txt_PFEmployerFormula = New System.Windows.Forms.TextBox()
        Me.drp_PFSettingType = New System.Windows.Forms.ComboBox()
        Me.txt_PFEmployeeFormula = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.btn_PTFormula = New System.Windows.Forms.Button()
        Me.txt_PTFormula = New System.Windows.Forms.TextBox()
        Me.drp_PTSettingType = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btn_DAFormula = New System.Windows.Forms.Button()
        Me.txt_DAFormula = New System.Windows.Forms.TextBox()
        Me.drp_DASettingType = New System.Windows.Forms.ComboBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.btn_TDSFormula = New System.Windows.Forms.Button()
        Me.txt_TDSFormula = New System.Windows.Forms.TextBox()
        Me.drp_TDSSettingType = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btn_ConveyanceFormula = New System.Windows.Forms.Button()
        Me.txt_ConveyanceFormula = New System.Windows.Forms.TextBox()
        Me.drp_ConveyanceSettingType = New System.Windows.Forms.ComboBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.btn_HraFormula = New System.Windows.Forms.Button()
        Me.txt_HRAFormula = New System.Windows.Forms.TextBox()
        Me.drp_HRASettingType = New System.Windows.Forms.ComboBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.GroupBox10)
        Me.GroupBox1.Controls.Add(Me.GroupBox9)
        Me.GroupBox1.Controls.Add(Me.GroupBox8)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.GroupBox6)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox7)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(540, 356)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.btn_OtperHour)
        Me.GroupBox10.Controls.Add(Me.txt_OTPerHourFormula)
        Me.GroupBox10.Controls.Add(Me.drp_OtPerHourSettingType)
        Me.GroupBox10.Location = New System.Drawing.Point(7, 184)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(249, 48)
        Me.GroupBox10.TabIndex = 11
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "OT Per Hour Settings"
        '
        'btn_OtperHour
        '
        Me.btn_OtperHour.Location = New System.Drawing.Point(218, 17)
        Me.btn_OtperHour.Name = "btn_OtperHour"
        Me.btn_OtperHour.Size = New System.Drawing.Size(21, 23)
        Me.btn_OtperHour.TabIndex = 6
        Me.btn_OtperHour.Text = "..."
        Me.btn_OtperHour.UseVisualStyleBackColor = True
        '
        'txt_OTPerHourFormula
        '
        Me.txt_OTPerHourFormula.BackColor = System.Drawing.Color.White
        Me.txt_OTPerHourFormula.Enabled = False
        Me.txt_OTPerHourFormula.Location = New System.Drawing.Point(85, 19)
        Me.txt_OTPerHourFormula.Name = "txt_OTPerHourFormula"
        Me.txt_OTPerHourFormula.Size = New System.Drawing.Size(127, 20)
        Me.txt_OTPerHourFormula.TabIndex = 5
        '
        'drp_OtPerHourSettingType
        '
        Me.drp_OtPerHourSettingType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_OtPerHourSettingType.FormattingEnabled = True
        Me.drp_OtPerHourSettingType.Items.AddRange(New Object() {"Manual", "Formula"})
        Me.drp_OtPerHourSettingType.Location = New System.Drawing.Point(6, 19)
        Me.drp_OtPerHourSettingType.Name = "drp_OtPerHourSettingType"
        Me.drp_OtPerHourSettingType.Size = New System.Drawing.Size(73, 21)
        Me.drp_OtPerHourSettingType.TabIndex = 1
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.btnLOPPerDay)
        Me.GroupBox9.Controls.Add(Me.txt_LOPPerDayFormula)
        Me.GroupBox9.Controls.Add(Me.drp_LOPPerDaySettingType)
        Me.GroupBox9.Location = New System.Drawing.Point(264, 238)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(270, 48)
        Me.GroupBox9.TabIndex = 8
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "LOP Per Day Settings"
        '
        'btnLOPPerDay
        '
        Me.btnLOPPerDay.Location = New System.Drawing.Point(218, 17)
        Me.btnLOPPerDay.Name = "btnLOPPerDay"
        Me.btnLOPPerDay.Size = New System.Drawing.Size(21, 23)
        Me.btnLOPPerDay.TabIndex = 5
        Me.btnLOPPerDay.Text = "..."
        Me.btnLOPPerDay.UseVisualStyleBackColor = True
        '
        'txt_LOPPerDayFormula
        '
        Me.txt_LOPPerDayFormula.BackColor = System.Drawing.Color.White
        Me.txt_LOPPerDayFormula.Enabled = False
        Me.txt_LOPPerDayFormula.Location = New System.Drawing.Point(85, 19)
        Me.txt_LOPPerDayFormula.Name = "txt_LOPPerDayFormula"
        Me.txt_LOPPerDayFormula.Size = New System.Drawing.Size(127, 20)
        Me.txt_LOPPerDayFormula.TabIndex = 4
        '
        'drp_LOPPerDaySettingType
        '
        Me.drp_LOPPerDaySettingType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_LOPPerDaySettingType.FormattingEnabled = True
        Me.drp_LOPPerDaySettingType.Items.AddRange(New Object() {"Manual", "Formula"})
        Me.drp_LOPPerDaySettingType.Location = New System.Drawing.Point(6, 19)
        Me.drp_LOPPerDaySettingType.Name = "drp_LOPPerDaySettingType"
        Me.drp_LOPPerDaySettingType.Size = New System.Drawing.Size(73, 21)
        Me.drp_LOPPerDaySettingType.TabIndex = 1
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label1)
        Me.GroupBox8.Controls.Add(Me.Label2)
        Me.GroupBox8.Controls.Add(Me.btn_ESICEmployerFormula)
        Me.GroupBox8.Controls.Add(Me.btn_ESICEmployeeFormula)
        Me.GroupBox8.Controls.Add(Me.txt_ESICEmployerFormula)
        Me.GroupBox8.Controls.Add(Me.drp_ESICSettingType)
        Me.GroupBox8.Controls.Add(Me.txt_ESICEmployeeFormula)
        Me.GroupBox8.Location = New System.Drawing.Point(264, 131)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(272, 104)
        Me.GroupBox8.TabIndex = 10
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "ESIC Settings"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Employer Contibution"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Employee Contibution"
        '
        'btn_ESICEmployerFormula
        '
        Me.btn_ESICEmployerFormula.Location = New System.Drawing.Point(237, 66)
        Me.btn_ESICEmployerFormula.Name = "btn_ESICEmployerFormula"
        Me.btn_ESICEmployerFormula.Size = New System.Drawing.Size(21, 23)
        Me.btn_ESICEmployerFormula.TabIndex = 7
        Me.btn_ESICEmployerFormula.Text = "..."
        Me.btn_ESICEmployerFormula.UseVisualStyleBackColor = True
        '
        'btn_ESICEmployeeFormula
        '
        Me.btn_ESICEmployeeFormula.Location = New System.Drawing.Point(237, 40)
        Me.btn_ESICEmployeeFormula.Name = "btn_ESICEmployeeFormula"
        Me.btn_ESICEmployeeFormula.Size = New System.Drawing.Size(21, 23)
        Me.btn_ESICEmployeeFormula.TabIndex = 6
        Me.btn_ESICEmployeeFormula.Text = "..."
        Me.btn_ESICEmployeeFormula.UseVisualStyleBackColor = True
        '
        'txt_ESICEmployerFormula
        '
        Me.txt_ESICEmployerFormula.BackColor = System.Drawing.Color.White
        Me.txt_ESICEmployerFormula.Enabled = False
        Me.txt_ESICEmployerFormula.Location = New System.Drawing.Point(117, 65)
        Me.txt_ESICEmployerFormula.Name = "txt_ESICEmployerFormula"
        Me.txt_ESICEmployerFormula.Size = New System.Drawing.Size(114, 20)
        Me.txt_ESICEmployerFormula.TabIndex = 4
        '
        'drp_ESICSettingType
        '
        Me.drp_ESICSettingType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_ESICSettingType.FormattingEnabled = True
        Me.drp_ESICSettingType.Items.AddRange(New Object() {"Manual", "Formula"})
        Me.drp_ESICSettingType.Location = New System.Drawing.Point(11, 18)
        Me.drp_ESICSettingType.Name = "drp_ESICSettingType"
        Me.drp_ESICSettingType.Size = New System.Drawing.Size(77, 21)
        Me.drp_ESICSettingType.TabIndex = 1
        '
        'txt_ESICEmployeeFormula
        '
        Me.txt_ESICEmployeeFormula.BackColor = System.Drawing.Color.White
        Me.txt_ESICEmployeeFormula.Enabled = False
        Me.txt_ESICEmployeeFormula.Location = New System.Drawing.Point(117, 40)
        Me.txt_ESICEmployeeFormula.Name = "txt_ESICEmployeeFormula"
        Me.txt_ESICEmployeeFormula.Size = New System.Drawing.Size(114, 20)
        Me.txt_ESICEmployeeFormula.TabIndex = 3
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.btn_PFEmployerFormula)
        Me.GroupBox5.Controls.Add(Me.btn_PFEmployeeFormula)
        Me.GroupBox5.Controls.Add(Me.txt_PFEmployerFormula)
        Me.GroupBox5.Controls.Add(Me.drp_PFSettingType)
        Me.GroupBox5.Controls.Add(Me.txt_PFEmployeeFormula)
        Me.GroupBox5.Location = New System.Drawing.Point(264, 19)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(270, 100)
        Me.GroupBox5.TabIndex = 8
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "PF Settings"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 65)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(106, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Employer Contibution"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(109, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Employee Contibution"
        '
        'btn_PFEmployerFormula
        '
        Me.btn_PFEmployerFormula.Location = New System.Drawing.Point(237, 62)
        Me.btn_PFEmployerFormula.Name = "btn_PFEmployerFormula"
        Me.btn_PFEmployerFormula.Size = New System.Drawing.Size(21, 23)
        Me.btn_PFEmployerFormula.TabIndex = 6
        Me.btn_PFEmployerFormula.Text = "..."
        Me.btn_PFEmployerFormula.UseVisualStyleBackColor = True
        '
        'btn_PFEmployeeFormula
        '
        Me.btn_PFEmployeeFormula.Location = New System.Drawing.Point(237, 36)
        Me.btn_PFEmployeeFormula.Name = "btn_PFEmployeeFormula"
        Me.btn_PFEmployeeFormula.Size = New System.Drawing.Size(21, 23)
        Me.btn_PFEmployeeFormula.TabIndex = 5
        Me.btn_PFEmployeeFormula.Text = "..."
        Me.btn_PFEmployeeFormula.UseVisualStyleBackColor = True
        '
        'txt_PFEmployerFormula
        '
        Me.txt_PFEmployerFormula.BackColor = System.Drawing.Color.White
        Me.txt_PFEmployerFormula.Enabled = False
        Me.txt_PFEmployerFormula.Location = New System.Drawing.Point(117, 66)
        Me.txt_PFEmployerFormula.Name = "txt_PFEmployerFormula"
        Me.txt_PFEmployerFormula.Size = New System.Drawing.Size(114, 20)
        Me.txt_PFEmployerFormula.TabIndex = 5
        '
        'drp_PFSettingType
        '
        Me.drp_PFSettingType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_PFSettingType.FormattingEnabled = True
        Me.drp_PFSettingType.Items.AddRange(New Object() {"Manual", "Formula"})
        Me.drp_PFSettingType.Location = New System.Drawing.Point(11, 16)
        Me.drp_PFSettingType.Name = "drp_PFSettingType"
        Me.drp_PFSettingType.Size = New System.Drawing.Size(77, 21)
        Me.drp_PFSettingType.TabIndex = 1
        '
        'txt_PFEmployeeFormula
        '
        Me.txt_PFEmployeeFormula.BackColor = System.Drawing.Color.White
        Me.txt_PFEmployeeFormula.Enabled = False
        Me.txt_PFEmployeeFormula.Location = New System.Drawing.Point(117, 40)
        Me.txt_PFEmployeeFormula.Name = "txt_PFEmployeeFormula"
        Me.txt_PFEmployeeFormula.Size = New System.Drawing.Size(114, 20)
        Me.txt_PFEmployeeFormula.TabIndex = 3
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.btn_PTFormula)
        Me.GroupBox6.Controls.Add(Me.txt_PTFormula)
        Me.GroupBox6.Controls.Add(Me.drp_PTSettingType)
        Me.GroupBox6.Location = New System.Drawing.Point(9, 237)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(249, 48)
        Me.GroupBox6.TabIndex = 9
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "PT Settings"
        '
        'btn_PTFormula
        '
        Me.btn_PTFormula.Location = New System.Drawing.Point(218, 17)
        Me.btn_PTFormula.Name = "btn_PTFormula"
        Me.btn_PTFormula.Size = New System.Drawing.Size(21, 23)
        Me.btn_PTFormula.TabIndex = 6
        Me.btn_PTFormula.Text = "..."
        Me.btn_PTFormula.UseVisualStyleBackColor = True
        '
        'txt_PTFormula
        '
        Me.txt_PTFormula.BackColor = System.Drawing.Color.White
        Me.txt_PTFormula.Enabled = False
        Me.txt_PTFormula.Location = New System.Drawing.Point(85, 19)
        Me.txt_PTFormula.Name = "txt_PTFormula"
        Me.txt_PTFormula.Size = New System.Drawing.Size(127, 20)
        Me.txt_PTFormula.TabIndex = 5
        '
        'drp_PTSettingType
        '
        Me.drp_PTSettingType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_PTSettingType.FormattingEnabled = True
        Me.drp_PTSettingType.Items.AddRange(New Object() {"Manual", "Formula"})
        Me.drp_PTSettingType.Location = New System.Drawing.Point(6, 19)
        Me.drp_PTSettingType.Name = "drp_PTSettingType"
        Me.drp_PTSettingType.Size = New System.Drawing.Size(73, 21)
        Me.drp_PTSettingType.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btn_DAFormula)
        Me.GroupBox2.Controls.Add(Me.txt_DAFormula)
        Me.GroupBox2.Controls.Add(Me.drp_DASettingType)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 128)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(250, 50)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "DA Settings"
        '
        'btn_DAFormula
        '
        Me.btn_DAFormula.Location = New System.Drawing.Point(221, 19)
        Me.btn_DAFormula.Name = "btn_DAFormula"
        Me.btn_DAFormula.Size = New System.Drawing.Size(21, 23)
        Me.btn_DAFormula.TabIndex = 5
        Me.btn_DAFormula.Text = "..."
        Me.btn_DAFormula.UseVisualStyleBackColor = True
        '
        'txt_DAFormula
        '
        Me.txt_DAFormula.BackColor = System.Drawing.Color.White
        Me.txt_DAFormula.Enabled = False
        Me.txt_DAFormula.Location = New System.Drawing.Point(85, 20)
        Me.txt_DAFormula.Name = "txt_DAFormula"
        Me.txt_DAFormula.Size = New System.Drawing.Size(130, 20)
        Me.txt_DAFormula.TabIndex = 2
        '
        'drp_DASettingType
        '
        Me.drp_DASettingType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_DASettingType.FormattingEnabled = True
        Me.drp_DASettingType.Items.AddRange(New Object() {"Manual", "Formula"})
        Me.drp_DASettingType.Location = New System.Drawing.Point(6, 19)
        Me.drp_DASettingType.Name = "drp_DASettingType"
        Me.drp_DASettingType.Size = New System.Drawing.Size(73, 21)
        Me.drp_DASettingType.TabIndex = 1
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btn_TDSFormula)
        Me.GroupBox4.Controls.Add(Me.txt_TDSFormula)
        Me.GroupBox4.Controls.Add(Me.drp_TDSSettingType)
        Me.GroupBox4.Location = New System.Drawing.Point(9, 289)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(249, 48)
        Me.GroupBox4.TabIndex = 7
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "TDS Settings"
        '
        'btn_TDSFormula
        '
        Me.btn_TDSFormula.Location = New System.Drawing.Point(218, 17)
        Me.btn_TDSFormula.Name = "btn_TDSFormula"
        Me.btn_TDSFormula.Size = New System.Drawing.Size(21, 23)
        Me.btn_TDSFormula.TabIndex = 5
        Me.btn_TDSFormula.Text = "..."
        Me.btn_TDSFormula.UseVisualStyleBackColor = True
        '
        'txt_TDSFormula
        '
        Me.txt_TDSFormula.BackColor = System.Drawing.Color.White
        Me.txt_TDSFormula.Enabled = False
        Me.txt_TDSFormula.Location = New System.Drawing.Point(85, 19)
        Me.txt_TDSFormula.Name = "txt_TDSFormula"
        Me.txt_TDSFormula.Size = New System.Drawing.Size(127, 20)
        Me.txt_TDSFormula.TabIndex = 4
        '
        'drp_TDSSettingType
        '
        Me.drp_TDSSettingType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_TDSSettingType.FormattingEnabled = True
        Me.drp_TDSSettingType.Items.AddRange(New Object() {"Manual", "Formula"})
        Me.drp_TDSSettingType.Location = New System.Drawing.Point(6, 19)
        Me.drp_TDSSettingType.Name = "drp_TDSSettingType"
        Me.drp_TDSSettingType.Size = New System.Drawing.Size(73, 21)
        Me.drp_TDSSettingType.TabIndex = 1
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btn_ConveyanceFormula)
        Me.GroupBox3.Controls.Add(Me.txt_ConveyanceFormula)
        Me.GroupBox3.Controls.Add(Me.drp_ConveyanceSettingType)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 71)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(249, 48)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Conveyance Settings"
        '
        'btn_ConveyanceFormula
        '
        Me.btn_ConveyanceFormula.Location = New System.Drawing.Point(221, 20)
        Me.btn_ConveyanceFormula.Name = "btn_ConveyanceFormula"
        Me.btn_ConveyanceFormula.Size = New System.Drawing.Size(21, 23)
        Me.btn_ConveyanceFormula.TabIndex = 5
        Me.btn_ConveyanceFormula.Text = "..."
        Me.btn_ConveyanceFormula.UseVisualStyleBackColor = True
        '
        'txt_ConveyanceFormula
        '
        Me.txt_ConveyanceFormula.BackColor = System.Drawing.Color.White
        Me.txt_ConveyanceFormula.Enabled = False
        Me.txt_ConveyanceFormula.Location = New System.Drawing.Point(85, 22)
        Me.txt_ConveyanceFormula.Name = "txt_ConveyanceFormula"
        Me.txt_ConveyanceFormula.Size = New System.Drawing.Size(130, 20)
        Me.txt_ConveyanceFormula.TabIndex = 3
        '
        'drp_ConveyanceSettingType
        '
        Me.drp_ConveyanceSettingType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_ConveyanceSettingType.FormattingEnabled = True
        Me.drp_ConveyanceSettingType.Items.AddRange(New Object() {"Manual", "Formula"})
        Me.drp_ConveyanceSettingType.Location = New System.Drawing.Point(6, 21)
        Me.drp_ConveyanceSettingType.Name = "drp_ConveyanceSettingType"
        Me.drp_ConveyanceSettingType.Size = New System.Drawing.Size(73, 21)
        Me.drp_ConveyanceSettingType.TabIndex = 1
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.btn_HraFormula)
        Me.GroupBox7.Controls.Add(Me.txt_HRAFormula)
        Me.GroupBox7.Controls.Add(Me.drp_HRASettingType)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 15)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(249, 48)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "HRA Settings"
        '
        'btn_HraFormula
        '
        Me.btn_HraFormula.Location = New System.Drawing.Point(221, 20)
        Me.btn_HraFormula.Name = "btn_HraFormula"
        Me.btn_HraFormula.Size = New System.Drawing.Size(21, 23)
        Me.btn_HraFormula.TabIndex = 4
        Me.btn_HraFormula.Text = "..."
        Me.btn_HraFormula.UseVisualStyleBackColor = True
        '
        'txt_HRAFormula
        '
        Me.txt_HRAFormula.BackColor = System.Drawing.Color.White
        Me.txt_HRAFormula.Enabled = False
        Me.txt_HRAFormula.Location = New System.Drawing.Point(85, 22)
        Me.txt_HRAFormula.Name = "txt_HRAFormula"
        Me.txt_HRAFormula.Size = New System.Drawing.Size(130, 20)
        Me.txt_HRAFormula.TabIndex = 3
        '
        'drp_HRASettingType
        '
        Me.drp_HRASettingType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_HRASettingType.FormattingEnabled = True
        Me.drp_HRASettingType.Items.AddRange(New Object() {"Manual", "Formula"})
        Me.drp_HRASettingType.Location = New System.Drawing.Point(6, 21)
        Me.drp_HRASettingType.Name = "drp_HRASettingType"
        Me.drp_HRASettingType.Size = New System.Drawing.Size(73, 21)
        Me.drp_HRASettingType.TabIndex = 1
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(396, 366)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(75, 23)
        Me.Button10.TabIndex = 1
        Me.Button10.Text = "Save"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(477, 366)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(75, 23)
        Me.Button11.TabIndex = 2
        Me.Button11.Text = "Close"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'frmPayrollFormulasettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(560, 397)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPayrollFormulasettings"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Payroll Settings"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_ESICEmployerFormula As System.Windows.Forms.Button
    Friend WithEvents btn_ESICEmployeeFormula As System.Windows.Forms.Button
    Friend WithEvents txt_PFEmployerFormula As System.Windows.Forms.TextBox
    Friend WithEvents txt_PFEmployeeFormula As System.Windows.Forms.TextBox
    Friend WithEvents drp_ESICSettingType As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btn_PFEmployerFormula As System.Windows.Forms.Button
    Friend WithEvents btn_PFEmployeeFormula As System.Windows.Forms.Button
    Friend WithEvents txt_ESICEmployerFormula As System.Windows.Forms.TextBox
    Friend WithEvents txt_ESICEmployeeFormula As System.Windows.Forms.TextBox
    Friend WithEvents drp_PFSettingType As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_PTFormula As System.Windows.Forms.Button
    Friend WithEvents txt_PTFormula As System.Windows.Forms.TextBox
    Friend WithEvents drp_PTSettingType As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_TDSFormula As System.Windows.Forms.Button
    Friend WithEvents txt_TDSFormula As System.Windows.Forms.TextBox
    Friend WithEvents drp_TDSSettingType As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_ConveyanceFormula As System.Windows.Forms.Button
    Friend WithEvents txt_ConveyanceFormula As System.Windows.Forms.TextBox
    Friend WithEvents drp_ConveyanceSettingType As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_DAFormula As System.Windows.Forms.Button
    Friend WithEvents txt_DAFormula As System.Windows.Forms.TextBox
    Friend WithEvents drp_DASettingType As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_HraFormula As System.Windows.Forms.Button
    Friend WithEvents txt_HRAFormula As System.Windows.Forms.TextBox
    Friend WithEvents drp_HRASettingType As System.Windows.Forms.ComboBox
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents btn_OtperHour As Button
    Friend WithEvents txt_OTPerHourFormula As TextBox
    Friend WithEvents drp_OtPerHourSettingType As ComboBox
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents btnLOPPerDay As Button
    Friend WithEvents txt_LOPPerDayFormula As TextBox
    Friend WithEvents drp_LOPPerDaySettingType As ComboBox
End Class
