<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeviceDetails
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDeviceDetails))
        Me.tab_DeviceUsers = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.btn_clearGreetings = New System.Windows.Forms.Button()
        Me.btn_UploadGreeting = New System.Windows.Forms.Button()
        Me.btn_GrpSettings = New System.Windows.Forms.Button()
        Me.btn_TZSettings = New System.Windows.Forms.Button()
        Me.btn_UnlckDoor = New System.Windows.Forms.Button()
        Me.eDataTransfer = New Axzkemkeeper.AxCZKEM()
        Me.btn_Download = New System.Windows.Forms.Button()
        Me.lbl_OldIpAddress = New System.Windows.Forms.Label()
        Me.btn_SyncUserDetails = New System.Windows.Forms.Button()
        Me.btn_ClearLogs = New System.Windows.Forms.Button()
        Me.btn_ClearAdminPrivilege = New System.Windows.Forms.Button()
        Me.btn_ChangeIp = New System.Windows.Forms.Button()
        Me.btn_ViewDeviceStatus = New System.Windows.Forms.Button()
        Me.btn_RestartDevice = New System.Windows.Forms.Button()
        Me.btn_SetSystemDateTime = New System.Windows.Forms.Button()
        Me.btn_TestConnection = New System.Windows.Forms.Button()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.drp_FaceDeviceType = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt_DeviceActivationCode = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.drp_DeviceLocation = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.rbtn_Access = New System.Windows.Forms.RadioButton()
        Me.rbtn_Canteen = New System.Windows.Forms.RadioButton()
        Me.rbtn_Attendance = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lnk_SerialNumber = New System.Windows.Forms.LinkLabel()
        Me.txt_CommKey = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.drp_ComPort = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.drp_BaudRate = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.drp_DeviceDiretion = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.drp_ConnectionType = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_SerialNo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_IpAddress = New System.Windows.Forms.TextBox()
        Me.txt_DeviceShortName = New System.Windows.Forms.TextBox()
        Me.txt_DeviceFName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbl_IpAddressOrBaudRate = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chk_All = New System.Windows.Forms.CheckBox()
        Me.dgEmployeeBiometricDetails = New System.Windows.Forms.DataGridView()
        Me.Check = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DeviceEmployeeCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeviceEmployeeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeNameInDB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Privilege = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CardNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DevicePassword = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FpServerCount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FaceServerCount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeePassword = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeviceFingerprint = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeviceFingerprintCount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeviceFingerprintIds = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Group = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BioType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PalmCount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cxtn_UserFp = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DownloadUsersToDBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModifyPrivilegeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lbl_UsersCount = New System.Windows.Forms.Label()
        Me.lbl_Refresh = New System.Windows.Forms.LinkLabel()
        Me.lbl_message = New System.Windows.Forms.Label()
        Me.ProgressBar_Calculate = New System.Windows.Forms.ProgressBar()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.SyncToOtherDeviceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SyncToServerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeviceActivationCodeWebService1 = New eTimeTrackLiteLibrary.DeviceActivationReference.DeviceActivationCodeWebService()
        Me.tab_DeviceUsers.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.eDataTransfer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dgEmployeeBiometricDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cxtn_UserFp.SuspendLayout()
        Me.SuspendLayout()
        '
        'tab_DeviceUsers
        '
        Me.tab_DeviceUsers.Controls.Add(Me.TabPage1)
        Me.tab_DeviceUsers.Controls.Add(Me.TabPage2)
        Me.tab_DeviceUsers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tab_DeviceUsers.Location = New System.Drawing.Point(0, 0)
        Me.tab_DeviceUsers.Name = "tab_DeviceUsers"
        Me.tab_DeviceUsers.SelectedIndex = 0
        Me.tab_DeviceUsers.Size = New System.Drawing.Size(771, 359)
        Me.tab_DeviceUsers.TabIndex = 10
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btn_clearGreetings)
        Me.TabPage1.Controls.Add(Me.btn_UploadGreeting)
        Me.TabPage1.Controls.Add(Me.btn_GrpSettings)
        Me.TabPage1.Controls.Add(Me.btn_TZSettings)
        Me.TabPage1.Controls.Add(Me.btn_UnlckDoor)
        Me.TabPage1.Controls.Add(Me.eDataTransfer)
        Me.TabPage1.Controls.Add(Me.btn_Download)
        Me.TabPage1.Controls.Add(Me.lbl_OldIpAddress)
        Me.TabPage1.Controls.Add(Me.btn_SyncUserDetails)
        Me.TabPage1.Controls.Add(Me.btn_ClearLogs)
        Me.TabPage1.Controls.Add(Me.btn_ClearAdminPrivilege)
        Me.TabPage1.Controls.Add(Me.btn_ChangeIp)
        Me.TabPage1.Controls.Add(Me.btn_ViewDeviceStatus)
        Me.TabPage1.Controls.Add(Me.btn_RestartDevice)
        Me.TabPage1.Controls.Add(Me.btn_SetSystemDateTime)
        Me.TabPage1.Controls.Add(Me.btn_TestConnection)
        Me.TabPage1.Controls.Add(Me.btn_Close)
        Me.TabPage1.Controls.Add(Me.btn_Save)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(763, 333)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'btn_clearGreetings
        '
        Me.btn_clearGreetings.Location = New System.Drawing.Point(236, 298)
        Me.btn_clearGreetings.Name = "btn_clearGreetings"
        Me.btn_clearGreetings.Size = New System.Drawing.Size(85, 23)
        Me.btn_clearGreetings.TabIndex = 28
        Me.btn_clearGreetings.Text = "Clear Greeting"
        Me.btn_clearGreetings.UseVisualStyleBackColor = True
        '
        'btn_UploadGreeting
        '
        Me.btn_UploadGreeting.Location = New System.Drawing.Point(533, 57)
        Me.btn_UploadGreeting.Name = "btn_UploadGreeting"
        Me.btn_UploadGreeting.Size = New System.Drawing.Size(145, 23)
        Me.btn_UploadGreeting.TabIndex = 27
        Me.btn_UploadGreeting.Text = "Upload Greeting to Device"
        Me.btn_UploadGreeting.UseVisualStyleBackColor = True
        '
        'btn_GrpSettings
        '
        Me.btn_GrpSettings.Location = New System.Drawing.Point(402, 17)
        Me.btn_GrpSettings.Name = "btn_GrpSettings"
        Me.btn_GrpSettings.Size = New System.Drawing.Size(110, 23)
        Me.btn_GrpSettings.TabIndex = 26
        Me.btn_GrpSettings.Text = "Edit Group Settings"
        Me.btn_GrpSettings.UseVisualStyleBackColor = True
        '
        'btn_TZSettings
        '
        Me.btn_TZSettings.Location = New System.Drawing.Point(402, 57)
        Me.btn_TZSettings.Name = "btn_TZSettings"
        Me.btn_TZSettings.Size = New System.Drawing.Size(128, 23)
        Me.btn_TZSettings.TabIndex = 25
        Me.btn_TZSettings.Text = "Edit Time Zone Settings"
        Me.btn_TZSettings.UseVisualStyleBackColor = True
        '
        'btn_UnlckDoor
        '
        Me.btn_UnlckDoor.Location = New System.Drawing.Point(121, 299)
        Me.btn_UnlckDoor.Name = "btn_UnlckDoor"
        Me.btn_UnlckDoor.Size = New System.Drawing.Size(109, 23)
        Me.btn_UnlckDoor.TabIndex = 24
        Me.btn_UnlckDoor.Text = "Unlock  Door"
        Me.btn_UnlckDoor.UseVisualStyleBackColor = True
        '
        'eDataTransfer
        '
        Me.eDataTransfer.Enabled = True
        Me.eDataTransfer.Location = New System.Drawing.Point(352, 315)
        Me.eDataTransfer.Name = "eDataTransfer"
        Me.eDataTransfer.OcxState = CType(resources.GetObject("eDataTransfer.OcxState"), System.Windows.Forms.AxHost.State)
        Me.eDataTransfer.Size = New System.Drawing.Size(192, 192)
        Me.eDataTransfer.TabIndex = 23
        Me.eDataTransfer.Visible = False
        '
        'btn_Download
        '
        Me.btn_Download.Location = New System.Drawing.Point(262, 17)
        Me.btn_Download.Name = "btn_Download"
        Me.btn_Download.Size = New System.Drawing.Size(135, 23)
        Me.btn_Download.TabIndex = 22
        Me.btn_Download.Text = "Download Users to DB"
        Me.btn_Download.UseVisualStyleBackColor = True
        '
        'lbl_OldIpAddress
        '
        Me.lbl_OldIpAddress.AutoSize = True
        Me.lbl_OldIpAddress.Location = New System.Drawing.Point(36, 282)
        Me.lbl_OldIpAddress.Name = "lbl_OldIpAddress"
        Me.lbl_OldIpAddress.Size = New System.Drawing.Size(0, 13)
        Me.lbl_OldIpAddress.TabIndex = 21
        Me.lbl_OldIpAddress.Visible = False
        '
        'btn_SyncUserDetails
        '
        Me.btn_SyncUserDetails.Location = New System.Drawing.Point(262, 57)
        Me.btn_SyncUserDetails.Name = "btn_SyncUserDetails"
        Me.btn_SyncUserDetails.Size = New System.Drawing.Size(135, 23)
        Me.btn_SyncUserDetails.TabIndex = 19
        Me.btn_SyncUserDetails.Text = "Upload Users to Device"
        Me.btn_SyncUserDetails.UseVisualStyleBackColor = True
        '
        'btn_ClearLogs
        '
        Me.btn_ClearLogs.Location = New System.Drawing.Point(520, 17)
        Me.btn_ClearLogs.Name = "btn_ClearLogs"
        Me.btn_ClearLogs.Size = New System.Drawing.Size(68, 23)
        Me.btn_ClearLogs.TabIndex = 15
        Me.btn_ClearLogs.Text = "Clear Logs"
        Me.btn_ClearLogs.UseVisualStyleBackColor = True
        '
        'btn_ClearAdminPrivilege
        '
        Me.btn_ClearAdminPrivilege.Location = New System.Drawing.Point(135, 17)
        Me.btn_ClearAdminPrivilege.Name = "btn_ClearAdminPrivilege"
        Me.btn_ClearAdminPrivilege.Size = New System.Drawing.Size(121, 23)
        Me.btn_ClearAdminPrivilege.TabIndex = 16
        Me.btn_ClearAdminPrivilege.Text = "Clear Admin Privilege"
        Me.btn_ClearAdminPrivilege.UseVisualStyleBackColor = True
        '
        'btn_ChangeIp
        '
        Me.btn_ChangeIp.Location = New System.Drawing.Point(135, 57)
        Me.btn_ChangeIp.Name = "btn_ChangeIp"
        Me.btn_ChangeIp.Size = New System.Drawing.Size(121, 23)
        Me.btn_ChangeIp.TabIndex = 18
        Me.btn_ChangeIp.Text = "Change IP Address"
        Me.btn_ChangeIp.UseVisualStyleBackColor = True
        '
        'btn_ViewDeviceStatus
        '
        Me.btn_ViewDeviceStatus.Location = New System.Drawing.Point(6, 57)
        Me.btn_ViewDeviceStatus.Name = "btn_ViewDeviceStatus"
        Me.btn_ViewDeviceStatus.Size = New System.Drawing.Size(122, 23)
        Me.btn_ViewDeviceStatus.TabIndex = 17
        Me.btn_ViewDeviceStatus.Text = "View Device Status"
        Me.btn_ViewDeviceStatus.UseVisualStyleBackColor = True
        '
        'btn_RestartDevice
        '
        Me.btn_RestartDevice.Location = New System.Drawing.Point(592, 17)
        Me.btn_RestartDevice.Name = "btn_RestartDevice"
        Me.btn_RestartDevice.Size = New System.Drawing.Size(86, 23)
        Me.btn_RestartDevice.TabIndex = 20
        Me.btn_RestartDevice.Text = "Restart Device"
        Me.btn_RestartDevice.UseVisualStyleBackColor = True
        '
        'btn_SetSystemDateTime
        '
        Me.btn_SetSystemDateTime.Location = New System.Drawing.Point(8, 17)
        Me.btn_SetSystemDateTime.Name = "btn_SetSystemDateTime"
        Me.btn_SetSystemDateTime.Size = New System.Drawing.Size(120, 23)
        Me.btn_SetSystemDateTime.TabIndex = 14
        Me.btn_SetSystemDateTime.Text = "Set System Date Time"
        Me.btn_SetSystemDateTime.UseVisualStyleBackColor = True
        '
        'btn_TestConnection
        '
        Me.btn_TestConnection.Location = New System.Drawing.Point(7, 299)
        Me.btn_TestConnection.Name = "btn_TestConnection"
        Me.btn_TestConnection.Size = New System.Drawing.Size(108, 23)
        Me.btn_TestConnection.TabIndex = 13
        Me.btn_TestConnection.Text = "Test Connection"
        Me.btn_TestConnection.UseVisualStyleBackColor = True
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(594, 299)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 12
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btn_Save
        '
        Me.btn_Save.Location = New System.Drawing.Point(513, 299)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(75, 23)
        Me.btn_Save.TabIndex = 11
        Me.btn_Save.Text = "Save"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.drp_FaceDeviceType)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txt_DeviceActivationCode)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.drp_DeviceLocation)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.rbtn_Access)
        Me.GroupBox1.Controls.Add(Me.rbtn_Canteen)
        Me.GroupBox1.Controls.Add(Me.rbtn_Attendance)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.lnk_SerialNumber)
        Me.GroupBox1.Controls.Add(Me.txt_CommKey)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.drp_ComPort)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.drp_BaudRate)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.drp_DeviceDiretion)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.drp_ConnectionType)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txt_SerialNo)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txt_IpAddress)
        Me.GroupBox1.Controls.Add(Me.txt_DeviceShortName)
        Me.GroupBox1.Controls.Add(Me.txt_DeviceFName)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.lbl_IpAddressOrBaudRate)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 88)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(662, 191)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        '
        'drp_FaceDeviceType
        '
        Me.drp_FaceDeviceType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_FaceDeviceType.FormattingEnabled = True
        Me.drp_FaceDeviceType.Items.AddRange(New Object() {"Normal", "FaceTMP"})
        Me.drp_FaceDeviceType.Location = New System.Drawing.Point(102, 162)
        Me.drp_FaceDeviceType.Name = "drp_FaceDeviceType"
        Me.drp_FaceDeviceType.Size = New System.Drawing.Size(194, 21)
        Me.drp_FaceDeviceType.TabIndex = 41
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(5, 166)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(95, 13)
        Me.Label12.TabIndex = 42
        Me.Label12.Text = "Face Device Type"
        '
        'txt_DeviceActivationCode
        '
        Me.txt_DeviceActivationCode.Location = New System.Drawing.Point(436, 163)
        Me.txt_DeviceActivationCode.Name = "txt_DeviceActivationCode"
        Me.txt_DeviceActivationCode.Size = New System.Drawing.Size(191, 20)
        Me.txt_DeviceActivationCode.TabIndex = 35
        Me.txt_DeviceActivationCode.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(334, 166)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(97, 13)
        Me.Label11.TabIndex = 36
        Me.Label11.Text = "Activation Code"
        Me.Label11.Visible = False
        '
        'drp_DeviceLocation
        '
        Me.drp_DeviceLocation.FormattingEnabled = True
        Me.drp_DeviceLocation.Location = New System.Drawing.Point(409, 81)
        Me.drp_DeviceLocation.Name = "drp_DeviceLocation"
        Me.drp_DeviceLocation.Size = New System.Drawing.Size(193, 21)
        Me.drp_DeviceLocation.TabIndex = 33
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(321, 85)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(85, 13)
        Me.Label10.TabIndex = 34
        Me.Label10.Text = "Device Location"
        '
        'rbtn_Access
        '
        Me.rbtn_Access.AutoSize = True
        Me.rbtn_Access.Location = New System.Drawing.Point(346, 110)
        Me.rbtn_Access.Name = "rbtn_Access"
        Me.rbtn_Access.Size = New System.Drawing.Size(84, 17)
        Me.rbtn_Access.TabIndex = 32
        Me.rbtn_Access.TabStop = True
        Me.rbtn_Access.Text = "Access Only"
        Me.rbtn_Access.UseVisualStyleBackColor = True
        '
        'rbtn_Canteen
        '
        Me.rbtn_Canteen.AutoSize = True
        Me.rbtn_Canteen.Location = New System.Drawing.Point(238, 110)
        Me.rbtn_Canteen.Name = "rbtn_Canteen"
        Me.rbtn_Canteen.Size = New System.Drawing.Size(103, 17)
        Me.rbtn_Canteen.TabIndex = 31
        Me.rbtn_Canteen.TabStop = True
        Me.rbtn_Canteen.Text = "Canteen Reader"
        Me.rbtn_Canteen.UseVisualStyleBackColor = True
        '
        'rbtn_Attendance
        '
        Me.rbtn_Attendance.AutoSize = True
        Me.rbtn_Attendance.Checked = True
        Me.rbtn_Attendance.Location = New System.Drawing.Point(106, 110)
        Me.rbtn_Attendance.Name = "rbtn_Attendance"
        Me.rbtn_Attendance.Size = New System.Drawing.Size(127, 17)
        Me.rbtn_Attendance.TabIndex = 30
        Me.rbtn_Attendance.TabStop = True
        Me.rbtn_Attendance.Text = "Attendance + Access"
        Me.rbtn_Attendance.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(21, 112)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(79, 13)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "Device Type"
        '
        'lnk_SerialNumber
        '
        Me.lnk_SerialNumber.AutoSize = True
        Me.lnk_SerialNumber.Location = New System.Drawing.Point(285, 53)
        Me.lnk_SerialNumber.Name = "lnk_SerialNumber"
        Me.lnk_SerialNumber.Size = New System.Drawing.Size(13, 13)
        Me.lnk_SerialNumber.TabIndex = 17
        Me.lnk_SerialNumber.TabStop = True
        Me.lnk_SerialNumber.Text = "?"
        '
        'txt_CommKey
        '
        Me.txt_CommKey.Location = New System.Drawing.Point(409, 135)
        Me.txt_CommKey.Name = "txt_CommKey"
        Me.txt_CommKey.Size = New System.Drawing.Size(114, 20)
        Me.txt_CommKey.TabIndex = 18
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(349, 138)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Comm Key"
        '
        'drp_ComPort
        '
        Me.drp_ComPort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_ComPort.FormattingEnabled = True
        Me.drp_ComPort.Location = New System.Drawing.Point(103, 193)
        Me.drp_ComPort.Name = "drp_ComPort"
        Me.drp_ComPort.Size = New System.Drawing.Size(193, 21)
        Me.drp_ComPort.TabIndex = 16
        Me.drp_ComPort.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(42, 197)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 13)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Com Port"
        Me.Label7.Visible = False
        '
        'drp_BaudRate
        '
        Me.drp_BaudRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_BaudRate.FormattingEnabled = True
        Me.drp_BaudRate.Location = New System.Drawing.Point(409, 193)
        Me.drp_BaudRate.Name = "drp_BaudRate"
        Me.drp_BaudRate.Size = New System.Drawing.Size(226, 21)
        Me.drp_BaudRate.TabIndex = 14
        Me.drp_BaudRate.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(339, 196)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Baud Rate"
        Me.Label6.Visible = False
        '
        'drp_DeviceDiretion
        '
        Me.drp_DeviceDiretion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_DeviceDiretion.FormattingEnabled = True
        Me.drp_DeviceDiretion.Location = New System.Drawing.Point(409, 48)
        Me.drp_DeviceDiretion.Name = "drp_DeviceDiretion"
        Me.drp_DeviceDiretion.Size = New System.Drawing.Size(193, 21)
        Me.drp_DeviceDiretion.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(320, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Device Direction"
        '
        'drp_ConnectionType
        '
        Me.drp_ConnectionType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_ConnectionType.FormattingEnabled = True
        Me.drp_ConnectionType.Location = New System.Drawing.Point(103, 79)
        Me.drp_ConnectionType.Name = "drp_ConnectionType"
        Me.drp_ConnectionType.Size = New System.Drawing.Size(195, 21)
        Me.drp_ConnectionType.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 82)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Connection Type"
        '
        'txt_SerialNo
        '
        Me.txt_SerialNo.Location = New System.Drawing.Point(103, 49)
        Me.txt_SerialNo.Name = "txt_SerialNo"
        Me.txt_SerialNo.Size = New System.Drawing.Size(179, 20)
        Me.txt_SerialNo.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Serial Number"
        '
        'txt_IpAddress
        '
        Me.txt_IpAddress.Location = New System.Drawing.Point(103, 137)
        Me.txt_IpAddress.Name = "txt_IpAddress"
        Me.txt_IpAddress.Size = New System.Drawing.Size(193, 20)
        Me.txt_IpAddress.TabIndex = 6
        '
        'txt_DeviceShortName
        '
        Me.txt_DeviceShortName.Location = New System.Drawing.Point(409, 15)
        Me.txt_DeviceShortName.Name = "txt_DeviceShortName"
        Me.txt_DeviceShortName.Size = New System.Drawing.Size(193, 20)
        Me.txt_DeviceShortName.TabIndex = 2
        '
        'txt_DeviceFName
        '
        Me.txt_DeviceFName.Location = New System.Drawing.Point(103, 19)
        Me.txt_DeviceFName.Name = "txt_DeviceFName"
        Me.txt_DeviceFName.Size = New System.Drawing.Size(193, 20)
        Me.txt_DeviceFName.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(333, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Short Name"
        '
        'lbl_IpAddressOrBaudRate
        '
        Me.lbl_IpAddressOrBaudRate.AutoSize = True
        Me.lbl_IpAddressOrBaudRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IpAddressOrBaudRate.Location = New System.Drawing.Point(32, 142)
        Me.lbl_IpAddressOrBaudRate.Name = "lbl_IpAddressOrBaudRate"
        Me.lbl_IpAddressOrBaudRate.Size = New System.Drawing.Size(68, 13)
        Me.lbl_IpAddressOrBaudRate.TabIndex = 1
        Me.lbl_IpAddressOrBaudRate.Text = "IP Address"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Device Name"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Controls.Add(Me.lbl_UsersCount)
        Me.TabPage2.Controls.Add(Me.lbl_Refresh)
        Me.TabPage2.Controls.Add(Me.lbl_message)
        Me.TabPage2.Controls.Add(Me.ProgressBar_Calculate)
        Me.TabPage2.Controls.Add(Me.StatusStrip1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(763, 333)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Users in Device"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chk_All)
        Me.Panel1.Controls.Add(Me.dgEmployeeBiometricDetails)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(757, 305)
        Me.Panel1.TabIndex = 34
        '
        'chk_All
        '
        Me.chk_All.AutoSize = True
        Me.chk_All.Location = New System.Drawing.Point(3, 5)
        Me.chk_All.Name = "chk_All"
        Me.chk_All.Size = New System.Drawing.Size(15, 14)
        Me.chk_All.TabIndex = 29
        Me.chk_All.UseVisualStyleBackColor = True
        '
        'dgEmployeeBiometricDetails
        '
        Me.dgEmployeeBiometricDetails.AllowUserToAddRows = False
        Me.dgEmployeeBiometricDetails.AllowUserToDeleteRows = False
        Me.dgEmployeeBiometricDetails.AllowUserToResizeRows = False
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.Color.Black
        Me.dgEmployeeBiometricDetails.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle21
        Me.dgEmployeeBiometricDetails.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgEmployeeBiometricDetails.BackgroundColor = System.Drawing.Color.White
        Me.dgEmployeeBiometricDetails.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgEmployeeBiometricDetails.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.dgEmployeeBiometricDetails.ColumnHeadersHeight = 25
        Me.dgEmployeeBiometricDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgEmployeeBiometricDetails.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Check, Me.DeviceEmployeeCode, Me.DeviceEmployeeName, Me.EmployeeNameInDB, Me.Privilege, Me.CardNumber, Me.DevicePassword, Me.FpServerCount, Me.FaceServerCount, Me.EmployeePassword, Me.DeviceFingerprint, Me.DeviceFingerprintCount, Me.DeviceFingerprintIds, Me.Group, Me.BioType, Me.PalmCount})
        Me.dgEmployeeBiometricDetails.ContextMenuStrip = Me.cxtn_UserFp
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgEmployeeBiometricDetails.DefaultCellStyle = DataGridViewCellStyle23
        Me.dgEmployeeBiometricDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgEmployeeBiometricDetails.EnableHeadersVisualStyles = False
        Me.dgEmployeeBiometricDetails.GridColor = System.Drawing.Color.Black
        Me.dgEmployeeBiometricDetails.Location = New System.Drawing.Point(0, 0)
        Me.dgEmployeeBiometricDetails.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.dgEmployeeBiometricDetails.MultiSelect = False
        Me.dgEmployeeBiometricDetails.Name = "dgEmployeeBiometricDetails"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgEmployeeBiometricDetails.RowHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.dgEmployeeBiometricDetails.RowHeadersVisible = False
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        Me.dgEmployeeBiometricDetails.RowsDefaultCellStyle = DataGridViewCellStyle25
        Me.dgEmployeeBiometricDetails.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgEmployeeBiometricDetails.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgEmployeeBiometricDetails.ShowCellErrors = False
        Me.dgEmployeeBiometricDetails.ShowCellToolTips = False
        Me.dgEmployeeBiometricDetails.ShowEditingIcon = False
        Me.dgEmployeeBiometricDetails.ShowRowErrors = False
        Me.dgEmployeeBiometricDetails.Size = New System.Drawing.Size(757, 305)
        Me.dgEmployeeBiometricDetails.TabIndex = 30
        '
        'Check
        '
        Me.Check.HeaderText = ""
        Me.Check.Name = "Check"
        Me.Check.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Check.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Check.Width = 20
        '
        'DeviceEmployeeCode
        '
        Me.DeviceEmployeeCode.DataPropertyName = "DeviceEmployeeCode"
        Me.DeviceEmployeeCode.HeaderText = "User Id"
        Me.DeviceEmployeeCode.Name = "DeviceEmployeeCode"
        Me.DeviceEmployeeCode.ReadOnly = True
        Me.DeviceEmployeeCode.Width = 65
        '
        'DeviceEmployeeName
        '
        Me.DeviceEmployeeName.DataPropertyName = "DeviceEmployeeName"
        Me.DeviceEmployeeName.HeaderText = "Name In Device"
        Me.DeviceEmployeeName.Name = "DeviceEmployeeName"
        Me.DeviceEmployeeName.ReadOnly = True
        Me.DeviceEmployeeName.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DeviceEmployeeName.Width = 117
        '
        'EmployeeNameInDB
        '
        Me.EmployeeNameInDB.DataPropertyName = "EmployeeNameInDB"
        Me.EmployeeNameInDB.HeaderText = "Name In DB"
        Me.EmployeeNameInDB.Name = "EmployeeNameInDB"
        Me.EmployeeNameInDB.ReadOnly = True
        Me.EmployeeNameInDB.Width = 95
        '
        'Privilege
        '
        Me.Privilege.DataPropertyName = "DevicePrivilege"
        Me.Privilege.HeaderText = "Privilege"
        Me.Privilege.Name = "Privilege"
        Me.Privilege.ReadOnly = True
        Me.Privilege.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Privilege.Width = 75
        '
        'CardNumber
        '
        Me.CardNumber.DataPropertyName = "DeviceCardNumber"
        Me.CardNumber.HeaderText = "Card"
        Me.CardNumber.Name = "CardNumber"
        Me.CardNumber.ReadOnly = True
        Me.CardNumber.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CardNumber.Width = 70
        '
        'DevicePassword
        '
        Me.DevicePassword.DataPropertyName = "DevicePassword"
        Me.DevicePassword.HeaderText = "Pwd"
        Me.DevicePassword.Name = "DevicePassword"
        Me.DevicePassword.ReadOnly = True
        Me.DevicePassword.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DevicePassword.Width = 40
        '
        'FpServerCount
        '
        Me.FpServerCount.HeaderText = "FP in Server"
        Me.FpServerCount.Name = "FpServerCount"
        Me.FpServerCount.ReadOnly = True
        Me.FpServerCount.Width = 90
        '
        'FaceServerCount
        '
        Me.FaceServerCount.HeaderText = "Face in Server"
        Me.FaceServerCount.Name = "FaceServerCount"
        Me.FaceServerCount.ReadOnly = True
        Me.FaceServerCount.Width = 110
        '
        'EmployeePassword
        '
        Me.EmployeePassword.DataPropertyName = "EmployeePassword"
        Me.EmployeePassword.HeaderText = "EmployeePassword"
        Me.EmployeePassword.Name = "EmployeePassword"
        Me.EmployeePassword.ReadOnly = True
        Me.EmployeePassword.Visible = False
        Me.EmployeePassword.Width = 120
        '
        'DeviceFingerprint
        '
        Me.DeviceFingerprint.DataPropertyName = "DeviceFingerprint"
        Me.DeviceFingerprint.HeaderText = "D.FingerprintsTemplate"
        Me.DeviceFingerprint.Name = "DeviceFingerprint"
        Me.DeviceFingerprint.ReadOnly = True
        Me.DeviceFingerprint.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DeviceFingerprint.Visible = False
        Me.DeviceFingerprint.Width = 130
        '
        'DeviceFingerprintCount
        '
        Me.DeviceFingerprintCount.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DeviceFingerprintCount.DataPropertyName = "DeviceFingerprintCount"
        Me.DeviceFingerprintCount.HeaderText = "Fingerprints/Face"
        Me.DeviceFingerprintCount.Name = "DeviceFingerprintCount"
        Me.DeviceFingerprintCount.ReadOnly = True
        Me.DeviceFingerprintCount.Visible = False
        '
        'DeviceFingerprintIds
        '
        Me.DeviceFingerprintIds.DataPropertyName = "DeviceFingerprintIds"
        Me.DeviceFingerprintIds.HeaderText = "DeviceFingerprintIds"
        Me.DeviceFingerprintIds.Name = "DeviceFingerprintIds"
        Me.DeviceFingerprintIds.ReadOnly = True
        Me.DeviceFingerprintIds.Visible = False
        '
        'Group
        '
        Me.Group.DataPropertyName = "Group"
        Me.Group.HeaderText = "Group"
        Me.Group.Name = "Group"
        Me.Group.ReadOnly = True
        Me.Group.Visible = False
        '
        'BioType
        '
        Me.BioType.DataPropertyName = "BioType"
        Me.BioType.HeaderText = "BioType"
        Me.BioType.Name = "BioType"
        Me.BioType.ReadOnly = True
        Me.BioType.Visible = False
        '
        'PalmCount
        '
        Me.PalmCount.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.PalmCount.DataPropertyName = "PalmCount"
        Me.PalmCount.HeaderText = "Palms"
        Me.PalmCount.Name = "PalmCount"
        '
        'cxtn_UserFp
        '
        Me.cxtn_UserFp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DownloadUsersToDBToolStripMenuItem, Me.DeleteToolStripMenuItem, Me.ModifyPrivilegeToolStripMenuItem})
        Me.cxtn_UserFp.Name = "cxtn_UserFp"
        Me.cxtn_UserFp.Size = New System.Drawing.Size(192, 70)
        '
        'DownloadUsersToDBToolStripMenuItem
        '
        Me.DownloadUsersToDBToolStripMenuItem.Name = "DownloadUsersToDBToolStripMenuItem"
        Me.DownloadUsersToDBToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.DownloadUsersToDBToolStripMenuItem.Text = "Download Users to DB"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete Users"
        '
        'ModifyPrivilegeToolStripMenuItem
        '
        Me.ModifyPrivilegeToolStripMenuItem.Name = "ModifyPrivilegeToolStripMenuItem"
        Me.ModifyPrivilegeToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.ModifyPrivilegeToolStripMenuItem.Text = "Set Privilege"
        '
        'lbl_UsersCount
        '
        Me.lbl_UsersCount.AutoSize = True
        Me.lbl_UsersCount.Location = New System.Drawing.Point(373, 266)
        Me.lbl_UsersCount.Name = "lbl_UsersCount"
        Me.lbl_UsersCount.Size = New System.Drawing.Size(72, 13)
        Me.lbl_UsersCount.TabIndex = 30
        Me.lbl_UsersCount.Text = "User Count: 0"
        '
        'lbl_Refresh
        '
        Me.lbl_Refresh.AutoSize = True
        Me.lbl_Refresh.Location = New System.Drawing.Point(5, 287)
        Me.lbl_Refresh.Name = "lbl_Refresh"
        Me.lbl_Refresh.Size = New System.Drawing.Size(44, 13)
        Me.lbl_Refresh.TabIndex = 29
        Me.lbl_Refresh.TabStop = True
        Me.lbl_Refresh.Text = "Refresh"
        '
        'lbl_message
        '
        Me.lbl_message.AutoSize = True
        Me.lbl_message.Location = New System.Drawing.Point(153, 266)
        Me.lbl_message.Name = "lbl_message"
        Me.lbl_message.Size = New System.Drawing.Size(21, 13)
        Me.lbl_message.TabIndex = 33
        Me.lbl_message.Text = "0%"
        Me.lbl_message.Visible = False
        '
        'ProgressBar_Calculate
        '
        Me.ProgressBar_Calculate.Location = New System.Drawing.Point(5, 264)
        Me.ProgressBar_Calculate.Name = "ProgressBar_Calculate"
        Me.ProgressBar_Calculate.Size = New System.Drawing.Size(143, 18)
        Me.ProgressBar_Calculate.TabIndex = 32
        Me.ProgressBar_Calculate.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(3, 308)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(757, 22)
        Me.StatusStrip1.TabIndex = 31
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'SyncToOtherDeviceToolStripMenuItem
        '
        Me.SyncToOtherDeviceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SyncToServerToolStripMenuItem})
        Me.SyncToOtherDeviceToolStripMenuItem.Name = "SyncToOtherDeviceToolStripMenuItem"
        Me.SyncToOtherDeviceToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.SyncToOtherDeviceToolStripMenuItem.Text = "Sync to other device"
        '
        'SyncToServerToolStripMenuItem
        '
        Me.SyncToServerToolStripMenuItem.Name = "SyncToServerToolStripMenuItem"
        Me.SyncToServerToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.SyncToServerToolStripMenuItem.Text = "Sync to Server"
        '
        'DeviceActivationCodeWebService1
        '
        Me.DeviceActivationCodeWebService1.Credentials = Nothing
        Me.DeviceActivationCodeWebService1.Url = "http://activation.example/DeviceActivationCodeWebService.asmx"
        Me.DeviceActivationCodeWebService1.UseDefaultCredentials = False
        '
        'frmDeviceDetails
        '
        Me.AcceptButton = Me.btn_Save
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(771, 359)
        Me.Controls.Add(Me.tab_DeviceUsers)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDeviceDetails"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "  "
        Me.tab_DeviceUsers.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.eDataTransfer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dgEmployeeBiometricDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cxtn_UserFp.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
