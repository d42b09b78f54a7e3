<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMailSettings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMailSettings))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_Password = New System.Windows.Forms.TextBox
        Me.Txt_UserName = New System.Windows.Forms.TextBox
        Me.Txt_Port = New System.Windows.Forms.TextBox
        Me.Chk_EnableSSL = New System.Windows.Forms.CheckBox
        Me.Btn_Close = New System.Windows.Forms.Button
        Me.Btn_Update = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Txt_SmtpHost = New System.Windows.Forms.TextBox
        Me.txt_email = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblSMTPPassword = New System.Windows.Forms.Label
        Me.btn_test = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "SMTP Server"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(225, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(26, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Port"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "User Name"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(24, 103)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Password"
        '
        'txt_Password
        '
        Me.txt_Password.Location = New System.Drawing.Point(85, 99)
        Me.txt_Password.Name = "txt_Password"
        Me.txt_Password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Password.Size = New System.Drawing.Size(137, 20)
        Me.txt_Password.TabIndex = 6
        Me.txt_Password.Text = "xxxxxxxx"
        '
        'Txt_UserName
        '
        Me.Txt_UserName.Location = New System.Drawing.Point(85, 72)
        Me.Txt_UserName.Name = "Txt_UserName"
        Me.Txt_UserName.Size = New System.Drawing.Size(137, 20)
        Me.Txt_UserName.TabIndex = 4
        '
        'Txt_Port
        '
        Me.Txt_Port.Location = New System.Drawing.Point(257, 44)
        Me.Txt_Port.Name = "Txt_Port"
        Me.Txt_Port.Size = New System.Drawing.Size(56, 20)
        Me.Txt_Port.TabIndex = 3
        '
        'Chk_EnableSSL
        '
        Me.Chk_EnableSSL.AutoSize = True
        Me.Chk_EnableSSL.Location = New System.Drawing.Point(228, 74)
        Me.Chk_EnableSSL.Name = "Chk_EnableSSL"
        Me.Chk_EnableSSL.Size = New System.Drawing.Size(82, 17)
        Me.Chk_EnableSSL.TabIndex = 5
        Me.Chk_EnableSSL.Text = "Enable SSL"
        Me.Chk_EnableSSL.UseVisualStyleBackColor = True
        '
        'Btn_Close
        '
        Me.Btn_Close.Location = New System.Drawing.Point(268, 140)
        Me.Btn_Close.Name = "Btn_Close"
        Me.Btn_Close.Size = New System.Drawing.Size(54, 23)
        Me.Btn_Close.TabIndex = 8
        Me.Btn_Close.Text = "Close"
        Me.Btn_Close.UseVisualStyleBackColor = True
        '
        'Btn_Update
        '
        Me.Btn_Update.Location = New System.Drawing.Point(209, 140)
        Me.Btn_Update.Name = "Btn_Update"
        Me.Btn_Update.Size = New System.Drawing.Size(50, 23)
        Me.Btn_Update.TabIndex = 7
        Me.Btn_Update.Text = "Update"
        Me.Btn_Update.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Txt_SmtpHost)
        Me.GroupBox1.Controls.Add(Me.txt_email)
        Me.GroupBox1.Controls.Add(Me.Chk_EnableSSL)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Txt_Port)
        Me.GroupBox1.Controls.Add(Me.Txt_UserName)
        Me.GroupBox1.Controls.Add(Me.txt_Password)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(322, 129)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Txt_SmtpHost
        '
        Me.Txt_SmtpHost.Location = New System.Drawing.Point(85, 46)
        Me.Txt_SmtpHost.Name = "Txt_SmtpHost"
        Me.Txt_SmtpHost.Size = New System.Drawing.Size(137, 20)
        Me.Txt_SmtpHost.TabIndex = 2
        '
        'txt_email
        '
        Me.txt_email.Location = New System.Drawing.Point(84, 19)
        Me.txt_email.Name = "txt_email"
        Me.txt_email.Size = New System.Drawing.Size(231, 20)
        Me.txt_email.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(38, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "eMail Id"
        '
        'lblSMTPPassword
        '
        Me.lblSMTPPassword.AutoSize = True
        Me.lblSMTPPassword.Location = New System.Drawing.Point(4, 124)
        Me.lblSMTPPassword.Name = "lblSMTPPassword"
        Me.lblSMTPPassword.Size = New System.Drawing.Size(0, 13)
        Me.lblSMTPPassword.TabIndex = 8
        Me.lblSMTPPassword.Visible = False
        '
        'btn_test
        '
        Me.btn_test.Location = New System.Drawing.Point(5, 140)
        Me.btn_test.Name = "btn_test"
        Me.btn_test.Size = New System.Drawing.Size(102, 23)
        Me.btn_test.TabIndex = 9
        Me.btn_test.Text = "Send Test Mail"
        Me.btn_test.UseVisualStyleBackColor = True
        '
        'frmMailSettings
        '
        Me.AcceptButton = Me.Btn_Update
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(337, 170)
        Me.Controls.Add(Me.btn_test)
        Me.Controls.Add(Me.lblSMTPPassword)
        Me.Controls.Add(Me.Btn_Update)
        Me.Controls.Add(Me.Btn_Close)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMailSettings"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Mail Settings"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_Password As System.Windows.Forms.TextBox
    Friend WithEvents Txt_UserName As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Port As System.Windows.Forms.TextBox
    Friend WithEvents Chk_EnableSSL As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_Close As System.Windows.Forms.Button
    Friend WithEvents Btn_Update As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_email As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblSMTPPassword As System.Windows.Forms.Label
    Friend WithEvents Txt_SmtpHost As System.Windows.Forms.TextBox
    Friend WithEvents btn_test As System.Windows.Forms.Button
End Class
