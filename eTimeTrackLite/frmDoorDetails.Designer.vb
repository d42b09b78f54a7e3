<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDoorDetails
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.btn_save = New System.Windows.Forms.Button
        Me.btn_Cancel = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txt_DoorNumber = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.chk_Closeandreverselock = New System.Windows.Forms.CheckBox
        Me.txt_DoorStatusDelay = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.chk_AllPanel = New System.Windows.Forms.CheckBox
        Me.chk_CurrentPanel = New System.Windows.Forms.CheckBox
        Me.txt_EmergencyPassword = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt_DuressPassword = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.drp_DoorSensorType = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txt_PunchInterval = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txt_LockDriveDuration = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.drp_NormalOpenTimeZone = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txt_ControllerName = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.drp_VerifyMode = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.drp_DoorValidTimeZone = New System.Windows.Forms.ComboBox
        Me.txt_DoorName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.dg_MultiCardCombination = New System.Windows.Forms.DataGridView
        Me.MultiCardCombinationId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MultiCardCombinationName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btn_DeleteMultiCardCombination = New System.Windows.Forms.Button
        Me.btn_EditMultiCardCombination = New System.Windows.Forms.Button
        Me.btn_AddMultiCardCombination = New System.Windows.Forms.Button
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.lbl_MultiCardGroupTotalRecords = New System.Windows.Forms.ToolStripStatusLabel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Dg_FirstCardNormalOpen = New System.Windows.Forms.DataGridView
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FirstCardName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TimeZoneName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btn_FirstCardDelete = New System.Windows.Forms.Button
        Me.btn_FirstCardEdit = New System.Windows.Forms.Button
        Me.btn_FirstCardAdd = New System.Windows.Forms.Button
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip
        Me.lbl_TotalRecords = New System.Windows.Forms.ToolStripStatusLabel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label18 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.StatusStrip3 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.Dg_MultiGroupMembers = New System.Windows.Forms.DataGridView
        Me.MultiGroupMemberId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EmployeeId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EmployeeCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EmployeeName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CardNumber = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Company = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Department = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.btn_SelectEmployee = New System.Windows.Forms.Button
        Me.chk_DoorType = New System.Windows.Forms.CheckBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.dg_MultiCardCombination, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.Dg_FirstCardNormalOpen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.StatusStrip3.SuspendLayout()
        CType(Me.Dg_MultiGroupMembers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(362, 546)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.btn_save)
        Me.TabPage1.Controls.Add(Me.btn_Cancel)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(354, 520)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Door Details"
        '
        'btn_save
        '
        Me.btn_save.Location = New System.Drawing.Point(192, 488)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(75, 24)
        Me.btn_save.TabIndex = 17
        Me.btn_save.Text = "Save"
        Me.btn_save.UseVisualStyleBackColor = True
        '
        'btn_Cancel
        '
        Me.btn_Cancel.Location = New System.Drawing.Point(273, 488)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(75, 24)
        Me.btn_Cancel.TabIndex = 18
        Me.btn_Cancel.Text = "Cancel"
        Me.btn_Cancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.chk_DoorType)
        Me.GroupBox1.Controls.Add(Me.txt_DoorNumber)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.chk_Closeandreverselock)
        Me.GroupBox1.Controls.Add(Me.txt_DoorStatusDelay)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.chk_AllPanel)
        Me.GroupBox1.Controls.Add(Me.chk_CurrentPanel)
        Me.GroupBox1.Controls.Add(Me.txt_EmergencyPassword)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txt_DuressPassword)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.drp_DoorSensorType)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txt_PunchInterval)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txt_LockDriveDuration)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.drp_NormalOpenTimeZone)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txt_ControllerName)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.drp_VerifyMode)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.drp_DoorValidTimeZone)
        Me.GroupBox1.Controls.Add(Me.txt_DoorName)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(342, 481)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        '
        'txt_DoorNumber
        '
        Me.txt_DoorNumber.Enabled = False
        Me.txt_DoorNumber.Location = New System.Drawing.Point(186, 77)
        Me.txt_DoorNumber.Name = "txt_DoorNumber"
        Me.txt_DoorNumber.Size = New System.Drawing.Size(126, 20)
        Me.txt_DoorNumber.TabIndex = 3
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(35, 80)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(81, 13)
        Me.Label17.TabIndex = 34
        Me.Label17.Text = "Door Number"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label16.Location = New System.Drawing.Point(273, 264)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(45, 13)
        Me.Label16.TabIndex = 33
        Me.Label16.Text = "s(0-254)"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label15.Location = New System.Drawing.Point(273, 202)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(39, 13)
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "s(0-10)"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label14.Location = New System.Drawing.Point(272, 173)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(45, 13)
        Me.Label14.TabIndex = 31
        Me.Label14.Text = "s(0-254)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(35, 291)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(115, 13)
        Me.Label13.TabIndex = 30
        Me.Label13.Text = "Close and reverse-lock"
        '
        'chk_Closeandreverselock
        '
        Me.chk_Closeandreverselock.AutoSize = True
        Me.chk_Closeandreverselock.Location = New System.Drawing.Point(186, 291)
        Me.chk_Closeandreverselock.Name = "chk_Closeandreverselock"
        Me.chk_Closeandreverselock.Size = New System.Drawing.Size(15, 14)
        Me.chk_Closeandreverselock.TabIndex = 10
        Me.chk_Closeandreverselock.UseVisualStyleBackColor = True
        '
        'txt_DoorStatusDelay
        '
        Me.txt_DoorStatusDelay.Location = New System.Drawing.Point(186, 260)
        Me.txt_DoorStatusDelay.Name = "txt_DoorStatusDelay"
        Me.txt_DoorStatusDelay.Size = New System.Drawing.Size(86, 20)
        Me.txt_DoorStatusDelay.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(35, 262)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(93, 13)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "Door Status Delay"
        '
        'chk_AllPanel
        '
        Me.chk_AllPanel.AutoSize = True
        Me.chk_AllPanel.Location = New System.Drawing.Point(35, 455)
        Me.chk_AllPanel.Name = "chk_AllPanel"
        Me.chk_AllPanel.Size = New System.Drawing.Size(237, 17)
        Me.chk_AllPanel.TabIndex = 15
        Me.chk_AllPanel.Text = "Apply the settings to all the door of All Panels"
        Me.chk_AllPanel.UseVisualStyleBackColor = True
        '
        'chk_CurrentPanel
        '
        Me.chk_CurrentPanel.AutoSize = True
        Me.chk_CurrentPanel.Location = New System.Drawing.Point(35, 429)
        Me.chk_CurrentPanel.Name = "chk_CurrentPanel"
        Me.chk_CurrentPanel.Size = New System.Drawing.Size(255, 17)
        Me.chk_CurrentPanel.TabIndex = 14
        Me.chk_CurrentPanel.Text = "Apply the settings to all the door of Current Panel"
        Me.chk_CurrentPanel.UseVisualStyleBackColor = True
        '
        'txt_EmergencyPassword
        '
        Me.txt_EmergencyPassword.Location = New System.Drawing.Point(187, 397)
        Me.txt_EmergencyPassword.Name = "txt_EmergencyPassword"
        Me.txt_EmergencyPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_EmergencyPassword.Size = New System.Drawing.Size(126, 20)
        Me.txt_EmergencyPassword.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(35, 400)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(109, 13)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Emergency Password"
        '
        'txt_DuressPassword
        '
        Me.txt_DuressPassword.Location = New System.Drawing.Point(186, 368)
        Me.txt_DuressPassword.Name = "txt_DuressPassword"
        Me.txt_DuressPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_DuressPassword.Size = New System.Drawing.Size(126, 20)
        Me.txt_DuressPassword.TabIndex = 12
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(35, 371)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(89, 13)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "Duress Password"
        '
        'drp_DoorSensorType
        '
        Me.drp_DoorSensorType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_DoorSensorType.FormattingEnabled = True
        Me.drp_DoorSensorType.Location = New System.Drawing.Point(187, 227)
        Me.drp_DoorSensorType.Name = "drp_DoorSensorType"
        Me.drp_DoorSensorType.Size = New System.Drawing.Size(126, 21)
        Me.drp_DoorSensorType.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(35, 231)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(93, 13)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Door Sensor Type"
        '
        'txt_PunchInterval
        '
        Me.txt_PunchInterval.Location = New System.Drawing.Point(186, 198)
        Me.txt_PunchInterval.Name = "txt_PunchInterval"
        Me.txt_PunchInterval.Size = New System.Drawing.Size(86, 20)
        Me.txt_PunchInterval.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(35, 202)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 13)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Punch Interval"
        '
        'txt_LockDriveDuration
        '
        Me.txt_LockDriveDuration.Location = New System.Drawing.Point(186, 169)
        Me.txt_LockDriveDuration.Name = "txt_LockDriveDuration"
        Me.txt_LockDriveDuration.Size = New System.Drawing.Size(86, 20)
        Me.txt_LockDriveDuration.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(35, 172)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(121, 13)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Lock Drive Duration"
        '
        'drp_NormalOpenTimeZone
        '
        Me.drp_NormalOpenTimeZone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_NormalOpenTimeZone.FormattingEnabled = True
        Me.drp_NormalOpenTimeZone.Location = New System.Drawing.Point(186, 139)
        Me.drp_NormalOpenTimeZone.Name = "drp_NormalOpenTimeZone"
        Me.drp_NormalOpenTimeZone.Size = New System.Drawing.Size(126, 21)
        Me.drp_NormalOpenTimeZone.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(35, 143)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(144, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Normal Open Time Zone"
        '
        'txt_ControllerName
        '
        Me.txt_ControllerName.Enabled = False
        Me.txt_ControllerName.Location = New System.Drawing.Point(186, 18)
        Me.txt_ControllerName.Name = "txt_ControllerName"
        Me.txt_ControllerName.Size = New System.Drawing.Size(126, 20)
        Me.txt_ControllerName.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(35, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(97, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Controller Name"
        '
        'drp_VerifyMode
        '
        Me.drp_VerifyMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_VerifyMode.FormattingEnabled = True
        Me.drp_VerifyMode.Location = New System.Drawing.Point(186, 338)
        Me.drp_VerifyMode.Name = "drp_VerifyMode"
        Me.drp_VerifyMode.Size = New System.Drawing.Size(126, 21)
        Me.drp_VerifyMode.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(35, 342)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Verify Mode"
        '
        'drp_DoorValidTimeZone
        '
        Me.drp_DoorValidTimeZone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_DoorValidTimeZone.FormattingEnabled = True
        Me.drp_DoorValidTimeZone.Location = New System.Drawing.Point(187, 109)
        Me.drp_DoorValidTimeZone.Name = "drp_DoorValidTimeZone"
        Me.drp_DoorValidTimeZone.Size = New System.Drawing.Size(126, 21)
        Me.drp_DoorValidTimeZone.TabIndex = 4
        '
        'txt_DoorName
        '
        Me.txt_DoorName.Location = New System.Drawing.Point(186, 47)
        Me.txt_DoorName.Name = "txt_DoorName"
        Me.txt_DoorName.Size = New System.Drawing.Size(126, 20)
        Me.txt_DoorName.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(35, 113)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Door Valid Time Zone"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(35, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Door Name"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.dg_MultiCardCombination)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Controls.Add(Me.StatusStrip1)
        Me.TabPage2.Controls.Add(Me.Panel2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(355, 524)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Multi Card Combination Settings"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'dg_MultiCardCombination
        '
        Me.dg_MultiCardCombination.AllowUserToAddRows = False
        Me.dg_MultiCardCombination.AllowUserToDeleteRows = False
        Me.dg_MultiCardCombination.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.dg_MultiCardCombination.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dg_MultiCardCombination.BackgroundColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.dg_MultiCardCombination.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.Menu
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dg_MultiCardCombination.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dg_MultiCardCombination.ColumnHeadersHeight = 25
        Me.dg_MultiCardCombination.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dg_MultiCardCombination.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MultiCardCombinationId, Me.MultiCardCombinationName})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg_MultiCardCombination.DefaultCellStyle = DataGridViewCellStyle3
        Me.dg_MultiCardCombination.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg_MultiCardCombination.EnableHeadersVisualStyles = False
        Me.dg_MultiCardCombination.GridColor = System.Drawing.Color.Black
        Me.dg_MultiCardCombination.Location = New System.Drawing.Point(3, 41)
        Me.dg_MultiCardCombination.MultiSelect = False
        Me.dg_MultiCardCombination.Name = "dg_MultiCardCombination"
        Me.dg_MultiCardCombination.ReadOnly = True
        Me.dg_MultiCardCombination.RowHeadersVisible = False
        Me.dg_MultiCardCombination.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg_MultiCardCombination.Size = New System.Drawing.Size(241, 458)
        Me.dg_MultiCardCombination.TabIndex = 28
        '
        'MultiCardCombinationId
        '
        Me.MultiCardCombinationId.DataPropertyName = "MultiCardCombinationId"
        Me.MultiCardCombinationId.HeaderText = "MultiCardCombinationId"
        Me.MultiCardCombinationId.Name = "MultiCardCombinationId"
        Me.MultiCardCombinationId.ReadOnly = True
        Me.MultiCardCombinationId.Visible = False
        '
        'MultiCardCombinationName
        '
        Me.MultiCardCombinationName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.MultiCardCombinationName.DataPropertyName = "MultiCardCombinationName"
        Me.MultiCardCombinationName.HeaderText = "Multi Card Combination Name"
        Me.MultiCardCombinationName.Name = "MultiCardCombinationName"
        Me.MultiCardCombinationName.ReadOnly = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btn_DeleteMultiCardCombination)
        Me.Panel1.Controls.Add(Me.btn_EditMultiCardCombination)
        Me.Panel1.Controls.Add(Me.btn_AddMultiCardCombination)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(244, 41)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(108, 458)
        Me.Panel1.TabIndex = 27
        '
        'btn_DeleteMultiCardCombination
        '
        Me.btn_DeleteMultiCardCombination.Location = New System.Drawing.Point(16, 90)
        Me.btn_DeleteMultiCardCombination.Name = "btn_DeleteMultiCardCombination"
        Me.btn_DeleteMultiCardCombination.Size = New System.Drawing.Size(75, 23)
        Me.btn_DeleteMultiCardCombination.TabIndex = 2
        Me.btn_DeleteMultiCardCombination.Text = "Delete"
        Me.btn_DeleteMultiCardCombination.UseVisualStyleBackColor = True
        '
        'btn_EditMultiCardCombination
        '
        Me.btn_EditMultiCardCombination.Location = New System.Drawing.Point(16, 61)
        Me.btn_EditMultiCardCombination.Name = "btn_EditMultiCardCombination"
        Me.btn_EditMultiCardCombination.Size = New System.Drawing.Size(75, 23)
        Me.btn_EditMultiCardCombination.TabIndex = 1
        Me.btn_EditMultiCardCombination.Text = "Edit"
        Me.btn_EditMultiCardCombination.UseVisualStyleBackColor = True
        '
        'btn_AddMultiCardCombination
        '
        Me.btn_AddMultiCardCombination.Location = New System.Drawing.Point(16, 32)
        Me.btn_AddMultiCardCombination.Name = "btn_AddMultiCardCombination"
        Me.btn_AddMultiCardCombination.Size = New System.Drawing.Size(75, 23)
        Me.btn_AddMultiCardCombination.TabIndex = 0
        Me.btn_AddMultiCardCombination.Text = "Add"
        Me.btn_AddMultiCardCombination.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.LightGray
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbl_MultiCardGroupTotalRecords})
        Me.StatusStrip1.Location = New System.Drawing.Point(3, 499)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(349, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 26
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lbl_MultiCardGroupTotalRecords
        '
        Me.lbl_MultiCardGroupTotalRecords.Name = "lbl_MultiCardGroupTotalRecords"
        Me.lbl_MultiCardGroupTotalRecords.Size = New System.Drawing.Size(111, 17)
        Me.lbl_MultiCardGroupTotalRecords.Text = "ToolStripStatusLabel1"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(349, 38)
        Me.Panel2.TabIndex = 25
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(3, 11)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(251, 18)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Multi Card Combination Settings"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.Dg_FirstCardNormalOpen)
        Me.TabPage3.Controls.Add(Me.Panel3)
        Me.TabPage3.Controls.Add(Me.StatusStrip2)
        Me.TabPage3.Controls.Add(Me.Panel4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(355, 524)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "First Card Normal Open"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Dg_FirstCardNormalOpen
        '
        Me.Dg_FirstCardNormalOpen.AllowUserToAddRows = False
        Me.Dg_FirstCardNormalOpen.AllowUserToDeleteRows = False
        Me.Dg_FirstCardNormalOpen.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.Dg_FirstCardNormalOpen.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.Dg_FirstCardNormalOpen.BackgroundColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Dg_FirstCardNormalOpen.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.Menu
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dg_FirstCardNormalOpen.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.Dg_FirstCardNormalOpen.ColumnHeadersHeight = 25
        Me.Dg_FirstCardNormalOpen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Dg_FirstCardNormalOpen.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id, Me.FirstCardName, Me.TimeZoneName})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Dg_FirstCardNormalOpen.DefaultCellStyle = DataGridViewCellStyle6
        Me.Dg_FirstCardNormalOpen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dg_FirstCardNormalOpen.EnableHeadersVisualStyles = False
        Me.Dg_FirstCardNormalOpen.GridColor = System.Drawing.Color.Black
        Me.Dg_FirstCardNormalOpen.Location = New System.Drawing.Point(3, 41)
        Me.Dg_FirstCardNormalOpen.MultiSelect = False
        Me.Dg_FirstCardNormalOpen.Name = "Dg_FirstCardNormalOpen"
        Me.Dg_FirstCardNormalOpen.ReadOnly = True
        Me.Dg_FirstCardNormalOpen.RowHeadersVisible = False
        Me.Dg_FirstCardNormalOpen.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dg_FirstCardNormalOpen.Size = New System.Drawing.Size(241, 458)
        Me.Dg_FirstCardNormalOpen.TabIndex = 32
        '
        'Id
        '
        Me.Id.DataPropertyName = "FirstCardId"
        Me.Id.HeaderText = "FirstCardId"
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Visible = False
        '
        'FirstCardName
        '
        Me.FirstCardName.DataPropertyName = "FirstCardName"
        Me.FirstCardName.HeaderText = "FirstCard Name"
        Me.FirstCardName.Name = "FirstCardName"
        Me.FirstCardName.ReadOnly = True
        Me.FirstCardName.Width = 125
        '
        'TimeZoneName
        '
        Me.TimeZoneName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.TimeZoneName.DataPropertyName = "TimeZoneName"
        Me.TimeZoneName.HeaderText = "TimeZone"
        Me.TimeZoneName.Name = "TimeZoneName"
        Me.TimeZoneName.ReadOnly = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.btn_FirstCardDelete)
        Me.Panel3.Controls.Add(Me.btn_FirstCardEdit)
        Me.Panel3.Controls.Add(Me.btn_FirstCardAdd)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(244, 41)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(108, 458)
        Me.Panel3.TabIndex = 31
        '
        'btn_FirstCardDelete
        '
        Me.btn_FirstCardDelete.Location = New System.Drawing.Point(16, 90)
        Me.btn_FirstCardDelete.Name = "btn_FirstCardDelete"
        Me.btn_FirstCardDelete.Size = New System.Drawing.Size(75, 23)
        Me.btn_FirstCardDelete.TabIndex = 2
        Me.btn_FirstCardDelete.Text = "Delete"
        Me.btn_FirstCardDelete.UseVisualStyleBackColor = True
        '
        'btn_FirstCardEdit
        '
        Me.btn_FirstCardEdit.Location = New System.Drawing.Point(16, 61)
        Me.btn_FirstCardEdit.Name = "btn_FirstCardEdit"
        Me.btn_FirstCardEdit.Size = New System.Drawing.Size(75, 23)
        Me.btn_FirstCardEdit.TabIndex = 1
        Me.btn_FirstCardEdit.Text = "Edit"
        Me.btn_FirstCardEdit.UseVisualStyleBackColor = True
        '
        'btn_FirstCardAdd
        '
        Me.btn_FirstCardAdd.Location = New System.Drawing.Point(16, 32)
        Me.btn_FirstCardAdd.Name = "btn_FirstCardAdd"
        Me.btn_FirstCardAdd.Size = New System.Drawing.Size(75, 23)
        Me.btn_FirstCardAdd.TabIndex = 0
        Me.btn_FirstCardAdd.Text = "Add"
        Me.btn_FirstCardAdd.UseVisualStyleBackColor = True
        '
        'StatusStrip2
        '
        Me.StatusStrip2.BackColor = System.Drawing.Color.LightGray
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbl_TotalRecords})
        Me.StatusStrip2.Location = New System.Drawing.Point(3, 499)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(349, 22)
        Me.StatusStrip2.SizingGrip = False
        Me.StatusStrip2.TabIndex = 30
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'lbl_TotalRecords
        '
        Me.lbl_TotalRecords.Name = "lbl_TotalRecords"
        Me.lbl_TotalRecords.Size = New System.Drawing.Size(111, 17)
        Me.lbl_TotalRecords.Text = "ToolStripStatusLabel1"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(3, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(349, 38)
        Me.Panel4.TabIndex = 29
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(3, 11)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(188, 18)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "First Card Normal Open"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Controls.Add(Me.Dg_MultiGroupMembers)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(3, 39)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(564, 371)
        Me.Panel5.TabIndex = 1
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.StatusStrip3)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 347)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(564, 24)
        Me.Panel6.TabIndex = 2
        '
        'StatusStrip3
        '
        Me.StatusStrip3.BackColor = System.Drawing.Color.LightGray
        Me.StatusStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip3.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip3.Name = "StatusStrip3"
        Me.StatusStrip3.Size = New System.Drawing.Size(562, 22)
        Me.StatusStrip3.SizingGrip = False
        Me.StatusStrip3.TabIndex = 10
        Me.StatusStrip3.Text = "StatusStrip3"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(111, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'Dg_MultiGroupMembers
        '
        Me.Dg_MultiGroupMembers.AllowUserToAddRows = False
        Me.Dg_MultiGroupMembers.AllowUserToDeleteRows = False
        Me.Dg_MultiGroupMembers.AllowUserToResizeRows = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        Me.Dg_MultiGroupMembers.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.Dg_MultiGroupMembers.BackgroundColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Dg_MultiGroupMembers.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.Menu
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dg_MultiGroupMembers.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.Dg_MultiGroupMembers.ColumnHeadersHeight = 25
        Me.Dg_MultiGroupMembers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Dg_MultiGroupMembers.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MultiGroupMemberId, Me.EmployeeId, Me.EmployeeCode, Me.EmployeeName, Me.CardNumber, Me.Company, Me.Department})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Dg_MultiGroupMembers.DefaultCellStyle = DataGridViewCellStyle9
        Me.Dg_MultiGroupMembers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dg_MultiGroupMembers.EnableHeadersVisualStyles = False
        Me.Dg_MultiGroupMembers.GridColor = System.Drawing.Color.Black
        Me.Dg_MultiGroupMembers.Location = New System.Drawing.Point(0, 0)
        Me.Dg_MultiGroupMembers.MultiSelect = False
        Me.Dg_MultiGroupMembers.Name = "Dg_MultiGroupMembers"
        Me.Dg_MultiGroupMembers.ReadOnly = True
        Me.Dg_MultiGroupMembers.RowHeadersVisible = False
        Me.Dg_MultiGroupMembers.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dg_MultiGroupMembers.Size = New System.Drawing.Size(564, 371)
        Me.Dg_MultiGroupMembers.TabIndex = 1
        '
        'MultiGroupMemberId
        '
        Me.MultiGroupMemberId.DataPropertyName = "MultiGroupMemberId"
        Me.MultiGroupMemberId.HeaderText = "MultiGroupMemberId"
        Me.MultiGroupMemberId.Name = "MultiGroupMemberId"
        Me.MultiGroupMemberId.ReadOnly = True
        Me.MultiGroupMemberId.Visible = False
        '
        'EmployeeId
        '
        Me.EmployeeId.DataPropertyName = "EmployeeId"
        Me.EmployeeId.HeaderText = "EmployeeId"
        Me.EmployeeId.Name = "EmployeeId"
        Me.EmployeeId.ReadOnly = True
        Me.EmployeeId.Visible = False
        '
        'EmployeeCode
        '
        Me.EmployeeCode.DataPropertyName = "EmployeeCode"
        Me.EmployeeCode.HeaderText = "Employee Code"
        Me.EmployeeCode.Name = "EmployeeCode"
        Me.EmployeeCode.ReadOnly = True
        Me.EmployeeCode.Width = 115
        '
        'EmployeeName
        '
        Me.EmployeeName.DataPropertyName = "EmployeeName"
        Me.EmployeeName.HeaderText = "Employee Name"
        Me.EmployeeName.Name = "EmployeeName"
        Me.EmployeeName.ReadOnly = True
        Me.EmployeeName.Width = 150
        '
        'CardNumber
        '
        Me.CardNumber.DataPropertyName = "EmployeeRFIDNumber"
        Me.CardNumber.HeaderText = "Card Number"
        Me.CardNumber.Name = "CardNumber"
        Me.CardNumber.ReadOnly = True
        Me.CardNumber.Width = 107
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
        Me.Department.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Department.DataPropertyName = "DepartmentSName"
        Me.Department.HeaderText = "Department"
        Me.Department.Name = "Department"
        Me.Department.ReadOnly = True
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Panel8)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(3, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(564, 36)
        Me.Panel7.TabIndex = 0
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.btn_SelectEmployee)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel8.Location = New System.Drawing.Point(425, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(137, 34)
        Me.Panel8.TabIndex = 0
        '
        'btn_SelectEmployee
        '
        Me.btn_SelectEmployee.Location = New System.Drawing.Point(28, 6)
        Me.btn_SelectEmployee.Name = "btn_SelectEmployee"
        Me.btn_SelectEmployee.Size = New System.Drawing.Size(105, 23)
        Me.btn_SelectEmployee.TabIndex = 0
        Me.btn_SelectEmployee.Text = "Select Employee"
        Me.btn_SelectEmployee.UseVisualStyleBackColor = True
        '
        'chk_DoorType
        '
        Me.chk_DoorType.AutoSize = True
        Me.chk_DoorType.Location = New System.Drawing.Point(186, 315)
        Me.chk_DoorType.Name = "chk_DoorType"
        Me.chk_DoorType.Size = New System.Drawing.Size(129, 17)
        Me.chk_DoorType.TabIndex = 35
        Me.chk_DoorType.Text = "Is Attendance Device"
        Me.chk_DoorType.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(35, 315)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(57, 13)
        Me.Label19.TabIndex = 36
        Me.Label19.Text = "Door Type"
        '
        'frmDoorDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(362, 546)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDoorDetails"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Door Details"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.dg_MultiCardCombination, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.Dg_FirstCardNormalOpen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.StatusStrip3.ResumeLayout(False)
        Me.StatusStrip3.PerformLayout()
        CType(Me.Dg_MultiGroupMembers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chk_AllPanel As System.Windows.Forms.CheckBox
    Friend WithEvents chk_CurrentPanel As System.Windows.Forms.CheckBox
    Friend WithEvents txt_EmergencyPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_DuressPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents drp_DoorSensorType As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txt_PunchInterval As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_LockDriveDuration As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents drp_NormalOpenTimeZone As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_ControllerName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents drp_VerifyMode As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents drp_DoorValidTimeZone As System.Windows.Forms.ComboBox
    Friend WithEvents txt_DoorName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dg_MultiCardCombination As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btn_DeleteMultiCardCombination As System.Windows.Forms.Button
    Friend WithEvents btn_EditMultiCardCombination As System.Windows.Forms.Button
    Friend WithEvents btn_AddMultiCardCombination As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lbl_MultiCardGroupTotalRecords As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents MultiCardCombinationId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MultiCardCombinationName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents chk_Closeandreverselock As System.Windows.Forms.CheckBox
    Friend WithEvents txt_DoorStatusDelay As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txt_DoorNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Dg_FirstCardNormalOpen As System.Windows.Forms.DataGridView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btn_FirstCardDelete As System.Windows.Forms.Button
    Friend WithEvents btn_FirstCardEdit As System.Windows.Forms.Button
    Friend WithEvents btn_FirstCardAdd As System.Windows.Forms.Button
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents lbl_TotalRecords As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents StatusStrip3 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Dg_MultiGroupMembers As System.Windows.Forms.DataGridView
    Friend WithEvents MultiGroupMemberId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CardNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Company As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Department As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents btn_SelectEmployee As System.Windows.Forms.Button
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FirstCardName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TimeZoneName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents chk_DoorType As System.Windows.Forms.CheckBox
End Class
