<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportUsersFromUSB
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
        Me.chk_Faces = New System.Windows.Forms.CheckBox()
        Me.btn_Download = New System.Windows.Forms.Button()
        Me.lbl_message = New System.Windows.Forms.Label()
        Me.chk_Fingerprints = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmVersion = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chk_Password = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'chk_Faces
        '
        Me.chk_Faces.AutoSize = True
        Me.chk_Faces.Location = New System.Drawing.Point(189, 60)
        Me.chk_Faces.Name = "chk_Faces"
        Me.chk_Faces.Size = New System.Drawing.Size(55, 17)
        Me.chk_Faces.TabIndex = 3
        Me.chk_Faces.Text = "Faces"
        Me.chk_Faces.UseVisualStyleBackColor = True
        Me.chk_Faces.Visible = False
        '
        'btn_Download
        '
        Me.btn_Download.Location = New System.Drawing.Point(90, 95)
        Me.btn_Download.Name = "btn_Download"
        Me.btn_Download.Size = New System.Drawing.Size(104, 23)
        Me.btn_Download.TabIndex = 40
        Me.btn_Download.Text = "Import From USB"
        Me.btn_Download.UseVisualStyleBackColor = True
        '
        'lbl_message
        '
        Me.lbl_message.AutoSize = True
        Me.lbl_message.Location = New System.Drawing.Point(251, 152)
        Me.lbl_message.Name = "lbl_message"
        Me.lbl_message.Size = New System.Drawing.Size(0, 13)
        Me.lbl_message.TabIndex = 43
        Me.lbl_message.Visible = False
        '
        'chk_Fingerprints
        '
        Me.chk_Fingerprints.AutoSize = True
        Me.chk_Fingerprints.Location = New System.Drawing.Point(94, 22)
        Me.chk_Fingerprints.Name = "chk_Fingerprints"
        Me.chk_Fingerprints.Size = New System.Drawing.Size(80, 17)
        Me.chk_Fingerprints.TabIndex = 2
        Me.chk_Fingerprints.Text = "Fingerprints"
        Me.chk_Fingerprints.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmVersion)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.chk_Faces)
        Me.GroupBox1.Controls.Add(Me.chk_Fingerprints)
        Me.GroupBox1.Controls.Add(Me.chk_Password)
        Me.GroupBox1.Location = New System.Drawing.Point(23, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(348, 65)
        Me.GroupBox1.TabIndex = 41
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Select "
        '
        'cmVersion
        '
        Me.cmVersion.FormattingEnabled = True
        Me.cmVersion.Items.AddRange(New Object() {"9", "10"})
        Me.cmVersion.Location = New System.Drawing.Point(247, 20)
        Me.cmVersion.Name = "cmVersion"
        Me.cmVersion.Size = New System.Drawing.Size(54, 21)
        Me.cmVersion.TabIndex = 57
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(180, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(61, 13)
        Me.Label8.TabIndex = 56
        Me.Label8.Text = "FP Version:"
        '
        'chk_Password
        '
        Me.chk_Password.AutoSize = True
        Me.chk_Password.Checked = True
        Me.chk_Password.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Password.Enabled = False
        Me.chk_Password.Location = New System.Drawing.Point(22, 22)
        Me.chk_Password.Name = "chk_Password"
        Me.chk_Password.Size = New System.Drawing.Size(66, 17)
        Me.chk_Password.TabIndex = 0
        Me.chk_Password.Text = "UserInfo"
        Me.chk_Password.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(210, 95)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(59, 23)
        Me.Button1.TabIndex = 44
        Me.Button1.Text = "Close"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'frmImportUsersFromUSB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(390, 129)
        Me.Controls.Add(Me.btn_Download)
        Me.Controls.Add(Me.lbl_message)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button1)
        Me.Name = "frmImportUsersFromUSB"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import Users From Users"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chk_Faces As CheckBox
    Friend WithEvents btn_Download As Button
    Friend WithEvents lbl_message As Label
    Friend WithEvents chk_Fingerprints As CheckBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents chk_Password As CheckBox
    Friend WithEvents Button1 As Button
    Friend WithEvents cmVersion As ComboBox
    Friend WithEvents Label8 As Label
End Class
