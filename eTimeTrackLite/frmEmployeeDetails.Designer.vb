<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmployeeDetails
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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ofd = New System.Windows.Forms.OpenFileDialog()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lnk_EmployeePayDetails = New System.Windows.Forms.LinkLabel()
        Me.lnk_otherDetails = New System.Windows.Forms.LinkLabel()
        Me.lbl_emloyeeLeaveSummary = New System.Windows.Forms.LinkLabel()
        Me.lnk_vwBiometrisDetails = New System.Windows.Forms.LinkLabel()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txt_AadhaarNumber = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.drp_ShiftRoster = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.drp_shiftGroup = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.drp_Team = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.drp_Grade = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.drp_Location = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pcb_Employee = New System.Windows.Forms.PictureBox()
        Me.rbtn_female = New System.Windows.Forms.RadioButton()
        Me.rbtn_male = New System.Windows.Forms.RadioButton()
        Me.drp_Designation = New System.Windows.Forms.ComboBox()
        Me.drp_EmploymentType = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.dtp_DOJ = New System.Windows.Forms.DateTimePicker()
        Me.txt_DeviceCode = New System.Windows.Forms.TextBox()
        Me.drp_category = New System.Windows.Forms.ComboBox()
        Me.drp_company = New System.Windows.Forms.ComboBox()
        Me.drp_department = New System.Windows.Forms.ComboBox()
        Me.txt_Employeecode = New System.Windows.Forms.TextBox()
        Me.txt_employeeName = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.drp_status = New System.Windows.Forms.ComboBox()
        Me.dtp_DOC = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dtp_DOR = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btn_UpdateLoginDetails = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chk_RecieveNotification = New System.Windows.Forms.CheckBox()
        Me.btn_Remove = New System.Windows.Forms.Button()
        Me.btn_add = New System.Windows.Forms.Button()
        Me.btn_RemoveAll = New System.Windows.Forms.Button()
        Me.btn_addAll = New System.Windows.Forms.Button()
        Me.lst_AllowedDepartmentList = New System.Windows.Forms.ListBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txt_LoginPassword = New System.Windows.Forms.TextBox()
        Me.lst_Department = New System.Windows.Forms.ListBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txt_LoginName = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.dtp_Month = New System.Windows.Forms.DateTimePicker()
        Me.dg_Schedular = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CreateShiftToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WeeklyOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteShiftToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.btn_assign = New System.Windows.Forms.Button()
        Me.btn_nextMonth = New System.Windows.Forms.Button()
        Me.btn_preMonth = New System.Windows.Forms.Button()
        Me.dtp_Leavemonth = New System.Windows.Forms.DateTimePicker()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.pcb_Employee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.dg_Schedular, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(554, 475)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.lnk_EmployeePayDetails)
        Me.TabPage1.Controls.Add(Me.lnk_otherDetails)
        Me.TabPage1.Controls.Add(Me.lbl_emloyeeLeaveSummary)
        Me.TabPage1.Controls.Add(Me.lnk_vwBiometrisDetails)
        Me.TabPage1.Controls.Add(Me.btn_close)
        Me.TabPage1.Controls.Add(Me.btn_save)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(546, 449)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Employee Details"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lnk_EmployeePayDetails
        '
        Me.lnk_EmployeePayDetails.AutoSize = True
        Me.lnk_EmployeePayDetails.Location = New System.Drawing.Point(321, 416)
        Me.lnk_EmployeePayDetails.Name = "lnk_EmployeePayDetails"
        Me.lnk_EmployeePayDetails.Size = New System.Drawing.Size(60, 13)
        Me.lnk_EmployeePayDetails.TabIndex = 27
        Me.lnk_EmployeePayDetails.TabStop = True
        Me.lnk_EmployeePayDetails.Text = "Pay Details"
        Me.lnk_EmployeePayDetails.Visible = False
        '
        'lnk_otherDetails
        '
        Me.lnk_otherDetails.AutoSize = True
        Me.lnk_otherDetails.Location = New System.Drawing.Point(247, 416)
        Me.lnk_otherDetails.Name = "lnk_otherDetails"
        Me.lnk_otherDetails.Size = New System.Drawing.Size(68, 13)
        Me.lnk_otherDetails.TabIndex = 24
        Me.lnk_otherDetails.TabStop = True
        Me.lnk_otherDetails.Text = "Other Details"
        Me.lnk_otherDetails.Visible = False
        '
        'lbl_emloyeeLeaveSummary
        '
        Me.lbl_emloyeeLeaveSummary.AutoSize = True
        Me.lbl_emloyeeLeaveSummary.Location = New System.Drawing.Point(158, 415)
        Me.lbl_emloyeeLeaveSummary.Name = "lbl_emloyeeLeaveSummary"
        Me.lbl_emloyeeLeaveSummary.Size = New System.Drawing.Size(83, 13)
        Me.lbl_emloyeeLeaveSummary.TabIndex = 23
        Me.lbl_emloyeeLeaveSummary.TabStop = True
        Me.lbl_emloyeeLeaveSummary.Text = "Leave Summary"
        Me.lbl_emloyeeLeaveSummary.Visible = False
        '
        'lnk_vwBiometrisDetails
        '
        Me.lnk_vwBiometrisDetails.AutoSize = True
        Me.lnk_vwBiometrisDetails.Location = New System.Drawing.Point(10, 415)
        Me.lnk_vwBiometrisDetails.Name = "lnk_vwBiometrisDetails"
        Me.lnk_vwBiometrisDetails.Size = New System.Drawing.Size(138, 13)
        Me.lnk_vwBiometrisDetails.TabIndex = 22
        Me.lnk_vwBiometrisDetails.TabStop = True
        Me.lnk_vwBiometrisDetails.Text = "BioMetric and  RFID Details"
        Me.lnk_vwBiometrisDetails.Visible = False
        '
        'btn_close
        '
        Me.btn_close.Location = New System.Drawing.Point(468, 412)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(75, 23)
        Me.btn_close.TabIndex = 26
        Me.btn_close.Text = "Close"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'btn_save
        '
        Me.btn_save.Location = New System.Drawing.Point(387, 412)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(75, 23)
        Me.btn_save.TabIndex = 25
        Me.btn_save.Text = "Add"
        Me.btn_save.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.txt_AadhaarNumber)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.drp_ShiftRoster)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.drp_shiftGroup)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.drp_Team)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.drp_Grade)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.drp_Location)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.pcb_Employee)
        Me.GroupBox1.Controls.Add(Me.rbtn_female)
        Me.GroupBox1.Controls.Add(Me.rbtn_male)
        Me.GroupBox1.Controls.Add(Me.drp_Designation)
        Me.GroupBox1.Controls.Add(Me.drp_EmploymentType)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.dtp_DOJ)
        Me.GroupBox1.Controls.Add(Me.txt_DeviceCode)
        Me.GroupBox1.Controls.Add(Me.drp_category)
        Me.GroupBox1.Controls.Add(Me.drp_company)
        Me.GroupBox1.Controls.Add(Me.drp_department)
        Me.GroupBox1.Controls.Add(Me.txt_Employeecode)
        Me.GroupBox1.Controls.Add(Me.txt_employeeName)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.drp_status)
        Me.GroupBox1.Controls.Add(Me.dtp_DOC)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.dtp_DOR)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(2, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(541, 403)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        '
        'txt_AadhaarNumber
        '
        Me.txt_AadhaarNumber.Location = New System.Drawing.Point(121, 369)
        Me.txt_AadhaarNumber.Name = "txt_AadhaarNumber"
        Me.txt_AadhaarNumber.Size = New System.Drawing.Size(166, 20)
        Me.txt_AadhaarNumber.TabIndex = 60
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(19, 372)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(87, 13)
        Me.Label23.TabIndex = 61
        Me.Label23.Text = "Aadhaar Number"
        '
        'drp_ShiftRoster
        '
        Me.drp_ShiftRoster.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_ShiftRoster.FormattingEnabled = True
        Me.drp_ShiftRoster.Items.AddRange(New Object() {"No Group", "Holiday Group 1", "Holiday Group 2", "Holiday Group 3", "Holiday Group 4", "Holiday Group 5", "Holiday Group 6"})
        Me.drp_ShiftRoster.Location = New System.Drawing.Point(402, 255)
        Me.drp_ShiftRoster.Name = "drp_ShiftRoster"
        Me.drp_ShiftRoster.Size = New System.Drawing.Size(131, 21)
        Me.drp_ShiftRoster.TabIndex = 58
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(320, 259)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(74, 13)
        Me.Label22.TabIndex = 59
        Me.Label22.Text = "Shift Roster"
        '
        'drp_shiftGroup
        '
        Me.drp_shiftGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_shiftGroup.FormattingEnabled = True
        Me.drp_shiftGroup.Items.AddRange(New Object() {"No Group", "Holiday Group 1", "Holiday Group 2", "Holiday Group 3", "Holiday Group 4", "Holiday Group 5", "Holiday Group 6"})
        Me.drp_shiftGroup.Location = New System.Drawing.Point(402, 224)
        Me.drp_shiftGroup.Name = "drp_shiftGroup"
        Me.drp_shiftGroup.Size = New System.Drawing.Size(131, 21)
        Me.drp_shiftGroup.TabIndex = 56
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(320, 228)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(71, 13)
        Me.Label21.TabIndex = 57
        Me.Label21.Text = "Shift Group"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"No Group", "Holiday Group 1", "Holiday Group 2", "Holiday Group 3", "Holiday Group 4", "Holiday Group 5", "Holiday Group 6"})
        Me.ComboBox1.Location = New System.Drawing.Point(122, 200)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(165, 21)
        Me.ComboBox1.TabIndex = 54
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(32, 204)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(87, 13)
        Me.Label20.TabIndex = 55
        Me.Label20.Text = "Holiday Group"
        '
        'drp_Team
        '
        Me.drp_Team.FormattingEnabled = True
        Me.drp_Team.Location = New System.Drawing.Point(402, 312)
        Me.drp_Team.Name = "drp_Team"
        Me.drp_Team.Size = New System.Drawing.Size(131, 21)
        Me.drp_Team.TabIndex = 52
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(357, 315)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(34, 13)
        Me.Label18.TabIndex = 53
        Me.Label18.Text = "Team"
        '
        'drp_Grade
        '
        Me.drp_Grade.FormattingEnabled = True
        Me.drp_Grade.Location = New System.Drawing.Point(121, 256)
        Me.drp_Grade.Name = "drp_Grade"
        Me.drp_Grade.Size = New System.Drawing.Size(166, 21)
        Me.drp_Grade.TabIndex = 50
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(76, 258)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(36, 13)
        Me.Label19.TabIndex = 51
        Me.Label19.Text = "Grade"
        '
        'drp_Location
        '
        Me.drp_Location.FormattingEnabled = True
        Me.drp_Location.Location = New System.Drawing.Point(402, 196)
        Me.drp_Location.Name = "drp_Location"
        Me.drp_Location.Size = New System.Drawing.Size(131, 21)
        Me.drp_Location.TabIndex = 48
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(343, 199)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 13)
        Me.Label13.TabIndex = 49
        Me.Label13.Text = "Location"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(351, 93)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 13)
        Me.Label14.TabIndex = 47
        Me.Label14.Text = "Photo"
        '
        'pcb_Employee
        '
        Me.pcb_Employee.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcb_Employee.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pcb_Employee.Location = New System.Drawing.Point(402, 48)
        Me.pcb_Employee.Name = "pcb_Employee"
        Me.pcb_Employee.Size = New System.Drawing.Size(131, 142)
        Me.pcb_Employee.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_Employee.TabIndex = 46
        Me.pcb_Employee.TabStop = False
        '
        'rbtn_female
        '
        Me.rbtn_female.AutoSize = True
        Me.rbtn_female.Location = New System.Drawing.Point(450, 25)
        Me.rbtn_female.Name = "rbtn_female"
        Me.rbtn_female.Size = New System.Drawing.Size(59, 17)
        Me.rbtn_female.TabIndex = 3
        Me.rbtn_female.Text = "Female"
        Me.rbtn_female.UseVisualStyleBackColor = True
        '
        'rbtn_male
        '
        Me.rbtn_male.AutoSize = True
        Me.rbtn_male.Checked = True
        Me.rbtn_male.Location = New System.Drawing.Point(402, 25)
        Me.rbtn_male.Name = "rbtn_male"
        Me.rbtn_male.Size = New System.Drawing.Size(48, 17)
        Me.rbtn_male.TabIndex = 2
        Me.rbtn_male.TabStop = True
        Me.rbtn_male.Text = "Male"
        Me.rbtn_male.UseVisualStyleBackColor = True
        '
        'drp_Designation
        '
        Me.drp_Designation.FormattingEnabled = True
        Me.drp_Designation.Location = New System.Drawing.Point(121, 173)
        Me.drp_Designation.Name = "drp_Designation"
        Me.drp_Designation.Size = New System.Drawing.Size(166, 21)
        Me.drp_Designation.TabIndex = 8
        '
        'drp_EmploymentType
        '
        Me.drp_EmploymentType.FormattingEnabled = True
        Me.drp_EmploymentType.Location = New System.Drawing.Point(121, 228)
        Me.drp_EmploymentType.Name = "drp_EmploymentType"
        Me.drp_EmploymentType.Size = New System.Drawing.Size(166, 21)
        Me.drp_EmploymentType.TabIndex = 9
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 230)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(106, 13)
        Me.Label12.TabIndex = 42
        Me.Label12.Text = "Employment Type"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(49, 176)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 13)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "Designation"
        '
        'dtp_DOJ
        '
        Me.dtp_DOJ.CustomFormat = "dd MMM yyyy"
        Me.dtp_DOJ.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_DOJ.Location = New System.Drawing.Point(121, 286)
        Me.dtp_DOJ.Name = "dtp_DOJ"
        Me.dtp_DOJ.Size = New System.Drawing.Size(166, 20)
        Me.dtp_DOJ.TabIndex = 11
        '
        'txt_DeviceCode
        '
        Me.txt_DeviceCode.Location = New System.Drawing.Point(121, 86)
        Me.txt_DeviceCode.Name = "txt_DeviceCode"
        Me.txt_DeviceCode.Size = New System.Drawing.Size(166, 20)
        Me.txt_DeviceCode.TabIndex = 5
        '
        'drp_category
        '
        Me.drp_category.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_category.FormattingEnabled = True
        Me.drp_category.Location = New System.Drawing.Point(402, 282)
        Me.drp_category.Name = "drp_category"
        Me.drp_category.Size = New System.Drawing.Size(131, 21)
        Me.drp_category.TabIndex = 10
        '
        'drp_company
        '
        Me.drp_company.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_company.FormattingEnabled = True
        Me.drp_company.Location = New System.Drawing.Point(121, 115)
        Me.drp_company.Name = "drp_company"
        Me.drp_company.Size = New System.Drawing.Size(166, 21)
        Me.drp_company.TabIndex = 6
        '
        'drp_department
        '
        Me.drp_department.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_department.FormattingEnabled = True
        Me.drp_department.Location = New System.Drawing.Point(121, 144)
        Me.drp_department.Name = "drp_department"
        Me.drp_department.Size = New System.Drawing.Size(166, 21)
        Me.drp_department.TabIndex = 7
        '
        'txt_Employeecode
        '
        Me.txt_Employeecode.Location = New System.Drawing.Point(121, 57)
        Me.txt_Employeecode.Name = "txt_Employeecode"
        Me.txt_Employeecode.Size = New System.Drawing.Size(166, 20)
        Me.txt_Employeecode.TabIndex = 4
        '
        'txt_employeeName
        '
        Me.txt_employeeName.Location = New System.Drawing.Point(121, 24)
        Me.txt_employeeName.Name = "txt_employeeName"
        Me.txt_employeeName.Size = New System.Drawing.Size(166, 20)
        Me.txt_employeeName.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(69, 320)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(43, 13)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Status"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(34, 290)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 13)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "Date of Joining"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(18, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 13)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Employee Code"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 13)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Employee Name"
        '
        'drp_status
        '
        Me.drp_status.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_status.FormattingEnabled = True
        Me.drp_status.Location = New System.Drawing.Point(121, 316)
        Me.drp_status.Name = "drp_status"
        Me.drp_status.Size = New System.Drawing.Size(166, 21)
        Me.drp_status.TabIndex = 13
        '
        'dtp_DOC
        '
        Me.dtp_DOC.CustomFormat = "dd MMM yyyy"
        Me.dtp_DOC.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_DOC.Location = New System.Drawing.Point(404, 340)
        Me.dtp_DOC.Name = "dtp_DOC"
        Me.dtp_DOC.Size = New System.Drawing.Size(131, 20)
        Me.dtp_DOC.TabIndex = 12
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(32, 89)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 13)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "Device Code"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(40, 148)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 13)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Department"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(336, 286)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 13)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Category"
        '
        'dtp_DOR
        '
        Me.dtp_DOR.CustomFormat = "dd MMM yyyy"
        Me.dtp_DOR.Enabled = False
        Me.dtp_DOR.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_DOR.Location = New System.Drawing.Point(122, 343)
        Me.dtp_DOR.Name = "dtp_DOR"
        Me.dtp_DOR.Size = New System.Drawing.Size(131, 20)
        Me.dtp_DOR.TabIndex = 14
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Enabled = False
        Me.Label7.Location = New System.Drawing.Point(19, 347)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(92, 13)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "Date of Resigning"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(290, 344)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(103, 13)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "Date of Confirmation"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(54, 119)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Company"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.btn_UpdateLoginDetails)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(546, 449)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Login && Department Access Details"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btn_UpdateLoginDetails
        '
        Me.btn_UpdateLoginDetails.Location = New System.Drawing.Point(467, 335)
        Me.btn_UpdateLoginDetails.Name = "btn_UpdateLoginDetails"
        Me.btn_UpdateLoginDetails.Size = New System.Drawing.Size(75, 23)
        Me.btn_UpdateLoginDetails.TabIndex = 26
        Me.btn_UpdateLoginDetails.Text = "Update"
        Me.btn_UpdateLoginDetails.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chk_RecieveNotification)
        Me.GroupBox2.Controls.Add(Me.btn_Remove)
        Me.GroupBox2.Controls.Add(Me.btn_add)
        Me.GroupBox2.Controls.Add(Me.btn_RemoveAll)
        Me.GroupBox2.Controls.Add(Me.btn_addAll)
        Me.GroupBox2.Controls.Add(Me.lst_AllowedDepartmentList)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.txt_LoginPassword)
        Me.GroupBox2.Controls.Add(Me.lst_Department)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.txt_LoginName)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(538, 323)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'chk_RecieveNotification
        '
        Me.chk_RecieveNotification.AutoSize = True
        Me.chk_RecieveNotification.Location = New System.Drawing.Point(408, 37)
        Me.chk_RecieveNotification.Name = "chk_RecieveNotification"
        Me.chk_RecieveNotification.Size = New System.Drawing.Size(122, 17)
        Me.chk_RecieveNotification.TabIndex = 119
        Me.chk_RecieveNotification.Text = "Receive Notification"
        Me.chk_RecieveNotification.UseVisualStyleBackColor = True
        '
        'btn_Remove
        '
        Me.btn_Remove.Location = New System.Drawing.Point(300, 155)
        Me.btn_Remove.Name = "btn_Remove"
        Me.btn_Remove.Size = New System.Drawing.Size(42, 23)
        Me.btn_Remove.TabIndex = 118
        Me.btn_Remove.Text = "<"
        Me.btn_Remove.UseVisualStyleBackColor = True
        '
        'btn_add
        '
        Me.btn_add.Location = New System.Drawing.Point(300, 73)
        Me.btn_add.Name = "btn_add"
        Me.btn_add.Size = New System.Drawing.Size(42, 23)
        Me.btn_add.TabIndex = 117
        Me.btn_add.Text = ">"
        Me.btn_add.UseVisualStyleBackColor = True
        '
        'btn_RemoveAll
        '
        Me.btn_RemoveAll.Location = New System.Drawing.Point(300, 184)
        Me.btn_RemoveAll.Name = "btn_RemoveAll"
        Me.btn_RemoveAll.Size = New System.Drawing.Size(42, 23)
        Me.btn_RemoveAll.TabIndex = 116
        Me.btn_RemoveAll.Text = "<<"
        Me.btn_RemoveAll.UseVisualStyleBackColor = True
        '
        'btn_addAll
        '
        Me.btn_addAll.Location = New System.Drawing.Point(300, 102)
        Me.btn_addAll.Name = "btn_addAll"
        Me.btn_addAll.Size = New System.Drawing.Size(42, 23)
        Me.btn_addAll.TabIndex = 115
        Me.btn_addAll.Text = ">>"
        Me.btn_addAll.UseVisualStyleBackColor = True
        '
        'lst_AllowedDepartmentList
        '
        Me.lst_AllowedDepartmentList.FormattingEnabled = True
        Me.lst_AllowedDepartmentList.Location = New System.Drawing.Point(355, 60)
        Me.lst_AllowedDepartmentList.Name = "lst_AllowedDepartmentList"
        Me.lst_AllowedDepartmentList.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lst_AllowedDepartmentList.Size = New System.Drawing.Size(176, 251)
        Me.lst_AllowedDepartmentList.TabIndex = 30
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(298, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 13)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "Password"
        '
        'txt_LoginPassword
        '
        Me.txt_LoginPassword.Location = New System.Drawing.Point(354, 12)
        Me.txt_LoginPassword.Name = "txt_LoginPassword"
        Me.txt_LoginPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_LoginPassword.Size = New System.Drawing.Size(176, 20)
        Me.txt_LoginPassword.TabIndex = 25
        '
        'lst_Department
        '
        Me.lst_Department.FormattingEnabled = True
        Me.lst_Department.Location = New System.Drawing.Point(111, 60)
        Me.lst_Department.Name = "lst_Department"
        Me.lst_Department.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lst_Department.Size = New System.Drawing.Size(176, 251)
        Me.lst_Department.TabIndex = 27
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(5, 60)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(100, 13)
        Me.Label17.TabIndex = 26
        Me.Label17.Text = "Department Access"
        '
        'txt_LoginName
        '
        Me.txt_LoginName.Location = New System.Drawing.Point(115, 13)
        Me.txt_LoginName.Name = "txt_LoginName"
        Me.txt_LoginName.Size = New System.Drawing.Size(176, 20)
        Me.txt_LoginName.TabIndex = 23
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(62, 17)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(47, 13)
        Me.Label15.TabIndex = 22
        Me.Label15.Text = "Login ID"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Button2)
        Me.TabPage3.Controls.Add(Me.Button1)
        Me.TabPage3.Controls.Add(Me.dtp_Month)
        Me.TabPage3.Controls.Add(Me.dg_Schedular)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(546, 449)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Shift Details"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(506, 9)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(31, 23)
        Me.Button2.TabIndex = 49
        Me.Button2.Text = ">"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(466, 9)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(34, 23)
        Me.Button1.TabIndex = 48
        Me.Button1.Text = "<"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'dtp_Month
        '
        Me.dtp_Month.CustomFormat = "MMMM yyyy"
        Me.dtp_Month.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_Month.Location = New System.Drawing.Point(335, 10)
        Me.dtp_Month.Name = "dtp_Month"
        Me.dtp_Month.Size = New System.Drawing.Size(125, 20)
        Me.dtp_Month.TabIndex = 47
        '
        'dg_Schedular
        '
        Me.dg_Schedular.AllowUserToAddRows = False
        Me.dg_Schedular.AllowUserToDeleteRows = False
        Me.dg_Schedular.AllowUserToResizeColumns = False
        Me.dg_Schedular.AllowUserToResizeRows = False
        Me.dg_Schedular.BackgroundColor = System.Drawing.Color.White
        Me.dg_Schedular.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dg_Schedular.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dg_Schedular.ColumnHeadersHeight = 40
        Me.dg_Schedular.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7})
        Me.dg_Schedular.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg_Schedular.DefaultCellStyle = DataGridViewCellStyle7
        Me.dg_Schedular.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.dg_Schedular.EnableHeadersVisualStyles = False
        Me.dg_Schedular.GridColor = System.Drawing.Color.Black
        Me.dg_Schedular.Location = New System.Drawing.Point(0, 77)
        Me.dg_Schedular.Name = "dg_Schedular"
        Me.dg_Schedular.ReadOnly = True
        Me.dg_Schedular.RowHeadersVisible = False
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        Me.dg_Schedular.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.dg_Schedular.RowTemplate.Height = 50
        Me.dg_Schedular.RowTemplate.ReadOnly = True
        Me.dg_Schedular.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg_Schedular.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dg_Schedular.Size = New System.Drawing.Size(546, 344)
        Me.dg_Schedular.TabIndex = 1
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column1.HeaderText = "Sun"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column2.HeaderText = "Mon"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column3
        '
        Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column3.HeaderText = "Tue"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column4
        '
        Me.Column4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column4.HeaderText = "Wed"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column5
        '
        Me.Column5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column5.HeaderText = "Thu"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column6
        '
        Me.Column6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column6.HeaderText = "Fri"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column7
        '
        Me.Column7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column7.HeaderText = "Sat"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateShiftToolStripMenuItem, Me.WeeklyOffToolStripMenuItem, Me.DeleteShiftToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(137, 70)
        '
        'CreateShiftToolStripMenuItem
        '
        Me.CreateShiftToolStripMenuItem.Name = "CreateShiftToolStripMenuItem"
        Me.CreateShiftToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.CreateShiftToolStripMenuItem.Text = "Assign Shift"
        '
        'WeeklyOffToolStripMenuItem
        '
        Me.WeeklyOffToolStripMenuItem.Name = "WeeklyOffToolStripMenuItem"
        Me.WeeklyOffToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.WeeklyOffToolStripMenuItem.Text = "WeeklyOff"
        '
        'DeleteShiftToolStripMenuItem
        '
        Me.DeleteShiftToolStripMenuItem.Name = "DeleteShiftToolStripMenuItem"
        Me.DeleteShiftToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.DeleteShiftToolStripMenuItem.Text = "Delete Shift"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.btn_assign)
        Me.TabPage4.Controls.Add(Me.btn_nextMonth)
        Me.TabPage4.Controls.Add(Me.btn_preMonth)
        Me.TabPage4.Controls.Add(Me.dtp_Leavemonth)
        Me.TabPage4.Controls.Add(Me.DataGridView1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(546, 449)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Leave Details"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'btn_assign
        '
        Me.btn_assign.Location = New System.Drawing.Point(8, 10)
        Me.btn_assign.Name = "btn_assign"
        Me.btn_assign.Size = New System.Drawing.Size(120, 23)
        Me.btn_assign.TabIndex = 54
        Me.btn_assign.Text = "Assign Leave"
        Me.btn_assign.UseVisualStyleBackColor = True
        '
        'btn_nextMonth
        '
        Me.btn_nextMonth.Location = New System.Drawing.Point(490, 9)
        Me.btn_nextMonth.Name = "btn_nextMonth"
        Me.btn_nextMonth.Size = New System.Drawing.Size(47, 23)
        Me.btn_nextMonth.TabIndex = 53
        Me.btn_nextMonth.Text = ">"
        Me.btn_nextMonth.UseVisualStyleBackColor = True
        '
        'btn_preMonth
        '
        Me.btn_preMonth.Location = New System.Drawing.Point(437, 9)
        Me.btn_preMonth.Name = "btn_preMonth"
        Me.btn_preMonth.Size = New System.Drawing.Size(50, 23)
        Me.btn_preMonth.TabIndex = 52
        Me.btn_preMonth.Text = "<"
        Me.btn_preMonth.UseVisualStyleBackColor = True
        '
        'dtp_Leavemonth
        '
        Me.dtp_Leavemonth.CustomFormat = "MMMM yyyy"
        Me.dtp_Leavemonth.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_Leavemonth.Location = New System.Drawing.Point(311, 10)
        Me.dtp_Leavemonth.Name = "dtp_Leavemonth"
        Me.dtp_Leavemonth.Size = New System.Drawing.Size(120, 20)
        Me.dtp_Leavemonth.TabIndex = 51
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.ColumnHeadersHeight = 40
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip2
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DataGridView1.EnableHeadersVisualStyles = False
        Me.DataGridView1.GridColor = System.Drawing.Color.Black
        Me.DataGridView1.Location = New System.Drawing.Point(0, 105)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView1.RowTemplate.Height = 50
        Me.DataGridView1.RowTemplate.ReadOnly = True
        Me.DataGridView1.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DataGridView1.Size = New System.Drawing.Size(546, 344)
        Me.DataGridView1.TabIndex = 50
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn1.HeaderText = "Sun"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.HeaderText = "Mon"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.HeaderText = "Tue"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.HeaderText = "Wed"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn5.HeaderText = "Thu"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn6.HeaderText = "Fri"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn7.HeaderText = "Sat"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(141, 26)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(140, 22)
        Me.ToolStripMenuItem3.Text = "Delete Leave"
        '
        'frmEmployeeDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(554, 475)
        Me.Controls.Add(Me.TabControl1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEmployeeDetails"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Employee Details"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.pcb_Employee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.dg_Schedular, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents lnk_EmployeePayDetails As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_otherDetails As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl_emloyeeLeaveSummary As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_vwBiometrisDetails As System.Windows.Forms.LinkLabel
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents drp_Location As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents pcb_Employee As System.Windows.Forms.PictureBox
    Friend WithEvents rbtn_female As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_male As System.Windows.Forms.RadioButton
    Friend WithEvents drp_Designation As System.Windows.Forms.ComboBox
    Friend WithEvents drp_EmploymentType As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents dtp_DOJ As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_DeviceCode As System.Windows.Forms.TextBox
    Friend WithEvents drp_category As System.Windows.Forms.ComboBox
    Friend WithEvents drp_company As System.Windows.Forms.ComboBox
    Friend WithEvents drp_department As System.Windows.Forms.ComboBox
    Friend WithEvents txt_Employeecode As System.Windows.Forms.TextBox
    Friend WithEvents txt_employeeName As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents drp_status As System.Windows.Forms.ComboBox
    Friend WithEvents dtp_DOC As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtp_DOR As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lst_Department As System.Windows.Forms.ListBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txt_LoginPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txt_LoginName As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btn_UpdateLoginDetails As System.Windows.Forms.Button
    Friend WithEvents lst_AllowedDepartmentList As System.Windows.Forms.ListBox
    Friend WithEvents btn_Remove As System.Windows.Forms.Button
    Friend WithEvents btn_add As System.Windows.Forms.Button
    Friend WithEvents btn_RemoveAll As System.Windows.Forms.Button
    Friend WithEvents btn_addAll As System.Windows.Forms.Button
    Friend WithEvents drp_Team As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents drp_Grade As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents chk_RecieveNotification As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents drp_shiftGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents dg_Schedular As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents dtp_Month As System.Windows.Forms.DateTimePicker
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CreateShiftToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WeeklyOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteShiftToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents btn_nextMonth As System.Windows.Forms.Button
    Friend WithEvents btn_preMonth As System.Windows.Forms.Button
    Friend WithEvents dtp_Leavemonth As System.Windows.Forms.DateTimePicker
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_assign As System.Windows.Forms.Button
    Friend WithEvents drp_ShiftRoster As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txt_AadhaarNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label

End Class
