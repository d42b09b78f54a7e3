Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Chk_AutoStart = New System.Windows.Forms.CheckBox
        Me.btn_LogOff = New System.Windows.Forms.Button
        Me.btnStop = New System.Windows.Forms.Button
        Me.btnStart = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lnk_FTPSettings = New System.Windows.Forms.LinkLabel
        Me.lnkTargetdirectorySettings = New System.Windows.Forms.LinkLabel
        Me.btnMinimise = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.drp_AttLogsMin3 = New System.Windows.Forms.ComboBox
        Me.drp_AttLogsHour3 = New System.Windows.Forms.ComboBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.drp_AttLogsMin2 = New System.Windows.Forms.ComboBox
        Me.drp_AttLogsHour2 = New System.Windows.Forms.ComboBox
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.drp_AbsentEmployeeMinute = New System.Windows.Forms.ComboBox
        Me.drp_AbsentEmployeeHour = New System.Windows.Forms.ComboBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.drp_LateEarlyEmployeeMinute = New System.Windows.Forms.ComboBox
        Me.drp_LateEarlyEmployeeHour = New System.Windows.Forms.ComboBox
        Me.chk_AbsentMailToEmp = New System.Windows.Forms.CheckBox
        Me.chk_SendLateEarlyMailToEmp = New System.Windows.Forms.CheckBox
        Me.lnkSendAbsentEmailEmployee = New System.Windows.Forms.LinkLabel
        Me.lnkSendLateEarlyEmailEmployee = New System.Windows.Forms.LinkLabel
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.drp_AbsentSMSMMEnd = New System.Windows.Forms.ComboBox
        Me.drp_AbsentSMSHHEnd = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.drp_AbsentSMSMMBegin = New System.Windows.Forms.ComboBox
        Me.drp_AbsentSMSHHBegin = New System.Windows.Forms.ComboBox
        Me.chk_SendAbsentSMS = New System.Windows.Forms.CheckBox
        Me.lnkSendAbsentSMS = New System.Windows.Forms.LinkLabel
        Me.Label16 = New System.Windows.Forms.Label
        Me.ComboBox8 = New System.Windows.Forms.ComboBox
        Me.Chk_SyncTime = New System.Windows.Forms.CheckBox
        Me.lnkSyncDateTime = New System.Windows.Forms.LinkLabel
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.drp_SyncDateTimeMinute = New System.Windows.Forms.ComboBox
        Me.drp_SyncDateTimeHour = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.Chk_SyncUserInfo = New System.Windows.Forms.CheckBox
        Me.lnkSyncUserInfo = New System.Windows.Forms.LinkLabel
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.drp_SyncUserInfoMinute = New System.Windows.Forms.ComboBox
        Me.drp_SyncUserInfoHour = New System.Windows.Forms.ComboBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.drp_SendAbsentEmailMin = New System.Windows.Forms.ComboBox
        Me.drp_SendAbsentEmailHour = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.drp_SendEarlyLateEmailMin = New System.Windows.Forms.ComboBox
        Me.drp_SendEarlyLateEmailHour = New System.Windows.Forms.ComboBox
        Me.Chk_SendAbsentNotification = New System.Windows.Forms.CheckBox
        Me.Chk_SendLateEarlyNotification = New System.Windows.Forms.CheckBox
        Me.Chk_ExportAttLogs = New System.Windows.Forms.CheckBox
        Me.Chk_ExportDeviceLogs = New System.Windows.Forms.CheckBox
        Me.lnkSendAbsentEmail = New System.Windows.Forms.LinkLabel
        Me.lnkSendLateEarlyEmail = New System.Windows.Forms.LinkLabel
        Me.lnkExportAttLogs = New System.Windows.Forms.LinkLabel
        Me.lnkExportDeviceLogs = New System.Windows.Forms.LinkLabel
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.drp_AttLogsMin = New System.Windows.Forms.ComboBox
        Me.drp_AttLogsHour = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.drp_DeviceLogsMin = New System.Windows.Forms.ComboBox
        Me.drp_DeviceLogsHour = New System.Windows.Forms.ComboBox
        Me.tmrMain = New System.Windows.Forms.Timer(Me.components)
        Me.NotfyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Chk_AutoStart)
        Me.Panel1.Controls.Add(Me.btn_LogOff)
        Me.Panel1.Controls.Add(Me.btnStop)
        Me.Panel1.Controls.Add(Me.btnStart)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(847, 37)
        Me.Panel1.TabIndex = 0
        '
        'Chk_AutoStart
        '
        Me.Chk_AutoStart.AutoSize = True
        Me.Chk_AutoStart.Location = New System.Drawing.Point(24, 10)
        Me.Chk_AutoStart.Name = "Chk_AutoStart"
        Me.Chk_AutoStart.Size = New System.Drawing.Size(73, 17)
        Me.Chk_AutoStart.TabIndex = 24
        Me.Chk_AutoStart.Text = "Auto Start"
        Me.Chk_AutoStart.UseVisualStyleBackColor = True
        '
        'btn_LogOff
        '
        Me.btn_LogOff.Location = New System.Drawing.Point(666, 6)
        Me.btn_LogOff.Name = "btn_LogOff"
        Me.btn_LogOff.Size = New System.Drawing.Size(60, 23)
        Me.btn_LogOff.TabIndex = 5
        Me.btn_LogOff.Text = "Log Off"
        Me.btn_LogOff.UseVisualStyleBackColor = True
        '
        'btnStop
        '
        Me.btnStop.Enabled = False
        Me.btnStop.Location = New System.Drawing.Point(586, 5)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(75, 23)
        Me.btnStop.TabIndex = 1
        Me.btnStop.Text = "Stop"
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'btnStart
        '
        Me.btnStart.Location = New System.Drawing.Point(502, 6)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(75, 23)
        Me.btnStart.TabIndex = 0
        Me.btnStart.Text = "Start"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightGray
        Me.Panel2.Controls.Add(Me.lnk_FTPSettings)
        Me.Panel2.Controls.Add(Me.lnkTargetdirectorySettings)
        Me.Panel2.Controls.Add(Me.btnMinimise)
        Me.Panel2.Controls.Add(Me.btnClose)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 377)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(847, 63)
        Me.Panel2.TabIndex = 1
        '
        'lnk_FTPSettings
        '
        Me.lnk_FTPSettings.AutoSize = True
        Me.lnk_FTPSettings.Location = New System.Drawing.Point(146, 11)
        Me.lnk_FTPSettings.Name = "lnk_FTPSettings"
        Me.lnk_FTPSettings.Size = New System.Drawing.Size(68, 13)
        Me.lnk_FTPSettings.TabIndex = 37
        Me.lnk_FTPSettings.TabStop = True
        Me.lnk_FTPSettings.Text = "FTP Settings"
        '
        'lnkTargetdirectorySettings
        '
        Me.lnkTargetdirectorySettings.AutoSize = True
        Me.lnkTargetdirectorySettings.Location = New System.Drawing.Point(16, 11)
        Me.lnkTargetdirectorySettings.Name = "lnkTargetdirectorySettings"
        Me.lnkTargetdirectorySettings.Size = New System.Drawing.Size(124, 13)
        Me.lnkTargetdirectorySettings.TabIndex = 36
        Me.lnkTargetdirectorySettings.TabStop = True
        Me.lnkTargetdirectorySettings.Text = "Target Directory Settings"
        '
        'btnMinimise
        '
        Me.btnMinimise.Location = New System.Drawing.Point(629, 11)
        Me.btnMinimise.Name = "btnMinimise"
        Me.btnMinimise.Size = New System.Drawing.Size(97, 23)
        Me.btnMinimise.TabIndex = 4
        Me.btnMinimise.Text = "Minimise to Tray"
        Me.btnMinimise.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(510, 11)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(113, 23)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "Close Scheduler"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.GroupBox3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 37)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(847, 340)
        Me.Panel3.TabIndex = 2
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.drp_AttLogsMin3)
        Me.GroupBox3.Controls.Add(Me.drp_AttLogsHour3)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.drp_AttLogsMin2)
        Me.GroupBox3.Controls.Add(Me.drp_AttLogsHour2)
        Me.GroupBox3.Controls.Add(Me.ComboBox6)
        Me.GroupBox3.Controls.Add(Me.ComboBox7)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.drp_AbsentEmployeeMinute)
        Me.GroupBox3.Controls.Add(Me.drp_AbsentEmployeeHour)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.drp_LateEarlyEmployeeMinute)
        Me.GroupBox3.Controls.Add(Me.drp_LateEarlyEmployeeHour)
        Me.GroupBox3.Controls.Add(Me.chk_AbsentMailToEmp)
        Me.GroupBox3.Controls.Add(Me.chk_SendLateEarlyMailToEmp)
        Me.GroupBox3.Controls.Add(Me.lnkSendAbsentEmailEmployee)
        Me.GroupBox3.Controls.Add(Me.lnkSendLateEarlyEmailEmployee)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.drp_AbsentSMSMMEnd)
        Me.GroupBox3.Controls.Add(Me.drp_AbsentSMSHHEnd)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.drp_AbsentSMSMMBegin)
        Me.GroupBox3.Controls.Add(Me.drp_AbsentSMSHHBegin)
        Me.GroupBox3.Controls.Add(Me.chk_SendAbsentSMS)
        Me.GroupBox3.Controls.Add(Me.lnkSendAbsentSMS)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.ComboBox8)
        Me.GroupBox3.Controls.Add(Me.Chk_SyncTime)
        Me.GroupBox3.Controls.Add(Me.lnkSyncDateTime)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.drp_SyncDateTimeMinute)
        Me.GroupBox3.Controls.Add(Me.drp_SyncDateTimeHour)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.ComboBox4)
        Me.GroupBox3.Controls.Add(Me.Chk_SyncUserInfo)
        Me.GroupBox3.Controls.Add(Me.lnkSyncUserInfo)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.drp_SyncUserInfoMinute)
        Me.GroupBox3.Controls.Add(Me.drp_SyncUserInfoHour)
        Me.GroupBox3.Controls.Add(Me.ComboBox3)
        Me.GroupBox3.Controls.Add(Me.ComboBox2)
        Me.GroupBox3.Controls.Add(Me.ComboBox1)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.ComboBox5)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.drp_SendAbsentEmailMin)
        Me.GroupBox3.Controls.Add(Me.drp_SendAbsentEmailHour)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.drp_SendEarlyLateEmailMin)
        Me.GroupBox3.Controls.Add(Me.drp_SendEarlyLateEmailHour)
        Me.GroupBox3.Controls.Add(Me.Chk_SendAbsentNotification)
        Me.GroupBox3.Controls.Add(Me.Chk_SendLateEarlyNotification)
        Me.GroupBox3.Controls.Add(Me.Chk_ExportAttLogs)
        Me.GroupBox3.Controls.Add(Me.Chk_ExportDeviceLogs)
        Me.GroupBox3.Controls.Add(Me.lnkSendAbsentEmail)
        Me.GroupBox3.Controls.Add(Me.lnkSendLateEarlyEmail)
        Me.GroupBox3.Controls.Add(Me.lnkExportAttLogs)
        Me.GroupBox3.Controls.Add(Me.lnkExportDeviceLogs)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.drp_AttLogsMin)
        Me.GroupBox3.Controls.Add(Me.drp_AttLogsHour)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.drp_DeviceLogsMin)
        Me.GroupBox3.Controls.Add(Me.drp_DeviceLogsHour)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 5)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(818, 329)
        Me.GroupBox3.TabIndex = 17
        Me.GroupBox3.TabStop = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(358, 150)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(31, 12)
        Me.Label31.TabIndex = 115
        Me.Label31.Text = "MM3:"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(282, 150)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(27, 12)
        Me.Label32.TabIndex = 114
        Me.Label32.Text = "HH3:"
        '
        'drp_AttLogsMin3
        '
        Me.drp_AttLogsMin3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_AttLogsMin3.FormattingEnabled = True
        Me.drp_AttLogsMin3.Location = New System.Drawing.Point(389, 147)
        Me.drp_AttLogsMin3.Name = "drp_AttLogsMin3"
        Me.drp_AttLogsMin3.Size = New System.Drawing.Size(46, 21)
        Me.drp_AttLogsMin3.TabIndex = 113
        '
        'drp_AttLogsHour3
        '
        Me.drp_AttLogsHour3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_AttLogsHour3.FormattingEnabled = True
        Me.drp_AttLogsHour3.Location = New System.Drawing.Point(311, 147)
        Me.drp_AttLogsHour3.Name = "drp_AttLogsHour3"
        Me.drp_AttLogsHour3.Size = New System.Drawing.Size(46, 21)
        Me.drp_AttLogsHour3.TabIndex = 112
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(358, 123)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(31, 12)
        Me.Label29.TabIndex = 111
        Me.Label29.Text = "MM2:"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(282, 124)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(27, 12)
        Me.Label30.TabIndex = 110
        Me.Label30.Text = "HH2:"
        '
        'drp_AttLogsMin2
        '
        Me.drp_AttLogsMin2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_AttLogsMin2.FormattingEnabled = True
        Me.drp_AttLogsMin2.Location = New System.Drawing.Point(389, 120)
        Me.drp_AttLogsMin2.Name = "drp_AttLogsMin2"
        Me.drp_AttLogsMin2.Size = New System.Drawing.Size(46, 21)
        Me.drp_AttLogsMin2.TabIndex = 109
        '
        'drp_AttLogsHour2
        '
        Me.drp_AttLogsHour2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_AttLogsHour2.FormattingEnabled = True
        Me.drp_AttLogsHour2.Location = New System.Drawing.Point(311, 120)
        Me.drp_AttLogsHour2.Name = "drp_AttLogsHour2"
        Me.drp_AttLogsHour2.Size = New System.Drawing.Size(46, 21)
        Me.drp_AttLogsHour2.TabIndex = 108
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"Standard Format"})
        Me.ComboBox6.Location = New System.Drawing.Point(481, 261)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(149, 21)
        Me.ComboBox6.TabIndex = 107
        '
        'ComboBox7
        '
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"Standard Format"})
        Me.ComboBox7.Location = New System.Drawing.Point(481, 235)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(149, 21)
        Me.ComboBox7.TabIndex = 106
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label23.Location = New System.Drawing.Point(440, 264)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(42, 13)
        Me.Label23.TabIndex = 105
        Me.Label23.Text = "Format:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label24.Location = New System.Drawing.Point(440, 238)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(42, 13)
        Me.Label24.TabIndex = 104
        Me.Label24.Text = "Format:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(364, 263)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(26, 12)
        Me.Label25.TabIndex = 103
        Me.Label25.Text = "MM:"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(288, 263)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(22, 12)
        Me.Label26.TabIndex = 102
        Me.Label26.Text = "HH:"
        '
        'drp_AbsentEmployeeMinute
        '
        Me.drp_AbsentEmployeeMinute.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_AbsentEmployeeMinute.FormattingEnabled = True
        Me.drp_AbsentEmployeeMinute.Location = New System.Drawing.Point(390, 260)
        Me.drp_AbsentEmployeeMinute.Name = "drp_AbsentEmployeeMinute"
        Me.drp_AbsentEmployeeMinute.Size = New System.Drawing.Size(46, 21)
        Me.drp_AbsentEmployeeMinute.TabIndex = 101
        '
        'drp_AbsentEmployeeHour
        '
        Me.drp_AbsentEmployeeHour.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_AbsentEmployeeHour.FormattingEnabled = True
        Me.drp_AbsentEmployeeHour.Location = New System.Drawing.Point(312, 260)
        Me.drp_AbsentEmployeeHour.Name = "drp_AbsentEmployeeHour"
        Me.drp_AbsentEmployeeHour.Size = New System.Drawing.Size(46, 21)
        Me.drp_AbsentEmployeeHour.TabIndex = 100
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(364, 237)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(26, 12)
        Me.Label27.TabIndex = 99
        Me.Label27.Text = "MM:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(288, 237)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(22, 12)
        Me.Label28.TabIndex = 98
        Me.Label28.Text = "HH:"
        '
        'drp_LateEarlyEmployeeMinute
        '
        Me.drp_LateEarlyEmployeeMinute.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_LateEarlyEmployeeMinute.FormattingEnabled = True
        Me.drp_LateEarlyEmployeeMinute.Location = New System.Drawing.Point(390, 234)
        Me.drp_LateEarlyEmployeeMinute.Name = "drp_LateEarlyEmployeeMinute"
        Me.drp_LateEarlyEmployeeMinute.Size = New System.Drawing.Size(46, 21)
        Me.drp_LateEarlyEmployeeMinute.TabIndex = 97
        '
        'drp_LateEarlyEmployeeHour
        '
        Me.drp_LateEarlyEmployeeHour.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_LateEarlyEmployeeHour.FormattingEnabled = True
        Me.drp_LateEarlyEmployeeHour.Location = New System.Drawing.Point(312, 234)
        Me.drp_LateEarlyEmployeeHour.Name = "drp_LateEarlyEmployeeHour"
        Me.drp_LateEarlyEmployeeHour.Size = New System.Drawing.Size(46, 21)
        Me.drp_LateEarlyEmployeeHour.TabIndex = 96
        '
        'chk_AbsentMailToEmp
        '
        Me.chk_AbsentMailToEmp.AutoSize = True
        Me.chk_AbsentMailToEmp.Location = New System.Drawing.Point(13, 260)
        Me.chk_AbsentMailToEmp.Name = "chk_AbsentMailToEmp"
        Me.chk_AbsentMailToEmp.Size = New System.Drawing.Size(265, 17)
        Me.chk_AbsentMailToEmp.TabIndex = 95
        Me.chk_AbsentMailToEmp.Text = "Send eMail Notification of Absentees To Employee"
        Me.chk_AbsentMailToEmp.UseVisualStyleBackColor = True
        '
        'chk_SendLateEarlyMailToEmp
        '
        Me.chk_SendLateEarlyMailToEmp.AutoSize = True
        Me.chk_SendLateEarlyMailToEmp.Location = New System.Drawing.Point(13, 234)
        Me.chk_SendLateEarlyMailToEmp.Name = "chk_SendLateEarlyMailToEmp"
        Me.chk_SendLateEarlyMailToEmp.Size = New System.Drawing.Size(286, 17)
        Me.chk_SendLateEarlyMailToEmp.TabIndex = 94
        Me.chk_SendLateEarlyMailToEmp.Text = "Send  eMail of Late Coming / Early Going To Employee"
        Me.chk_SendLateEarlyMailToEmp.UseVisualStyleBackColor = True
        '
        'lnkSendAbsentEmailEmployee
        '
        Me.lnkSendAbsentEmailEmployee.AutoSize = True
        Me.lnkSendAbsentEmailEmployee.Location = New System.Drawing.Point(636, 264)
        Me.lnkSendAbsentEmailEmployee.Name = "lnkSendAbsentEmailEmployee"
        Me.lnkSendAbsentEmailEmployee.Size = New System.Drawing.Size(140, 13)
        Me.lnkSendAbsentEmailEmployee.TabIndex = 93
        Me.lnkSendAbsentEmailEmployee.TabStop = True
        Me.lnkSendAbsentEmailEmployee.Text = "Last Run: 2009-01-01 11:30"
        '
        'lnkSendLateEarlyEmailEmployee
        '
        Me.lnkSendLateEarlyEmailEmployee.AutoSize = True
        Me.lnkSendLateEarlyEmailEmployee.Location = New System.Drawing.Point(636, 238)
        Me.lnkSendLateEarlyEmailEmployee.Name = "lnkSendLateEarlyEmailEmployee"
        Me.lnkSendLateEarlyEmailEmployee.Size = New System.Drawing.Size(140, 13)
        Me.lnkSendLateEarlyEmailEmployee.TabIndex = 92
        Me.lnkSendLateEarlyEmailEmployee.TabStop = True
        Me.lnkSendLateEarlyEmailEmployee.Text = "Last Run: 2009-01-01 11:30"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(553, 290)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(26, 12)
        Me.Label22.TabIndex = 91
        Me.Label22.Text = "MM:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(440, 290)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(62, 12)
        Me.Label19.TabIndex = 90
        Me.Label19.Text = "End Time HH:"
        '
        'drp_AbsentSMSMMEnd
        '
        Me.drp_AbsentSMSMMEnd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_AbsentSMSMMEnd.Enabled = False
        Me.drp_AbsentSMSMMEnd.FormattingEnabled = True
        Me.drp_AbsentSMSMMEnd.Location = New System.Drawing.Point(584, 286)
        Me.drp_AbsentSMSMMEnd.Name = "drp_AbsentSMSMMEnd"
        Me.drp_AbsentSMSMMEnd.Size = New System.Drawing.Size(46, 21)
        Me.drp_AbsentSMSMMEnd.TabIndex = 89
        '
        'drp_AbsentSMSHHEnd
        '
        Me.drp_AbsentSMSHHEnd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_AbsentSMSHHEnd.Enabled = False
        Me.drp_AbsentSMSHHEnd.FormattingEnabled = True
        Me.drp_AbsentSMSHHEnd.Location = New System.Drawing.Point(502, 286)
        Me.drp_AbsentSMSHHEnd.Name = "drp_AbsentSMSHHEnd"
        Me.drp_AbsentSMSHHEnd.Size = New System.Drawing.Size(46, 21)
        Me.drp_AbsentSMSHHEnd.TabIndex = 88
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(363, 290)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(26, 12)
        Me.Label20.TabIndex = 87
        Me.Label20.Text = "MM:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(240, 290)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(69, 12)
        Me.Label21.TabIndex = 86
        Me.Label21.Text = "Begin Time HH:"
        '
        'drp_AbsentSMSMMBegin
        '
        Me.drp_AbsentSMSMMBegin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_AbsentSMSMMBegin.Enabled = False
        Me.drp_AbsentSMSMMBegin.FormattingEnabled = True
        Me.drp_AbsentSMSMMBegin.Location = New System.Drawing.Point(389, 286)
        Me.drp_AbsentSMSMMBegin.Name = "drp_AbsentSMSMMBegin"
        Me.drp_AbsentSMSMMBegin.Size = New System.Drawing.Size(46, 21)
        Me.drp_AbsentSMSMMBegin.TabIndex = 85
        '
        'drp_AbsentSMSHHBegin
        '
        Me.drp_AbsentSMSHHBegin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_AbsentSMSHHBegin.Enabled = False
        Me.drp_AbsentSMSHHBegin.FormattingEnabled = True
        Me.drp_AbsentSMSHHBegin.Location = New System.Drawing.Point(311, 286)
        Me.drp_AbsentSMSHHBegin.Name = "drp_AbsentSMSHHBegin"
        Me.drp_AbsentSMSHHBegin.Size = New System.Drawing.Size(46, 21)
        Me.drp_AbsentSMSHHBegin.TabIndex = 84
        '
        'chk_SendAbsentSMS
        '
        Me.chk_SendAbsentSMS.AutoSize = True
        Me.chk_SendAbsentSMS.Enabled = False
        Me.chk_SendAbsentSMS.Location = New System.Drawing.Point(13, 287)
        Me.chk_SendAbsentSMS.Name = "chk_SendAbsentSMS"
        Me.chk_SendAbsentSMS.Size = New System.Drawing.Size(145, 17)
        Me.chk_SendAbsentSMS.TabIndex = 83
        Me.chk_SendAbsentSMS.Text = "Send SMS for Absentees"
        Me.chk_SendAbsentSMS.UseVisualStyleBackColor = True
        '
        'lnkSendAbsentSMS
        '
        Me.lnkSendAbsentSMS.AutoSize = True
        Me.lnkSendAbsentSMS.Location = New System.Drawing.Point(635, 290)
        Me.lnkSendAbsentSMS.Name = "lnkSendAbsentSMS"
        Me.lnkSendAbsentSMS.Size = New System.Drawing.Size(140, 13)
        Me.lnkSendAbsentSMS.TabIndex = 82
        Me.lnkSendAbsentSMS.TabStop = True
        Me.lnkSendAbsentSMS.Text = "Last Run: 2009-01-01 11:30"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label16.Location = New System.Drawing.Point(438, 71)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(42, 13)
        Me.Label16.TabIndex = 81
        Me.Label16.Text = "Format:"
        '
        'ComboBox8
        '
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {"Standard Format"})
        Me.ComboBox8.Location = New System.Drawing.Point(480, 68)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(149, 21)
        Me.ComboBox8.TabIndex = 80
        '
        'Chk_SyncTime
        '
        Me.Chk_SyncTime.AutoSize = True
        Me.Chk_SyncTime.Location = New System.Drawing.Point(13, 67)
        Me.Chk_SyncTime.Name = "Chk_SyncTime"
        Me.Chk_SyncTime.Size = New System.Drawing.Size(135, 17)
        Me.Chk_SyncTime.TabIndex = 79
        Me.Chk_SyncTime.Text = "Sync Date and Time at"
        Me.Chk_SyncTime.UseVisualStyleBackColor = True
        '
        'lnkSyncDateTime
        '
        Me.lnkSyncDateTime.AutoSize = True
        Me.lnkSyncDateTime.Location = New System.Drawing.Point(635, 71)
        Me.lnkSyncDateTime.Name = "lnkSyncDateTime"
        Me.lnkSyncDateTime.Size = New System.Drawing.Size(140, 13)
        Me.lnkSyncDateTime.TabIndex = 78
        Me.lnkSyncDateTime.TabStop = True
        Me.lnkSyncDateTime.Text = "Last Run: 2009-01-01 11:30"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(363, 70)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(26, 12)
        Me.Label17.TabIndex = 77
        Me.Label17.Text = "MM:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(287, 70)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(22, 12)
        Me.Label18.TabIndex = 76
        Me.Label18.Text = "HH:"
        '
        'drp_SyncDateTimeMinute
        '
        Me.drp_SyncDateTimeMinute.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_SyncDateTimeMinute.FormattingEnabled = True
        Me.drp_SyncDateTimeMinute.Location = New System.Drawing.Point(389, 67)
        Me.drp_SyncDateTimeMinute.Name = "drp_SyncDateTimeMinute"
        Me.drp_SyncDateTimeMinute.Size = New System.Drawing.Size(46, 21)
        Me.drp_SyncDateTimeMinute.TabIndex = 75
        '
        'drp_SyncDateTimeHour
        '
        Me.drp_SyncDateTimeHour.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_SyncDateTimeHour.FormattingEnabled = True
        Me.drp_SyncDateTimeHour.Location = New System.Drawing.Point(311, 67)
        Me.drp_SyncDateTimeHour.Name = "drp_SyncDateTimeHour"
        Me.drp_SyncDateTimeHour.Size = New System.Drawing.Size(46, 21)
        Me.drp_SyncDateTimeHour.TabIndex = 74
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label11.Location = New System.Drawing.Point(438, 45)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(42, 13)
        Me.Label11.TabIndex = 73
        Me.Label11.Text = "Format:"
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"Standard Format"})
        Me.ComboBox4.Location = New System.Drawing.Point(480, 42)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(149, 21)
        Me.ComboBox4.TabIndex = 72
        '
        'Chk_SyncUserInfo
        '
        Me.Chk_SyncUserInfo.AutoSize = True
        Me.Chk_SyncUserInfo.Location = New System.Drawing.Point(13, 41)
        Me.Chk_SyncUserInfo.Name = "Chk_SyncUserInfo"
        Me.Chk_SyncUserInfo.Size = New System.Drawing.Size(105, 17)
        Me.Chk_SyncUserInfo.TabIndex = 71
        Me.Chk_SyncUserInfo.Text = "Sync UserInfo at"
        Me.Chk_SyncUserInfo.UseVisualStyleBackColor = True
        '
        'lnkSyncUserInfo
        '
        Me.lnkSyncUserInfo.AutoSize = True
        Me.lnkSyncUserInfo.Location = New System.Drawing.Point(635, 45)
        Me.lnkSyncUserInfo.Name = "lnkSyncUserInfo"
        Me.lnkSyncUserInfo.Size = New System.Drawing.Size(140, 13)
        Me.lnkSyncUserInfo.TabIndex = 70
        Me.lnkSyncUserInfo.TabStop = True
        Me.lnkSyncUserInfo.Text = "Last Run: 2009-01-01 11:30"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(363, 44)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(26, 12)
        Me.Label12.TabIndex = 69
        Me.Label12.Text = "MM:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(287, 44)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(22, 12)
        Me.Label15.TabIndex = 68
        Me.Label15.Text = "HH:"
        '
        'drp_SyncUserInfoMinute
        '
        Me.drp_SyncUserInfoMinute.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_SyncUserInfoMinute.FormattingEnabled = True
        Me.drp_SyncUserInfoMinute.Location = New System.Drawing.Point(389, 41)
        Me.drp_SyncUserInfoMinute.Name = "drp_SyncUserInfoMinute"
        Me.drp_SyncUserInfoMinute.Size = New System.Drawing.Size(46, 21)
        Me.drp_SyncUserInfoMinute.TabIndex = 67
        '
        'drp_SyncUserInfoHour
        '
        Me.drp_SyncUserInfoHour.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_SyncUserInfoHour.FormattingEnabled = True
        Me.drp_SyncUserInfoHour.Location = New System.Drawing.Point(311, 41)
        Me.drp_SyncUserInfoHour.Name = "drp_SyncUserInfoHour"
        Me.drp_SyncUserInfoHour.Size = New System.Drawing.Size(46, 21)
        Me.drp_SyncUserInfoHour.TabIndex = 66
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"Standard Format"})
        Me.ComboBox3.Location = New System.Drawing.Point(480, 207)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(149, 21)
        Me.ComboBox3.TabIndex = 65
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Standard Format"})
        Me.ComboBox2.Location = New System.Drawing.Point(480, 181)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(149, 21)
        Me.ComboBox2.TabIndex = 64
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Standard Format"})
        Me.ComboBox1.Location = New System.Drawing.Point(480, 94)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(149, 21)
        Me.ComboBox1.TabIndex = 63
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label10.Location = New System.Drawing.Point(439, 210)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(42, 13)
        Me.Label10.TabIndex = 62
        Me.Label10.Text = "Format:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label9.Location = New System.Drawing.Point(439, 184)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(42, 13)
        Me.Label9.TabIndex = 60
        Me.Label9.Text = "Format:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label8.Location = New System.Drawing.Point(439, 97)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 13)
        Me.Label8.TabIndex = 58
        Me.Label8.Text = "Format:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label7.Location = New System.Drawing.Point(438, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(42, 13)
        Me.Label7.TabIndex = 56
        Me.Label7.Text = "Format:"
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"Standard Format"})
        Me.ComboBox5.Location = New System.Drawing.Point(480, 16)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(149, 21)
        Me.ComboBox5.TabIndex = 55
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(363, 209)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 12)
        Me.Label3.TabIndex = 54
        Me.Label3.Text = "MM:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(287, 209)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 12)
        Me.Label4.TabIndex = 53
        Me.Label4.Text = "HH:"
        '
        'drp_SendAbsentEmailMin
        '
        Me.drp_SendAbsentEmailMin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_SendAbsentEmailMin.FormattingEnabled = True
        Me.drp_SendAbsentEmailMin.Location = New System.Drawing.Point(389, 206)
        Me.drp_SendAbsentEmailMin.Name = "drp_SendAbsentEmailMin"
        Me.drp_SendAbsentEmailMin.Size = New System.Drawing.Size(46, 21)
        Me.drp_SendAbsentEmailMin.TabIndex = 52
        '
        'drp_SendAbsentEmailHour
        '
        Me.drp_SendAbsentEmailHour.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_SendAbsentEmailHour.FormattingEnabled = True
        Me.drp_SendAbsentEmailHour.Location = New System.Drawing.Point(311, 206)
        Me.drp_SendAbsentEmailHour.Name = "drp_SendAbsentEmailHour"
        Me.drp_SendAbsentEmailHour.Size = New System.Drawing.Size(46, 21)
        Me.drp_SendAbsentEmailHour.TabIndex = 51
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(363, 183)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 12)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "MM:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(287, 183)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 12)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "HH:"
        '
        'drp_SendEarlyLateEmailMin
        '
        Me.drp_SendEarlyLateEmailMin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_SendEarlyLateEmailMin.FormattingEnabled = True
        Me.drp_SendEarlyLateEmailMin.Location = New System.Drawing.Point(389, 180)
        Me.drp_SendEarlyLateEmailMin.Name = "drp_SendEarlyLateEmailMin"
        Me.drp_SendEarlyLateEmailMin.Size = New System.Drawing.Size(46, 21)
        Me.drp_SendEarlyLateEmailMin.TabIndex = 48
        '
        'drp_SendEarlyLateEmailHour
        '
        Me.drp_SendEarlyLateEmailHour.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_SendEarlyLateEmailHour.FormattingEnabled = True
        Me.drp_SendEarlyLateEmailHour.Location = New System.Drawing.Point(311, 180)
        Me.drp_SendEarlyLateEmailHour.Name = "drp_SendEarlyLateEmailHour"
        Me.drp_SendEarlyLateEmailHour.Size = New System.Drawing.Size(46, 21)
        Me.drp_SendEarlyLateEmailHour.TabIndex = 47
        '
        'Chk_SendAbsentNotification
        '
        Me.Chk_SendAbsentNotification.AutoSize = True
        Me.Chk_SendAbsentNotification.Location = New System.Drawing.Point(13, 206)
        Me.Chk_SendAbsentNotification.Name = "Chk_SendAbsentNotification"
        Me.Chk_SendAbsentNotification.Size = New System.Drawing.Size(200, 17)
        Me.Chk_SendAbsentNotification.TabIndex = 46
        Me.Chk_SendAbsentNotification.Text = "Send eMail Notification of Absentees"
        Me.Chk_SendAbsentNotification.UseVisualStyleBackColor = True
        '
        'Chk_SendLateEarlyNotification
        '
        Me.Chk_SendLateEarlyNotification.AutoSize = True
        Me.Chk_SendLateEarlyNotification.Location = New System.Drawing.Point(13, 180)
        Me.Chk_SendLateEarlyNotification.Name = "Chk_SendLateEarlyNotification"
        Me.Chk_SendLateEarlyNotification.Size = New System.Drawing.Size(218, 17)
        Me.Chk_SendLateEarlyNotification.TabIndex = 45
        Me.Chk_SendLateEarlyNotification.Text = "Send eMail of Late Coming / Early Going"
        Me.Chk_SendLateEarlyNotification.UseVisualStyleBackColor = True
        '
        'Chk_ExportAttLogs
        '
        Me.Chk_ExportAttLogs.AutoSize = True
        Me.Chk_ExportAttLogs.Location = New System.Drawing.Point(13, 93)
        Me.Chk_ExportAttLogs.Name = "Chk_ExportAttLogs"
        Me.Chk_ExportAttLogs.Size = New System.Drawing.Size(220, 17)
        Me.Chk_ExportAttLogs.TabIndex = 44
        Me.Chk_ExportAttLogs.Text = "Calculate and Export Attendance Logs at"
        Me.Chk_ExportAttLogs.UseVisualStyleBackColor = True
        '
        'Chk_ExportDeviceLogs
        '
        Me.Chk_ExportDeviceLogs.AutoSize = True
        Me.Chk_ExportDeviceLogs.Location = New System.Drawing.Point(13, 15)
        Me.Chk_ExportDeviceLogs.Name = "Chk_ExportDeviceLogs"
        Me.Chk_ExportDeviceLogs.Size = New System.Drawing.Size(187, 17)
        Me.Chk_ExportDeviceLogs.TabIndex = 43
        Me.Chk_ExportDeviceLogs.Text = "Collect and Export Device Logs at"
        Me.Chk_ExportDeviceLogs.UseVisualStyleBackColor = True
        '
        'lnkSendAbsentEmail
        '
        Me.lnkSendAbsentEmail.AutoSize = True
        Me.lnkSendAbsentEmail.Location = New System.Drawing.Point(635, 210)
        Me.lnkSendAbsentEmail.Name = "lnkSendAbsentEmail"
        Me.lnkSendAbsentEmail.Size = New System.Drawing.Size(140, 13)
        Me.lnkSendAbsentEmail.TabIndex = 38
        Me.lnkSendAbsentEmail.TabStop = True
        Me.lnkSendAbsentEmail.Text = "Last Run: 2009-01-01 11:30"
        '
        'lnkSendLateEarlyEmail
        '
        Me.lnkSendLateEarlyEmail.AutoSize = True
        Me.lnkSendLateEarlyEmail.Location = New System.Drawing.Point(635, 184)
        Me.lnkSendLateEarlyEmail.Name = "lnkSendLateEarlyEmail"
        Me.lnkSendLateEarlyEmail.Size = New System.Drawing.Size(140, 13)
        Me.lnkSendLateEarlyEmail.TabIndex = 37
        Me.lnkSendLateEarlyEmail.TabStop = True
        Me.lnkSendLateEarlyEmail.Text = "Last Run: 2009-01-01 11:30"
        '
        'lnkExportAttLogs
        '
        Me.lnkExportAttLogs.AutoSize = True
        Me.lnkExportAttLogs.Location = New System.Drawing.Point(635, 97)
        Me.lnkExportAttLogs.Name = "lnkExportAttLogs"
        Me.lnkExportAttLogs.Size = New System.Drawing.Size(140, 13)
        Me.lnkExportAttLogs.TabIndex = 36
        Me.lnkExportAttLogs.TabStop = True
        Me.lnkExportAttLogs.Text = "Last Run: 2009-01-01 11:30"
        '
        'lnkExportDeviceLogs
        '
        Me.lnkExportDeviceLogs.AutoSize = True
        Me.lnkExportDeviceLogs.Location = New System.Drawing.Point(635, 19)
        Me.lnkExportDeviceLogs.Name = "lnkExportDeviceLogs"
        Me.lnkExportDeviceLogs.Size = New System.Drawing.Size(140, 13)
        Me.lnkExportDeviceLogs.TabIndex = 35
        Me.lnkExportDeviceLogs.TabStop = True
        Me.lnkExportDeviceLogs.Text = "Last Run: 2009-01-01 11:30"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(358, 96)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(31, 12)
        Me.Label13.TabIndex = 30
        Me.Label13.Text = "MM1:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(282, 96)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(27, 12)
        Me.Label14.TabIndex = 29
        Me.Label14.Text = "HH1:"
        '
        'drp_AttLogsMin
        '
        Me.drp_AttLogsMin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_AttLogsMin.FormattingEnabled = True
        Me.drp_AttLogsMin.Location = New System.Drawing.Point(389, 93)
        Me.drp_AttLogsMin.Name = "drp_AttLogsMin"
        Me.drp_AttLogsMin.Size = New System.Drawing.Size(46, 21)
        Me.drp_AttLogsMin.TabIndex = 28
        '
        'drp_AttLogsHour
        '
        Me.drp_AttLogsHour.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_AttLogsHour.FormattingEnabled = True
        Me.drp_AttLogsHour.Location = New System.Drawing.Point(311, 93)
        Me.drp_AttLogsHour.Name = "drp_AttLogsHour"
        Me.drp_AttLogsHour.Size = New System.Drawing.Size(46, 21)
        Me.drp_AttLogsHour.TabIndex = 27
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(363, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 12)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "MM:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(287, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(22, 12)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "HH:"
        '
        'drp_DeviceLogsMin
        '
        Me.drp_DeviceLogsMin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_DeviceLogsMin.FormattingEnabled = True
        Me.drp_DeviceLogsMin.Location = New System.Drawing.Point(389, 15)
        Me.drp_DeviceLogsMin.Name = "drp_DeviceLogsMin"
        Me.drp_DeviceLogsMin.Size = New System.Drawing.Size(46, 21)
        Me.drp_DeviceLogsMin.TabIndex = 17
        '
        'drp_DeviceLogsHour
        '
        Me.drp_DeviceLogsHour.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_DeviceLogsHour.FormattingEnabled = True
        Me.drp_DeviceLogsHour.Location = New System.Drawing.Point(311, 15)
        Me.drp_DeviceLogsHour.Name = "drp_DeviceLogsHour"
        Me.drp_DeviceLogsHour.Size = New System.Drawing.Size(46, 21)
        Me.drp_DeviceLogsHour.TabIndex = 16
        '
        'tmrMain
        '
        Me.tmrMain.Interval = 10000
        '
        'NotfyIcon
        '
        Me.NotfyIcon.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotfyIcon.BalloonTipText = "torraNia Scheduler"
        Me.NotfyIcon.Icon = CType(resources.GetObject("NotfyIcon.Icon"), System.Drawing.Icon)
        Me.NotfyIcon.Text = "torraNia TimeTrack Client"
        Me.NotfyIcon.Visible = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(847, 440)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "torraNia Scheduler"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
