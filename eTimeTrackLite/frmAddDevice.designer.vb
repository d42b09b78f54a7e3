<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddDevice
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.drp_FaceDeviceType = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txt_DeviceActivationCode = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.drp_DeviceLocation = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.rbtn_Access = New System.Windows.Forms.RadioButton
        Me.rbtn_Canteen = New System.Windows.Forms.RadioButton
        Me.rbtn_Attendance = New System.Windows.Forms.RadioButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.txt_CommKey = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.drp_ComPort = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.drp_DeviceDiretion = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.drp_ConnectionType = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt_SerialNo = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt_IpAddress = New System.Windows.Forms.TextBox
        Me.txt_DeviceShortName = New System.Windows.Forms.TextBox
        Me.txt_DeviceFName = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.lbl_IpAddressOrBaudRate = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.drp_BaudRate = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.btn_Close = New System.Windows.Forms.Button
        Me.btn_Save = New System.Windows.Forms.Button
        Me.btn_TestConnection = New System.Windows.Forms.Button
        Me.DeviceActivationCodeWebService1 = New eTimeTrackLiteLibrary.DeviceActivationReference.DeviceActivationCodeWebService
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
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
        Me.GroupBox1.Controls.Add(Me.txt_CommKey)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.drp_ComPort)
        Me.GroupBox1.Controls.Add(Me.Label7)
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
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(3, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(519, 202)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'drp_FaceDeviceType
        '
        Me.drp_FaceDeviceType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_FaceDeviceType.FormattingEnabled = True
        Me.drp_FaceDeviceType.Items.AddRange(New Object() {"Normal", "FaceTMP"})
        Me.drp_FaceDeviceType.Location = New System.Drawing.Point(106, 153)
        Me.drp_FaceDeviceType.Name = "drp_FaceDeviceType"
        Me.drp_FaceDeviceType.Size = New System.Drawing.Size(148, 21)
        Me.drp_FaceDeviceType.TabIndex = 39
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(5, 157)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(95, 13)
        Me.Label12.TabIndex = 40
        Me.Label12.Text = "Face Device Type"
        '
        'txt_DeviceActivationCode
        '
        Me.txt_DeviceActivationCode.Location = New System.Drawing.Point(319, 181)
        Me.txt_DeviceActivationCode.Name = "txt_DeviceActivationCode"
        Me.txt_DeviceActivationCode.Size = New System.Drawing.Size(148, 20)
        Me.txt_DeviceActivationCode.TabIndex = 37
        Me.txt_DeviceActivationCode.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(217, 184)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(97, 13)
        Me.Label11.TabIndex = 38
        Me.Label11.Text = "Activation Code"
        Me.Label11.Visible = False
        '
        'drp_DeviceLocation
        '
        Me.drp_DeviceLocation.FormattingEnabled = True
        Me.drp_DeviceLocation.Location = New System.Drawing.Point(349, 77)
        Me.drp_DeviceLocation.Name = "drp_DeviceLocation"
        Me.drp_DeviceLocation.Size = New System.Drawing.Size(148, 21)
        Me.drp_DeviceLocation.TabIndex = 35
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(261, 76)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(85, 13)
        Me.Label10.TabIndex = 36
        Me.Label10.Text = "Device Location"
        '
        'rbtn_Access
        '
        Me.rbtn_Access.AutoSize = True
        Me.rbtn_Access.Location = New System.Drawing.Point(346, 103)
        Me.rbtn_Access.Name = "rbtn_Access"
        Me.rbtn_Access.Size = New System.Drawing.Size(84, 17)
        Me.rbtn_Access.TabIndex = 24
        Me.rbtn_Access.TabStop = True
        Me.rbtn_Access.Text = "Access Only"
        Me.rbtn_Access.UseVisualStyleBackColor = True
        '
        'rbtn_Canteen
        '
        Me.rbtn_Canteen.AutoSize = True
        Me.rbtn_Canteen.Location = New System.Drawing.Point(237, 103)
        Me.rbtn_Canteen.Name = "rbtn_Canteen"
        Me.rbtn_Canteen.Size = New System.Drawing.Size(103, 17)
        Me.rbtn_Canteen.TabIndex = 23
        Me.rbtn_Canteen.TabStop = True
        Me.rbtn_Canteen.Text = "Canteen Reader"
        Me.rbtn_Canteen.UseVisualStyleBackColor = True
        '
        'rbtn_Attendance
        '
        Me.rbtn_Attendance.AutoSize = True
        Me.rbtn_Attendance.Checked = True
        Me.rbtn_Attendance.Location = New System.Drawing.Point(105, 103)
        Me.rbtn_Attendance.Name = "rbtn_Attendance"
        Me.rbtn_Attendance.Size = New System.Drawing.Size(127, 17)
        Me.rbtn_Attendance.TabIndex = 22
        Me.rbtn_Attendance.TabStop = True
        Me.rbtn_Attendance.Text = "Attendance + Access"
        Me.rbtn_Attendance.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(21, 102)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(79, 13)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Device Type"
        '
        'txt_CommKey
        '
        Me.txt_CommKey.Location = New System.Drawing.Point(349, 128)
        Me.txt_CommKey.Name = "txt_CommKey"
        Me.txt_CommKey.Size = New System.Drawing.Size(148, 20)
        Me.txt_CommKey.TabIndex = 20
        Me.txt_CommKey.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(289, 131)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 13)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Comm Key"
        '
        'drp_ComPort
        '
        Me.drp_ComPort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_ComPort.FormattingEnabled = True
        Me.drp_ComPort.Location = New System.Drawing.Point(55, 184)
        Me.drp_ComPort.Name = "drp_ComPort"
        Me.drp_ComPort.Size = New System.Drawing.Size(149, 21)
        Me.drp_ComPort.TabIndex = 16
        Me.drp_ComPort.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(2, 188)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 13)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Com Port"
        Me.Label7.Visible = False
        '
        'drp_DeviceDiretion
        '
        Me.drp_DeviceDiretion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_DeviceDiretion.FormattingEnabled = True
        Me.drp_DeviceDiretion.Location = New System.Drawing.Point(349, 47)
        Me.drp_DeviceDiretion.Name = "drp_DeviceDiretion"
        Me.drp_DeviceDiretion.Size = New System.Drawing.Size(148, 21)
        Me.drp_DeviceDiretion.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(261, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Device Direction"
        '
        'drp_ConnectionType
        '
        Me.drp_ConnectionType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_ConnectionType.FormattingEnabled = True
        Me.drp_ConnectionType.Location = New System.Drawing.Point(103, 74)
        Me.drp_ConnectionType.Name = "drp_ConnectionType"
        Me.drp_ConnectionType.Size = New System.Drawing.Size(148, 21)
        Me.drp_ConnectionType.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Connection Type"
        '
        'txt_SerialNo
        '
        Me.txt_SerialNo.Location = New System.Drawing.Point(103, 46)
        Me.txt_SerialNo.Name = "txt_SerialNo"
        Me.txt_SerialNo.Size = New System.Drawing.Size(148, 20)
        Me.txt_SerialNo.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Serial Number"
        '
        'txt_IpAddress
        '
        Me.txt_IpAddress.Location = New System.Drawing.Point(105, 128)
        Me.txt_IpAddress.Name = "txt_IpAddress"
        Me.txt_IpAddress.Size = New System.Drawing.Size(148, 20)
        Me.txt_IpAddress.TabIndex = 6
        '
        'txt_DeviceShortName
        '
        Me.txt_DeviceShortName.Location = New System.Drawing.Point(349, 18)
        Me.txt_DeviceShortName.Name = "txt_DeviceShortName"
        Me.txt_DeviceShortName.Size = New System.Drawing.Size(148, 20)
        Me.txt_DeviceShortName.TabIndex = 2
        '
        'txt_DeviceFName
        '
        Me.txt_DeviceFName.Location = New System.Drawing.Point(103, 18)
        Me.txt_DeviceFName.Name = "txt_DeviceFName"
        Me.txt_DeviceFName.Size = New System.Drawing.Size(148, 20)
        Me.txt_DeviceFName.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(273, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Short Name"
        '
        'lbl_IpAddressOrBaudRate
        '
        Me.lbl_IpAddressOrBaudRate.AutoSize = True
        Me.lbl_IpAddressOrBaudRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_IpAddressOrBaudRate.Location = New System.Drawing.Point(32, 129)
        Me.lbl_IpAddressOrBaudRate.Name = "lbl_IpAddressOrBaudRate"
        Me.lbl_IpAddressOrBaudRate.Size = New System.Drawing.Size(68, 13)
        Me.lbl_IpAddressOrBaudRate.TabIndex = 1
        Me.lbl_IpAddressOrBaudRate.Text = "IP Address"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Device Name"
        '
        'drp_BaudRate
        '
        Me.drp_BaudRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_BaudRate.FormattingEnabled = True
        Me.drp_BaudRate.Location = New System.Drawing.Point(75, 214)
        Me.drp_BaudRate.Name = "drp_BaudRate"
        Me.drp_BaudRate.Size = New System.Drawing.Size(125, 21)
        Me.drp_BaudRate.TabIndex = 7
        Me.drp_BaudRate.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(14, 216)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Baud Rate"
        Me.Label6.Visible = False
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(435, 209)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 10
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btn_Save
        '
        Me.btn_Save.Location = New System.Drawing.Point(353, 209)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(75, 23)
        Me.btn_Save.TabIndex = 9
        Me.btn_Save.Text = "Save"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'btn_TestConnection
        '
        Me.btn_TestConnection.Location = New System.Drawing.Point(239, 209)
        Me.btn_TestConnection.Name = "btn_TestConnection"
        Me.btn_TestConnection.Size = New System.Drawing.Size(108, 23)
        Me.btn_TestConnection.TabIndex = 8
        Me.btn_TestConnection.Text = "Test Connection"
        Me.btn_TestConnection.UseVisualStyleBackColor = True
        '
        'DeviceActivationCodeWebService1
        '
        Me.DeviceActivationCodeWebService1.Credentials = Nothing
        Me.DeviceActivationCodeWebService1.Url = "http://activation.example/DeviceActivationCodeWebService.asmx"
        Me.DeviceActivationCodeWebService1.UseDefaultCredentials = False
        '
        'frmAddDevice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(532, 242)
        Me.Controls.Add(Me.btn_TestConnection)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.drp_BaudRate)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GroupBox1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddDevice"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Device"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents drp_ComPort As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents drp_BaudRate As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents drp_DeviceDiretion As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents drp_ConnectionType As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_SerialNo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_IpAddress As System.Windows.Forms.TextBox
    Friend WithEvents txt_DeviceShortName As System.Windows.Forms.TextBox
    Friend WithEvents txt_DeviceFName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl_IpAddressOrBaudRate As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents btn_TestConnection As System.Windows.Forms.Button
    Friend WithEvents txt_CommKey As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents rbtn_Access As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_Canteen As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_Attendance As System.Windows.Forms.RadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents drp_DeviceLocation As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txt_DeviceActivationCode As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents drp_FaceDeviceType As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents DeviceActivationCodeWebService1 As eTimeTrackLiteLibrary.DeviceActivationReference.DeviceActivationCodeWebService
End Class
