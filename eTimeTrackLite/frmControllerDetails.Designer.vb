<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmControllerDetails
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
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.chk_Door1234InterLock = New System.Windows.Forms.CheckBox
        Me.chk_Door123InterLock = New System.Windows.Forms.CheckBox
        Me.chk_Door34InterLock = New System.Windows.Forms.CheckBox
        Me.chk_Door12InterLock = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.drp_ControllerType = New System.Windows.Forms.ComboBox
        Me.chk_SwitchTwoDoor = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.drp_Doors = New System.Windows.Forms.ComboBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.chk_Door1and234AntiPassback = New System.Windows.Forms.CheckBox
        Me.chk_Door1and23AntiPassback = New System.Windows.Forms.CheckBox
        Me.chk_Door12andDoor34AntiPassback = New System.Windows.Forms.CheckBox
        Me.chk_Door3and4AntiPassback = New System.Windows.Forms.CheckBox
        Me.chk_Door1and2AntiPassback = New System.Windows.Forms.CheckBox
        Me.btn_save = New System.Windows.Forms.Button
        Me.btn_Cancel = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Chk_AutoSynchronizeDeviceTime = New System.Windows.Forms.CheckBox
        Me.drp_BaudRate = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt_SerialPortNo = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txt_IPPortNo = New System.Windows.Forms.TextBox
        Me.drp_BuildingLocation = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txt_IPAddress = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Rbtn_RS485 = New System.Windows.Forms.RadioButton
        Me.Rbtn_TCPIP = New System.Windows.Forms.RadioButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_ControllerName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.dg_LinkageSetting = New System.Windows.Forms.DataGridView
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EventType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.InAddr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutAddr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.btn_DeleteLinkageSetting = New System.Windows.Forms.Button
        Me.btn_EditLinkageSetting = New System.Windows.Forms.Button
        Me.btn_AddLinkageSetting = New System.Windows.Forms.Button
        Me.StatusStrip3 = New System.Windows.Forms.StatusStrip
        Me.lbl_LinkageSettingTotalRecords = New System.Windows.Forms.ToolStripStatusLabel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.chk_AntiPassbackBetweenDoor1andDoor2 = New System.Windows.Forms.CheckBox
        Me.chk_Antipassbackbetweenreadersofdoor2 = New System.Windows.Forms.CheckBox
        Me.chk_Antipassbackbetweenreadersofdoor1 = New System.Windows.Forms.CheckBox
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.dg_LinkageSetting, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.StatusStrip3.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(669, 466)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox9)
        Me.TabPage1.Controls.Add(Me.btn_save)
        Me.TabPage1.Controls.Add(Me.btn_Cancel)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(661, 440)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Controller Details"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chk_Door1234InterLock)
        Me.GroupBox3.Controls.Add(Me.chk_Door123InterLock)
        Me.GroupBox3.Controls.Add(Me.chk_Door34InterLock)
        Me.GroupBox3.Controls.Add(Me.chk_Door12InterLock)
        Me.GroupBox3.Location = New System.Drawing.Point(370, 250)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(283, 152)
        Me.GroupBox3.TabIndex = 24
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Interlock Settings"
        '
        'chk_Door1234InterLock
        '
        Me.chk_Door1234InterLock.AutoSize = True
        Me.chk_Door1234InterLock.Location = New System.Drawing.Point(55, 123)
        Me.chk_Door1234InterLock.Name = "chk_Door1234InterLock"
        Me.chk_Door1234InterLock.Size = New System.Drawing.Size(198, 17)
        Me.chk_Door1234InterLock.TabIndex = 23
        Me.chk_Door1234InterLock.Text = "Interlock between doors 1,2,3 And 4"
        Me.chk_Door1234InterLock.UseVisualStyleBackColor = True
        '
        'chk_Door123InterLock
        '
        Me.chk_Door123InterLock.AutoSize = True
        Me.chk_Door123InterLock.Location = New System.Drawing.Point(55, 91)
        Me.chk_Door123InterLock.Name = "chk_Door123InterLock"
        Me.chk_Door123InterLock.Size = New System.Drawing.Size(189, 17)
        Me.chk_Door123InterLock.TabIndex = 22
        Me.chk_Door123InterLock.Text = "Interlock between doors 1,2 And 3"
        Me.chk_Door123InterLock.UseVisualStyleBackColor = True
        '
        'chk_Door34InterLock
        '
        Me.chk_Door34InterLock.AutoSize = True
        Me.chk_Door34InterLock.Location = New System.Drawing.Point(55, 59)
        Me.chk_Door34InterLock.Name = "chk_Door34InterLock"
        Me.chk_Door34InterLock.Size = New System.Drawing.Size(180, 17)
        Me.chk_Door34InterLock.TabIndex = 21
        Me.chk_Door34InterLock.Text = "Interlock between doors 3 And 4"
        Me.chk_Door34InterLock.UseVisualStyleBackColor = True
        '
        'chk_Door12InterLock
        '
        Me.chk_Door12InterLock.AutoSize = True
        Me.chk_Door12InterLock.Location = New System.Drawing.Point(55, 27)
        Me.chk_Door12InterLock.Name = "chk_Door12InterLock"
        Me.chk_Door12InterLock.Size = New System.Drawing.Size(180, 17)
        Me.chk_Door12InterLock.TabIndex = 20
        Me.chk_Door12InterLock.Text = "Interlock between doors 1 And 2"
        Me.chk_Door12InterLock.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.drp_ControllerType)
        Me.GroupBox2.Controls.Add(Me.chk_SwitchTwoDoor)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.drp_Doors)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 295)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(347, 107)
        Me.GroupBox2.TabIndex = 13
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "           "
        '
        'drp_ControllerType
        '
        Me.drp_ControllerType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_ControllerType.FormattingEnabled = True
        Me.drp_ControllerType.Location = New System.Drawing.Point(184, 26)
        Me.drp_ControllerType.Name = "drp_ControllerType"
        Me.drp_ControllerType.Size = New System.Drawing.Size(132, 21)
        Me.drp_ControllerType.TabIndex = 11
        '
        'chk_SwitchTwoDoor
        '
        Me.chk_SwitchTwoDoor.AutoSize = True
        Me.chk_SwitchTwoDoor.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.chk_SwitchTwoDoor.Location = New System.Drawing.Point(9, 0)
        Me.chk_SwitchTwoDoor.Name = "chk_SwitchTwoDoor"
        Me.chk_SwitchTwoDoor.Size = New System.Drawing.Size(164, 17)
        Me.chk_SwitchTwoDoor.TabIndex = 10
        Me.chk_SwitchTwoDoor.Text = "Switch to Two-door Two-way"
        Me.chk_SwitchTwoDoor.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(127, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Type"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(127, 65)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Doors"
        '
        'drp_Doors
        '
        Me.drp_Doors.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Doors.FormattingEnabled = True
        Me.drp_Doors.Location = New System.Drawing.Point(185, 60)
        Me.drp_Doors.Name = "drp_Doors"
        Me.drp_Doors.Size = New System.Drawing.Size(132, 21)
        Me.drp_Doors.TabIndex = 12
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.chk_AntiPassbackBetweenDoor1andDoor2)
        Me.GroupBox9.Controls.Add(Me.chk_Antipassbackbetweenreadersofdoor2)
        Me.GroupBox9.Controls.Add(Me.chk_Antipassbackbetweenreadersofdoor1)
        Me.GroupBox9.Controls.Add(Me.chk_Door1and234AntiPassback)
        Me.GroupBox9.Controls.Add(Me.chk_Door1and23AntiPassback)
        Me.GroupBox9.Controls.Add(Me.chk_Door12andDoor34AntiPassback)
        Me.GroupBox9.Controls.Add(Me.chk_Door3and4AntiPassback)
        Me.GroupBox9.Controls.Add(Me.chk_Door1and2AntiPassback)
        Me.GroupBox9.Location = New System.Drawing.Point(370, 13)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(283, 231)
        Me.GroupBox9.TabIndex = 19
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Anti-Passback Settings"
        '
        'chk_Door1and234AntiPassback
        '
        Me.chk_Door1and234AntiPassback.AutoSize = True
        Me.chk_Door1and234AntiPassback.Location = New System.Drawing.Point(55, 202)
        Me.chk_Door1and234AntiPassback.Name = "chk_Door1and234AntiPassback"
        Me.chk_Door1and234AntiPassback.Size = New System.Drawing.Size(186, 17)
        Me.chk_Door1and234AntiPassback.TabIndex = 18
        Me.chk_Door1and234AntiPassback.Text = "Door 1-Door 2/3/4 Anti-Passback"
        Me.chk_Door1and234AntiPassback.UseVisualStyleBackColor = True
        '
        'chk_Door1and23AntiPassback
        '
        Me.chk_Door1and23AntiPassback.AutoSize = True
        Me.chk_Door1and23AntiPassback.Location = New System.Drawing.Point(55, 176)
        Me.chk_Door1and23AntiPassback.Name = "chk_Door1and23AntiPassback"
        Me.chk_Door1and23AntiPassback.Size = New System.Drawing.Size(175, 17)
        Me.chk_Door1and23AntiPassback.TabIndex = 17
        Me.chk_Door1and23AntiPassback.Text = "Door 1-Door 2/3 Anti-Passback"
        Me.chk_Door1and23AntiPassback.UseVisualStyleBackColor = True
        '
        'chk_Door12andDoor34AntiPassback
        '
        Me.chk_Door12andDoor34AntiPassback.AutoSize = True
        Me.chk_Door12andDoor34AntiPassback.Location = New System.Drawing.Point(55, 150)
        Me.chk_Door12andDoor34AntiPassback.Name = "chk_Door12andDoor34AntiPassback"
        Me.chk_Door12andDoor34AntiPassback.Size = New System.Drawing.Size(186, 17)
        Me.chk_Door12andDoor34AntiPassback.TabIndex = 16
        Me.chk_Door12andDoor34AntiPassback.Text = "Door 1/2-Door 3/4 Anti-Passback"
        Me.chk_Door12andDoor34AntiPassback.UseVisualStyleBackColor = True
        '
        'chk_Door3and4AntiPassback
        '
        Me.chk_Door3and4AntiPassback.AutoSize = True
        Me.chk_Door3and4AntiPassback.Location = New System.Drawing.Point(55, 124)
        Me.chk_Door3and4AntiPassback.Name = "chk_Door3and4AntiPassback"
        Me.chk_Door3and4AntiPassback.Size = New System.Drawing.Size(164, 17)
        Me.chk_Door3and4AntiPassback.TabIndex = 15
        Me.chk_Door3and4AntiPassback.Text = "Door 3-Door 4 Anti-Passback"
        Me.chk_Door3and4AntiPassback.UseVisualStyleBackColor = True
        '
        'chk_Door1and2AntiPassback
        '
        Me.chk_Door1and2AntiPassback.AutoSize = True
        Me.chk_Door1and2AntiPassback.Location = New System.Drawing.Point(55, 98)
        Me.chk_Door1and2AntiPassback.Name = "chk_Door1and2AntiPassback"
        Me.chk_Door1and2AntiPassback.Size = New System.Drawing.Size(164, 17)
        Me.chk_Door1and2AntiPassback.TabIndex = 14
        Me.chk_Door1and2AntiPassback.Text = "Door 1-Door 2 Anti-Passback"
        Me.chk_Door1and2AntiPassback.UseVisualStyleBackColor = True
        '
        'btn_save
        '
        Me.btn_save.Location = New System.Drawing.Point(492, 408)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(75, 24)
        Me.btn_save.TabIndex = 25
        Me.btn_save.Text = "Add"
        Me.btn_save.UseVisualStyleBackColor = True
        '
        'btn_Cancel
        '
        Me.btn_Cancel.Location = New System.Drawing.Point(573, 408)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(75, 24)
        Me.btn_Cancel.TabIndex = 26
        Me.btn_Cancel.Text = "Cancel"
        Me.btn_Cancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Chk_AutoSynchronizeDeviceTime)
        Me.GroupBox1.Controls.Add(Me.drp_BaudRate)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txt_SerialPortNo)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txt_IPPortNo)
        Me.GroupBox1.Controls.Add(Me.drp_BuildingLocation)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txt_IPAddress)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Rbtn_RS485)
        Me.GroupBox1.Controls.Add(Me.Rbtn_TCPIP)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txt_ControllerName)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(348, 277)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "          "
        '
        'Chk_AutoSynchronizeDeviceTime
        '
        Me.Chk_AutoSynchronizeDeviceTime.AutoSize = True
        Me.Chk_AutoSynchronizeDeviceTime.Checked = True
        Me.Chk_AutoSynchronizeDeviceTime.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_AutoSynchronizeDeviceTime.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Chk_AutoSynchronizeDeviceTime.Location = New System.Drawing.Point(9, -1)
        Me.Chk_AutoSynchronizeDeviceTime.Name = "Chk_AutoSynchronizeDeviceTime"
        Me.Chk_AutoSynchronizeDeviceTime.Size = New System.Drawing.Size(164, 17)
        Me.Chk_AutoSynchronizeDeviceTime.TabIndex = 0
        Me.Chk_AutoSynchronizeDeviceTime.Text = "Auto synchronize device time"
        Me.Chk_AutoSynchronizeDeviceTime.UseVisualStyleBackColor = True
        '
        'drp_BaudRate
        '
        Me.drp_BaudRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_BaudRate.FormattingEnabled = True
        Me.drp_BaudRate.Location = New System.Drawing.Point(185, 193)
        Me.drp_BaudRate.Name = "drp_BaudRate"
        Me.drp_BaudRate.Size = New System.Drawing.Size(132, 21)
        Me.drp_BaudRate.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(99, 199)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 13)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Baud Rate"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(65, 233)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Building Location"
        '
        'txt_SerialPortNo
        '
        Me.txt_SerialPortNo.Location = New System.Drawing.Point(185, 159)
        Me.txt_SerialPortNo.Name = "txt_SerialPortNo"
        Me.txt_SerialPortNo.Size = New System.Drawing.Size(132, 20)
        Me.txt_SerialPortNo.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(80, 165)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 13)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Serial Port No"
        '
        'txt_IPPortNo
        '
        Me.txt_IPPortNo.Location = New System.Drawing.Point(185, 125)
        Me.txt_IPPortNo.Name = "txt_IPPortNo"
        Me.txt_IPPortNo.Size = New System.Drawing.Size(132, 20)
        Me.txt_IPPortNo.TabIndex = 5
        '
        'drp_BuildingLocation
        '
        Me.drp_BuildingLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_BuildingLocation.FormattingEnabled = True
        Me.drp_BuildingLocation.Location = New System.Drawing.Point(185, 228)
        Me.drp_BuildingLocation.Name = "drp_BuildingLocation"
        Me.drp_BuildingLocation.Size = New System.Drawing.Size(132, 21)
        Me.drp_BuildingLocation.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(96, 131)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 13)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "IP Port No"
        '
        'txt_IPAddress
        '
        Me.txt_IPAddress.Location = New System.Drawing.Point(185, 91)
        Me.txt_IPAddress.Name = "txt_IPAddress"
        Me.txt_IPAddress.Size = New System.Drawing.Size(132, 20)
        Me.txt_IPAddress.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(98, 97)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "IP Address"
        '
        'Rbtn_RS485
        '
        Me.Rbtn_RS485.AutoSize = True
        Me.Rbtn_RS485.Location = New System.Drawing.Point(255, 59)
        Me.Rbtn_RS485.Name = "Rbtn_RS485"
        Me.Rbtn_RS485.Size = New System.Drawing.Size(58, 17)
        Me.Rbtn_RS485.TabIndex = 3
        Me.Rbtn_RS485.Text = "RS485"
        Me.Rbtn_RS485.UseVisualStyleBackColor = True
        '
        'Rbtn_TCPIP
        '
        Me.Rbtn_TCPIP.AutoSize = True
        Me.Rbtn_TCPIP.Checked = True
        Me.Rbtn_TCPIP.Location = New System.Drawing.Point(185, 60)
        Me.Rbtn_TCPIP.Name = "Rbtn_TCPIP"
        Me.Rbtn_TCPIP.Size = New System.Drawing.Size(61, 17)
        Me.Rbtn_TCPIP.TabIndex = 2
        Me.Rbtn_TCPIP.TabStop = True
        Me.Rbtn_TCPIP.Text = "TCP/IP"
        Me.Rbtn_TCPIP.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(39, 63)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(127, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Communication Mode"
        '
        'txt_ControllerName
        '
        Me.txt_ControllerName.Location = New System.Drawing.Point(185, 26)
        Me.txt_ControllerName.Name = "txt_ControllerName"
        Me.txt_ControllerName.Size = New System.Drawing.Size(132, 20)
        Me.txt_ControllerName.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(69, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Controller Name"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.dg_LinkageSetting)
        Me.TabPage3.Controls.Add(Me.Panel8)
        Me.TabPage3.Controls.Add(Me.StatusStrip3)
        Me.TabPage3.Controls.Add(Me.Panel7)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(656, 405)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Linkage Settings"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'dg_LinkageSetting
        '
        Me.dg_LinkageSetting.AllowUserToAddRows = False
        Me.dg_LinkageSetting.AllowUserToDeleteRows = False
        Me.dg_LinkageSetting.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.dg_LinkageSetting.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dg_LinkageSetting.BackgroundColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.dg_LinkageSetting.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.Menu
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dg_LinkageSetting.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dg_LinkageSetting.ColumnHeadersHeight = 25
        Me.dg_LinkageSetting.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dg_LinkageSetting.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id, Me.DataGridViewTextBoxColumn2, Me.EventType, Me.InAddr, Me.OutType, Me.OutAddr, Me.OutTime})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg_LinkageSetting.DefaultCellStyle = DataGridViewCellStyle3
        Me.dg_LinkageSetting.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg_LinkageSetting.EnableHeadersVisualStyles = False
        Me.dg_LinkageSetting.GridColor = System.Drawing.Color.Black
        Me.dg_LinkageSetting.Location = New System.Drawing.Point(0, 38)
        Me.dg_LinkageSetting.MultiSelect = False
        Me.dg_LinkageSetting.Name = "dg_LinkageSetting"
        Me.dg_LinkageSetting.ReadOnly = True
        Me.dg_LinkageSetting.RowHeadersVisible = False
        Me.dg_LinkageSetting.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg_LinkageSetting.Size = New System.Drawing.Size(548, 345)
        Me.dg_LinkageSetting.TabIndex = 20
        '
        'Id
        '
        Me.Id.DataPropertyName = "LinkageSettingId"
        Me.Id.HeaderText = "LinkageSettingId"
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "LinkageSettingName"
        Me.DataGridViewTextBoxColumn2.HeaderText = " Name"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'EventType
        '
        Me.EventType.DataPropertyName = "EventType"
        Me.EventType.HeaderText = "Event Type"
        Me.EventType.Name = "EventType"
        Me.EventType.ReadOnly = True
        Me.EventType.Width = 120
        '
        'InAddr
        '
        Me.InAddr.DataPropertyName = "InAddr"
        Me.InAddr.HeaderText = "In Addr"
        Me.InAddr.Name = "InAddr"
        Me.InAddr.ReadOnly = True
        Me.InAddr.Width = 80
        '
        'OutType
        '
        Me.OutType.DataPropertyName = "OutType"
        Me.OutType.HeaderText = "Out Type"
        Me.OutType.Name = "OutType"
        Me.OutType.ReadOnly = True
        Me.OutType.Width = 76
        '
        'OutAddr
        '
        Me.OutAddr.DataPropertyName = "OutAddr"
        Me.OutAddr.HeaderText = "Out Addr"
        Me.OutAddr.Name = "OutAddr"
        Me.OutAddr.ReadOnly = True
        Me.OutAddr.Width = 76
        '
        'OutTime
        '
        Me.OutTime.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.OutTime.DataPropertyName = "OutTime"
        Me.OutTime.HeaderText = "Out Time"
        Me.OutTime.Name = "OutTime"
        Me.OutTime.ReadOnly = True
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.btn_DeleteLinkageSetting)
        Me.Panel8.Controls.Add(Me.btn_EditLinkageSetting)
        Me.Panel8.Controls.Add(Me.btn_AddLinkageSetting)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel8.Location = New System.Drawing.Point(548, 38)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(108, 345)
        Me.Panel8.TabIndex = 19
        '
        'btn_DeleteLinkageSetting
        '
        Me.btn_DeleteLinkageSetting.Location = New System.Drawing.Point(16, 90)
        Me.btn_DeleteLinkageSetting.Name = "btn_DeleteLinkageSetting"
        Me.btn_DeleteLinkageSetting.Size = New System.Drawing.Size(75, 23)
        Me.btn_DeleteLinkageSetting.TabIndex = 2
        Me.btn_DeleteLinkageSetting.Text = "Delete"
        Me.btn_DeleteLinkageSetting.UseVisualStyleBackColor = True
        '
        'btn_EditLinkageSetting
        '
        Me.btn_EditLinkageSetting.Location = New System.Drawing.Point(16, 61)
        Me.btn_EditLinkageSetting.Name = "btn_EditLinkageSetting"
        Me.btn_EditLinkageSetting.Size = New System.Drawing.Size(75, 23)
        Me.btn_EditLinkageSetting.TabIndex = 1
        Me.btn_EditLinkageSetting.Text = "Edit"
        Me.btn_EditLinkageSetting.UseVisualStyleBackColor = True
        '
        'btn_AddLinkageSetting
        '
        Me.btn_AddLinkageSetting.Location = New System.Drawing.Point(16, 32)
        Me.btn_AddLinkageSetting.Name = "btn_AddLinkageSetting"
        Me.btn_AddLinkageSetting.Size = New System.Drawing.Size(75, 23)
        Me.btn_AddLinkageSetting.TabIndex = 0
        Me.btn_AddLinkageSetting.Text = "Add"
        Me.btn_AddLinkageSetting.UseVisualStyleBackColor = True
        '
        'StatusStrip3
        '
        Me.StatusStrip3.BackColor = System.Drawing.Color.LightGray
        Me.StatusStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbl_LinkageSettingTotalRecords})
        Me.StatusStrip3.Location = New System.Drawing.Point(0, 383)
        Me.StatusStrip3.Name = "StatusStrip3"
        Me.StatusStrip3.Size = New System.Drawing.Size(656, 22)
        Me.StatusStrip3.SizingGrip = False
        Me.StatusStrip3.TabIndex = 18
        Me.StatusStrip3.Text = "StatusStrip3"
        '
        'lbl_LinkageSettingTotalRecords
        '
        Me.lbl_LinkageSettingTotalRecords.Name = "lbl_LinkageSettingTotalRecords"
        Me.lbl_LinkageSettingTotalRecords.Size = New System.Drawing.Size(111, 17)
        Me.lbl_LinkageSettingTotalRecords.Text = "ToolStripStatusLabel1"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label11)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(656, 38)
        Me.Panel7.TabIndex = 17
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(3, 11)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(132, 18)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Linkage Settings"
        '
        'chk_AntiPassbackBetweenDoor1andDoor2
        '
        Me.chk_AntiPassbackBetweenDoor1andDoor2.AutoSize = True
        Me.chk_AntiPassbackBetweenDoor1andDoor2.Location = New System.Drawing.Point(55, 72)
        Me.chk_AntiPassbackBetweenDoor1andDoor2.Name = "chk_AntiPassbackBetweenDoor1andDoor2"
        Me.chk_AntiPassbackBetweenDoor1andDoor2.Size = New System.Drawing.Size(225, 17)
        Me.chk_AntiPassbackBetweenDoor1andDoor2.TabIndex = 24
        Me.chk_AntiPassbackBetweenDoor1andDoor2.Text = "Anti-passback between Door1 and Door2 "
        Me.chk_AntiPassbackBetweenDoor1andDoor2.UseVisualStyleBackColor = True
        '
        'chk_Antipassbackbetweenreadersofdoor2
        '
        Me.chk_Antipassbackbetweenreadersofdoor2.AutoSize = True
        Me.chk_Antipassbackbetweenreadersofdoor2.Location = New System.Drawing.Point(55, 46)
        Me.chk_Antipassbackbetweenreadersofdoor2.Name = "chk_Antipassbackbetweenreadersofdoor2"
        Me.chk_Antipassbackbetweenreadersofdoor2.Size = New System.Drawing.Size(220, 17)
        Me.chk_Antipassbackbetweenreadersofdoor2.TabIndex = 23
        Me.chk_Antipassbackbetweenreadersofdoor2.Text = "Anti-passback between readers of door 2"
        Me.chk_Antipassbackbetweenreadersofdoor2.UseVisualStyleBackColor = True
        '
        'chk_Antipassbackbetweenreadersofdoor1
        '
        Me.chk_Antipassbackbetweenreadersofdoor1.AutoSize = True
        Me.chk_Antipassbackbetweenreadersofdoor1.Location = New System.Drawing.Point(55, 20)
        Me.chk_Antipassbackbetweenreadersofdoor1.Name = "chk_Antipassbackbetweenreadersofdoor1"
        Me.chk_Antipassbackbetweenreadersofdoor1.Size = New System.Drawing.Size(220, 17)
        Me.chk_Antipassbackbetweenreadersofdoor1.TabIndex = 22
        Me.chk_Antipassbackbetweenreadersofdoor1.Text = "Anti-passback between readers of door 1"
        Me.chk_Antipassbackbetweenreadersofdoor1.UseVisualStyleBackColor = True
        '
        'frmControllerDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(669, 466)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmControllerDetails"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Controller Details"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.dg_LinkageSetting, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.StatusStrip3.ResumeLayout(False)
        Me.StatusStrip3.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents drp_BaudRate As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_SerialPortNo As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_IPPortNo As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_IPAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Rbtn_RS485 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbtn_TCPIP As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents drp_BuildingLocation As System.Windows.Forms.ComboBox
    Friend WithEvents drp_Doors As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents drp_ControllerType As System.Windows.Forms.ComboBox
    Friend WithEvents txt_ControllerName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dg_LinkageSetting As System.Windows.Forms.DataGridView
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents btn_DeleteLinkageSetting As System.Windows.Forms.Button
    Friend WithEvents btn_EditLinkageSetting As System.Windows.Forms.Button
    Friend WithEvents btn_AddLinkageSetting As System.Windows.Forms.Button
    Friend WithEvents StatusStrip3 As System.Windows.Forms.StatusStrip
    Friend WithEvents lbl_LinkageSettingTotalRecords As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents chk_Door1and234AntiPassback As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Door1and23AntiPassback As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Door12andDoor34AntiPassback As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Door3and4AntiPassback As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Door1and2AntiPassback As System.Windows.Forms.CheckBox
    Friend WithEvents chk_SwitchTwoDoor As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_AutoSynchronizeDeviceTime As System.Windows.Forms.CheckBox
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EventType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InAddr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutAddr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chk_Door1234InterLock As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Door123InterLock As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Door34InterLock As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Door12InterLock As System.Windows.Forms.CheckBox
    Friend WithEvents chk_AntiPassbackBetweenDoor1andDoor2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Antipassbackbetweenreadersofdoor2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Antipassbackbetweenreadersofdoor1 As System.Windows.Forms.CheckBox
End Class
