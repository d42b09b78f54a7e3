<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmViewDeviceStatus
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
        Me.lbl_FaceCount = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lbl_PwdUserCount = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lbl_AttLogsCount = New System.Windows.Forms.Label
        Me.lbl_AdminCount = New System.Windows.Forms.Label
        Me.lbl_UsersCount = New System.Windows.Forms.Label
        Me.lbl_FpCounts = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl_PalmUserCount = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbl_PalmUserCount)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.lbl_FaceCount)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.lbl_PwdUserCount)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.lbl_AttLogsCount)
        Me.GroupBox1.Controls.Add(Me.lbl_AdminCount)
        Me.GroupBox1.Controls.Add(Me.lbl_UsersCount)
        Me.GroupBox1.Controls.Add(Me.lbl_FpCounts)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(278, 213)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Device Status"
        '
        'lbl_FaceCount
        '
        Me.lbl_FaceCount.AutoSize = True
        Me.lbl_FaceCount.Location = New System.Drawing.Point(149, 71)
        Me.lbl_FaceCount.Name = "lbl_FaceCount"
        Me.lbl_FaceCount.Size = New System.Drawing.Size(62, 13)
        Me.lbl_FaceCount.TabIndex = 16
        Me.lbl_FaceCount.Text = "Face Count"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(72, 70)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 13)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Face Count"
        '
        'lbl_PwdUserCount
        '
        Me.lbl_PwdUserCount.AutoSize = True
        Me.lbl_PwdUserCount.Location = New System.Drawing.Point(149, 152)
        Me.lbl_PwdUserCount.Name = "lbl_PwdUserCount"
        Me.lbl_PwdUserCount.Size = New System.Drawing.Size(84, 13)
        Me.lbl_PwdUserCount.TabIndex = 14
        Me.lbl_PwdUserCount.Text = "Pwd User Count"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(68, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Users Count"
        '
        'lbl_AttLogsCount
        '
        Me.lbl_AttLogsCount.AutoSize = True
        Me.lbl_AttLogsCount.Location = New System.Drawing.Point(149, 98)
        Me.lbl_AttLogsCount.Name = "lbl_AttLogsCount"
        Me.lbl_AttLogsCount.Size = New System.Drawing.Size(77, 13)
        Me.lbl_AttLogsCount.TabIndex = 11
        Me.lbl_AttLogsCount.Text = "Att Logs Count"
        '
        'lbl_AdminCount
        '
        Me.lbl_AdminCount.AutoSize = True
        Me.lbl_AdminCount.Location = New System.Drawing.Point(149, 125)
        Me.lbl_AdminCount.Name = "lbl_AdminCount"
        Me.lbl_AdminCount.Size = New System.Drawing.Size(67, 13)
        Me.lbl_AdminCount.TabIndex = 10
        Me.lbl_AdminCount.Text = "Admin Count"
        '
        'lbl_UsersCount
        '
        Me.lbl_UsersCount.AutoSize = True
        Me.lbl_UsersCount.Location = New System.Drawing.Point(149, 17)
        Me.lbl_UsersCount.Name = "lbl_UsersCount"
        Me.lbl_UsersCount.Size = New System.Drawing.Size(60, 13)
        Me.lbl_UsersCount.TabIndex = 9
        Me.lbl_UsersCount.Text = "User Count"
        '
        'lbl_FpCounts
        '
        Me.lbl_FpCounts.AutoSize = True
        Me.lbl_FpCounts.Location = New System.Drawing.Point(149, 44)
        Me.lbl_FpCounts.Name = "lbl_FpCounts"
        Me.lbl_FpCounts.Size = New System.Drawing.Size(51, 13)
        Me.lbl_FpCounts.TabIndex = 8
        Me.lbl_FpCounts.Text = "FP Count"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 151)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Password User Count"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(70, 124)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "AdminCount"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 97)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(140, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Attendance Logs Count"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(35, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Finger Print Count"
        '
        'lbl_PalmUserCount
        '
        Me.lbl_PalmUserCount.AutoSize = True
        Me.lbl_PalmUserCount.Location = New System.Drawing.Point(150, 185)
        Me.lbl_PalmUserCount.Name = "lbl_PalmUserCount"
        Me.lbl_PalmUserCount.Size = New System.Drawing.Size(83, 13)
        Me.lbl_PalmUserCount.TabIndex = 18
        Me.lbl_PalmUserCount.Text = "PalmUser Count"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(72, 185)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Palm Count"
        '
        'frmViewDeviceStatus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(296, 230)
        Me.Controls.Add(Me.GroupBox1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmViewDeviceStatus"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "View Device Status"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_AttLogsCount As System.Windows.Forms.Label
    Friend WithEvents lbl_AdminCount As System.Windows.Forms.Label
    Friend WithEvents lbl_UsersCount As System.Windows.Forms.Label
    Friend WithEvents lbl_FpCounts As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbl_PwdUserCount As System.Windows.Forms.Label
    Friend WithEvents lbl_FaceCount As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl_PalmUserCount As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
