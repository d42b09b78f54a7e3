<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_MailSettings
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
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.NUD_DeviceStatus = New System.Windows.Forms.NumericUpDown()
        Me.Chk_LogCountStatusMail = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NUD_LogRecordCount = New System.Windows.Forms.NumericUpDown()
        Me.chk_DeviceStatusMail = New System.Windows.Forms.CheckBox()
        Me.Msk_Txt_LogRecordCount = New System.Windows.Forms.MaskedTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_ToMail = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.Btn_Close = New System.Windows.Forms.Button()
        Me.btn_SendTestMail = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.NUD_DeviceStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_LogRecordCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Location = New System.Drawing.Point(3, -3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(546, 158)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txt_ToMail)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.NUD_DeviceStatus)
        Me.GroupBox3.Controls.Add(Me.Chk_LogCountStatusMail)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.NUD_LogRecordCount)
        Me.GroupBox3.Controls.Add(Me.chk_DeviceStatusMail)
        Me.GroupBox3.Controls.Add(Me.Msk_Txt_LogRecordCount)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Location = New System.Drawing.Point(10, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(526, 131)
        Me.GroupBox3.TabIndex = 17
        Me.GroupBox3.TabStop = False
        '
        'NUD_DeviceStatus
        '
        Me.NUD_DeviceStatus.Location = New System.Drawing.Point(254, 13)
        Me.NUD_DeviceStatus.Name = "NUD_DeviceStatus"
        Me.NUD_DeviceStatus.Size = New System.Drawing.Size(65, 20)
        Me.NUD_DeviceStatus.TabIndex = 4
        '
        'Chk_LogCountStatusMail
        '
        Me.Chk_LogCountStatusMail.AutoSize = True
        Me.Chk_LogCountStatusMail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_LogCountStatusMail.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Chk_LogCountStatusMail.Location = New System.Drawing.Point(16, 49)
        Me.Chk_LogCountStatusMail.Name = "Chk_LogCountStatusMail"
        Me.Chk_LogCountStatusMail.Size = New System.Drawing.Size(147, 17)
        Me.Chk_LogCountStatusMail.TabIndex = 0
        Me.Chk_LogCountStatusMail.Text = "Send Mail after every"
        Me.Chk_LogCountStatusMail.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label2.Location = New System.Drawing.Point(325, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Hours"
        '
        'NUD_LogRecordCount
        '
        Me.NUD_LogRecordCount.Location = New System.Drawing.Point(169, 48)
        Me.NUD_LogRecordCount.Name = "NUD_LogRecordCount"
        Me.NUD_LogRecordCount.Size = New System.Drawing.Size(65, 20)
        Me.NUD_LogRecordCount.TabIndex = 1
        '
        'chk_DeviceStatusMail
        '
        Me.chk_DeviceStatusMail.AutoSize = True
        Me.chk_DeviceStatusMail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_DeviceStatusMail.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.chk_DeviceStatusMail.Location = New System.Drawing.Point(17, 15)
        Me.chk_DeviceStatusMail.Name = "chk_DeviceStatusMail"
        Me.chk_DeviceStatusMail.Size = New System.Drawing.Size(235, 17)
        Me.chk_DeviceStatusMail.TabIndex = 1
        Me.chk_DeviceStatusMail.Text = "Send Device Status Mail after every "
        Me.chk_DeviceStatusMail.UseVisualStyleBackColor = True
        '
        'Msk_Txt_LogRecordCount
        '
        Me.Msk_Txt_LogRecordCount.Location = New System.Drawing.Point(440, 50)
        Me.Msk_Txt_LogRecordCount.Mask = "00000"
        Me.Msk_Txt_LogRecordCount.Name = "Msk_Txt_LogRecordCount"
        Me.Msk_Txt_LogRecordCount.Size = New System.Drawing.Size(56, 20)
        Me.Msk_Txt_LogRecordCount.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label1.Location = New System.Drawing.Point(241, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(193, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Hours when logs in device reach"
        '
        'txt_ToMail
        '
        Me.txt_ToMail.Location = New System.Drawing.Point(95, 94)
        Me.txt_ToMail.Name = "txt_ToMail"
        Me.txt_ToMail.Size = New System.Drawing.Size(401, 20)
        Me.txt_ToMail.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label5.Location = New System.Drawing.Point(13, 95)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "To Email"
        '
        'btn_Save
        '
        Me.btn_Save.Location = New System.Drawing.Point(383, 161)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(75, 23)
        Me.btn_Save.TabIndex = 1
        Me.btn_Save.Text = "Save"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'Btn_Close
        '
        Me.Btn_Close.Location = New System.Drawing.Point(464, 161)
        Me.Btn_Close.Name = "Btn_Close"
        Me.Btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Close.TabIndex = 2
        Me.Btn_Close.Text = "Close"
        Me.Btn_Close.UseVisualStyleBackColor = True
        '
        'btn_SendTestMail
        '
        Me.btn_SendTestMail.Location = New System.Drawing.Point(271, 161)
        Me.btn_SendTestMail.Name = "btn_SendTestMail"
        Me.btn_SendTestMail.Size = New System.Drawing.Size(104, 23)
        Me.btn_SendTestMail.TabIndex = 3
        Me.btn_SendTestMail.Text = "Send Test Mail"
        Me.btn_SendTestMail.UseVisualStyleBackColor = True
        '
        'Frm_MailSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(553, 192)
        Me.Controls.Add(Me.btn_SendTestMail)
        Me.Controls.Add(Me.Btn_Close)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_MailSettings"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mail Settings"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.NUD_DeviceStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_LogRecordCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_LogCountStatusMail As System.Windows.Forms.CheckBox
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents Btn_Close As System.Windows.Forms.Button
    Friend WithEvents NUD_LogRecordCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chk_DeviceStatusMail As System.Windows.Forms.CheckBox
    Friend WithEvents Msk_Txt_LogRecordCount As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NUD_DeviceStatus As System.Windows.Forms.NumericUpDown
    Friend WithEvents txt_ToMail As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btn_SendTestMail As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
End Class
