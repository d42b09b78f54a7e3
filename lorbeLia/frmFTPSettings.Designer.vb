<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFTPSettings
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
        Me.grp_FTPDetails = New System.Windows.Forms.GroupBox
        Me.txt_FTPAttLogsDirectory = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Chk_IsFTPUpload = New System.Windows.Forms.CheckBox
        Me.txt_FTPDeviceLogsDirectory = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt_UserName = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_Password = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt_HostName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btn_Save = New System.Windows.Forms.Button
        Me.btn_Close = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.chk_IsProxyEnable = New System.Windows.Forms.CheckBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txt_ProxyUserName = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txt_ProxyPassword = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txt_ProxyAddress = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.btn_TestFTP = New System.Windows.Forms.Button
        Me.grp_FTPDetails.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grp_FTPDetails
        '
        Me.grp_FTPDetails.Controls.Add(Me.txt_FTPAttLogsDirectory)
        Me.grp_FTPDetails.Controls.Add(Me.Label5)
        Me.grp_FTPDetails.Controls.Add(Me.Chk_IsFTPUpload)
        Me.grp_FTPDetails.Controls.Add(Me.txt_FTPDeviceLogsDirectory)
        Me.grp_FTPDetails.Controls.Add(Me.Label3)
        Me.grp_FTPDetails.Controls.Add(Me.txt_UserName)
        Me.grp_FTPDetails.Controls.Add(Me.Label4)
        Me.grp_FTPDetails.Controls.Add(Me.txt_Password)
        Me.grp_FTPDetails.Controls.Add(Me.Label2)
        Me.grp_FTPDetails.Controls.Add(Me.txt_HostName)
        Me.grp_FTPDetails.Controls.Add(Me.Label1)
        Me.grp_FTPDetails.Location = New System.Drawing.Point(4, 128)
        Me.grp_FTPDetails.Name = "grp_FTPDetails"
        Me.grp_FTPDetails.Size = New System.Drawing.Size(372, 185)
        Me.grp_FTPDetails.TabIndex = 0
        Me.grp_FTPDetails.TabStop = False
        Me.grp_FTPDetails.Text = "                        "
        '
        'txt_FTPAttLogsDirectory
        '
        Me.txt_FTPAttLogsDirectory.Enabled = False
        Me.txt_FTPAttLogsDirectory.Location = New System.Drawing.Point(140, 150)
        Me.txt_FTPAttLogsDirectory.Name = "txt_FTPAttLogsDirectory"
        Me.txt_FTPAttLogsDirectory.Size = New System.Drawing.Size(218, 20)
        Me.txt_FTPAttLogsDirectory.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 153)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(133, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Attendance Logs Directory"
        '
        'Chk_IsFTPUpload
        '
        Me.Chk_IsFTPUpload.AutoSize = True
        Me.Chk_IsFTPUpload.Location = New System.Drawing.Point(12, 1)
        Me.Chk_IsFTPUpload.Name = "Chk_IsFTPUpload"
        Me.Chk_IsFTPUpload.Size = New System.Drawing.Size(83, 17)
        Me.Chk_IsFTPUpload.TabIndex = 10
        Me.Chk_IsFTPUpload.Text = "FTP Upload"
        Me.Chk_IsFTPUpload.UseVisualStyleBackColor = True
        '
        'txt_FTPDeviceLogsDirectory
        '
        Me.txt_FTPDeviceLogsDirectory.Enabled = False
        Me.txt_FTPDeviceLogsDirectory.Location = New System.Drawing.Point(140, 118)
        Me.txt_FTPDeviceLogsDirectory.Name = "txt_FTPDeviceLogsDirectory"
        Me.txt_FTPDeviceLogsDirectory.Size = New System.Drawing.Size(218, 20)
        Me.txt_FTPDeviceLogsDirectory.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 121)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = " Device Logs Directory"
        '
        'txt_UserName
        '
        Me.txt_UserName.Enabled = False
        Me.txt_UserName.Location = New System.Drawing.Point(140, 54)
        Me.txt_UserName.Name = "txt_UserName"
        Me.txt_UserName.Size = New System.Drawing.Size(218, 20)
        Me.txt_UserName.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(77, 57)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "User Name"
        '
        'txt_Password
        '
        Me.txt_Password.Enabled = False
        Me.txt_Password.Location = New System.Drawing.Point(140, 86)
        Me.txt_Password.Name = "txt_Password"
        Me.txt_Password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Password.Size = New System.Drawing.Size(218, 20)
        Me.txt_Password.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(84, 89)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Password"
        '
        'txt_HostName
        '
        Me.txt_HostName.Enabled = False
        Me.txt_HostName.Location = New System.Drawing.Point(140, 22)
        Me.txt_HostName.Name = "txt_HostName"
        Me.txt_HostName.Size = New System.Drawing.Size(218, 20)
        Me.txt_HostName.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(77, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Host Name"
        '
        'btn_Save
        '
        Me.btn_Save.Location = New System.Drawing.Point(215, 319)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(75, 23)
        Me.btn_Save.TabIndex = 6
        Me.btn_Save.Text = "Save"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(296, 318)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 7
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.chk_IsProxyEnable)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txt_ProxyUserName)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txt_ProxyPassword)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txt_ProxyAddress)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(363, 116)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "                 "
        '
        'TextBox1
        '
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(140, 150)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(187, 20)
        Me.TextBox1.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 153)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(133, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Attendance Logs Directory"
        '
        'chk_IsProxyEnable
        '
        Me.chk_IsProxyEnable.AutoSize = True
        Me.chk_IsProxyEnable.Location = New System.Drawing.Point(12, 0)
        Me.chk_IsProxyEnable.Name = "chk_IsProxyEnable"
        Me.chk_IsProxyEnable.Size = New System.Drawing.Size(52, 17)
        Me.chk_IsProxyEnable.TabIndex = 10
        Me.chk_IsProxyEnable.Text = "Proxy"
        Me.chk_IsProxyEnable.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Enabled = False
        Me.TextBox2.Location = New System.Drawing.Point(140, 118)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(187, 20)
        Me.TextBox2.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(22, 121)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(115, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = " Device Logs Directory"
        '
        'txt_ProxyUserName
        '
        Me.txt_ProxyUserName.Enabled = False
        Me.txt_ProxyUserName.Location = New System.Drawing.Point(140, 54)
        Me.txt_ProxyUserName.Name = "txt_ProxyUserName"
        Me.txt_ProxyUserName.Size = New System.Drawing.Size(218, 20)
        Me.txt_ProxyUserName.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(48, 57)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(89, 13)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Proxy User Name"
        '
        'txt_ProxyPassword
        '
        Me.txt_ProxyPassword.Enabled = False
        Me.txt_ProxyPassword.Location = New System.Drawing.Point(140, 86)
        Me.txt_ProxyPassword.Name = "txt_ProxyPassword"
        Me.txt_ProxyPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_ProxyPassword.Size = New System.Drawing.Size(218, 20)
        Me.txt_ProxyPassword.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(55, 89)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Proxy Password"
        '
        'txt_ProxyAddress
        '
        Me.txt_ProxyAddress.Enabled = False
        Me.txt_ProxyAddress.Location = New System.Drawing.Point(140, 22)
        Me.txt_ProxyAddress.Name = "txt_ProxyAddress"
        Me.txt_ProxyAddress.Size = New System.Drawing.Size(218, 20)
        Me.txt_ProxyAddress.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(63, 25)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(74, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Proxy Address"
        '
        'btn_TestFTP
        '
        Me.btn_TestFTP.Location = New System.Drawing.Point(4, 319)
        Me.btn_TestFTP.Name = "btn_TestFTP"
        Me.btn_TestFTP.Size = New System.Drawing.Size(106, 23)
        Me.btn_TestFTP.TabIndex = 9
        Me.btn_TestFTP.Text = "Test Connection"
        Me.btn_TestFTP.UseVisualStyleBackColor = True
        Me.btn_TestFTP.Visible = False
        '
        'frmFTPSettings
        '
        Me.AcceptButton = Me.btn_Save
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(379, 349)
        Me.Controls.Add(Me.btn_TestFTP)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.grp_FTPDetails)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFTPSettings"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FTP Details"
        Me.grp_FTPDetails.ResumeLayout(False)
        Me.grp_FTPDetails.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grp_FTPDetails As System.Windows.Forms.GroupBox
    Friend WithEvents txt_FTPDeviceLogsDirectory As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_UserName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_Password As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_HostName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Chk_IsFTPUpload As System.Windows.Forms.CheckBox
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents txt_FTPAttLogsDirectory As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chk_IsProxyEnable As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_ProxyUserName As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_ProxyPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_ProxyAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btn_TestFTP As System.Windows.Forms.Button
End Class
