<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUploadUserFIDAndCardDetailsToDevice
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
        Me.chk_FP10 = New System.Windows.Forms.CheckBox
        Me.chk_FP9 = New System.Windows.Forms.CheckBox
        Me.chk_FP8 = New System.Windows.Forms.CheckBox
        Me.chk_FP7 = New System.Windows.Forms.CheckBox
        Me.chk_FP6 = New System.Windows.Forms.CheckBox
        Me.CHK_FP5 = New System.Windows.Forms.CheckBox
        Me.CHK_FP4 = New System.Windows.Forms.CheckBox
        Me.CHK_FP3 = New System.Windows.Forms.CheckBox
        Me.chk_FP2 = New System.Windows.Forms.CheckBox
        Me.chk_FP1 = New System.Windows.Forms.CheckBox
        Me.chk_IsRegisterRFID = New System.Windows.Forms.CheckBox
        Me.chk_DelExistiningFID = New System.Windows.Forms.CheckBox
        Me.drp_Device = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btn_Save = New System.Windows.Forms.Button
        Me.btn_Close = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chk_FP10)
        Me.GroupBox1.Controls.Add(Me.chk_FP9)
        Me.GroupBox1.Controls.Add(Me.chk_FP8)
        Me.GroupBox1.Controls.Add(Me.chk_FP7)
        Me.GroupBox1.Controls.Add(Me.chk_FP6)
        Me.GroupBox1.Controls.Add(Me.CHK_FP5)
        Me.GroupBox1.Controls.Add(Me.CHK_FP4)
        Me.GroupBox1.Controls.Add(Me.CHK_FP3)
        Me.GroupBox1.Controls.Add(Me.chk_FP2)
        Me.GroupBox1.Controls.Add(Me.chk_FP1)
        Me.GroupBox1.Controls.Add(Me.chk_IsRegisterRFID)
        Me.GroupBox1.Controls.Add(Me.chk_DelExistiningFID)
        Me.GroupBox1.Controls.Add(Me.drp_Device)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(364, 190)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'chk_FP10
        '
        Me.chk_FP10.AutoSize = True
        Me.chk_FP10.Location = New System.Drawing.Point(291, 96)
        Me.chk_FP10.Name = "chk_FP10"
        Me.chk_FP10.Size = New System.Drawing.Size(51, 17)
        Me.chk_FP10.TabIndex = 11
        Me.chk_FP10.Text = "FP10"
        Me.chk_FP10.UseVisualStyleBackColor = True
        '
        'chk_FP9
        '
        Me.chk_FP9.AutoSize = True
        Me.chk_FP9.Location = New System.Drawing.Point(221, 96)
        Me.chk_FP9.Name = "chk_FP9"
        Me.chk_FP9.Size = New System.Drawing.Size(45, 17)
        Me.chk_FP9.TabIndex = 10
        Me.chk_FP9.Text = "FP9"
        Me.chk_FP9.UseVisualStyleBackColor = True
        '
        'chk_FP8
        '
        Me.chk_FP8.AutoSize = True
        Me.chk_FP8.Location = New System.Drawing.Point(151, 96)
        Me.chk_FP8.Name = "chk_FP8"
        Me.chk_FP8.Size = New System.Drawing.Size(45, 17)
        Me.chk_FP8.TabIndex = 9
        Me.chk_FP8.Text = "FP8"
        Me.chk_FP8.UseVisualStyleBackColor = True
        '
        'chk_FP7
        '
        Me.chk_FP7.AutoSize = True
        Me.chk_FP7.Location = New System.Drawing.Point(81, 96)
        Me.chk_FP7.Name = "chk_FP7"
        Me.chk_FP7.Size = New System.Drawing.Size(45, 17)
        Me.chk_FP7.TabIndex = 8
        Me.chk_FP7.Text = "FP7"
        Me.chk_FP7.UseVisualStyleBackColor = True
        '
        'chk_FP6
        '
        Me.chk_FP6.AutoSize = True
        Me.chk_FP6.Location = New System.Drawing.Point(11, 96)
        Me.chk_FP6.Name = "chk_FP6"
        Me.chk_FP6.Size = New System.Drawing.Size(45, 17)
        Me.chk_FP6.TabIndex = 7
        Me.chk_FP6.Text = "FP6"
        Me.chk_FP6.UseVisualStyleBackColor = True
        '
        'CHK_FP5
        '
        Me.CHK_FP5.AutoSize = True
        Me.CHK_FP5.Location = New System.Drawing.Point(291, 70)
        Me.CHK_FP5.Name = "CHK_FP5"
        Me.CHK_FP5.Size = New System.Drawing.Size(45, 17)
        Me.CHK_FP5.TabIndex = 6
        Me.CHK_FP5.Text = "FP5"
        Me.CHK_FP5.UseVisualStyleBackColor = True
        '
        'CHK_FP4
        '
        Me.CHK_FP4.AutoSize = True
        Me.CHK_FP4.Location = New System.Drawing.Point(221, 70)
        Me.CHK_FP4.Name = "CHK_FP4"
        Me.CHK_FP4.Size = New System.Drawing.Size(45, 17)
        Me.CHK_FP4.TabIndex = 5
        Me.CHK_FP4.Text = "FP4"
        Me.CHK_FP4.UseVisualStyleBackColor = True
        '
        'CHK_FP3
        '
        Me.CHK_FP3.AutoSize = True
        Me.CHK_FP3.Location = New System.Drawing.Point(151, 70)
        Me.CHK_FP3.Name = "CHK_FP3"
        Me.CHK_FP3.Size = New System.Drawing.Size(45, 17)
        Me.CHK_FP3.TabIndex = 4
        Me.CHK_FP3.Text = "FP3"
        Me.CHK_FP3.UseVisualStyleBackColor = True
        '
        'chk_FP2
        '
        Me.chk_FP2.AutoSize = True
        Me.chk_FP2.Location = New System.Drawing.Point(81, 70)
        Me.chk_FP2.Name = "chk_FP2"
        Me.chk_FP2.Size = New System.Drawing.Size(45, 17)
        Me.chk_FP2.TabIndex = 3
        Me.chk_FP2.Text = "FP2"
        Me.chk_FP2.UseVisualStyleBackColor = True
        '
        'chk_FP1
        '
        Me.chk_FP1.AutoSize = True
        Me.chk_FP1.Location = New System.Drawing.Point(11, 70)
        Me.chk_FP1.Name = "chk_FP1"
        Me.chk_FP1.Size = New System.Drawing.Size(45, 17)
        Me.chk_FP1.TabIndex = 2
        Me.chk_FP1.Text = "FP1"
        Me.chk_FP1.UseVisualStyleBackColor = True
        '
        'chk_IsRegisterRFID
        '
        Me.chk_IsRegisterRFID.AutoSize = True
        Me.chk_IsRegisterRFID.Location = New System.Drawing.Point(7, 162)
        Me.chk_IsRegisterRFID.Name = "chk_IsRegisterRFID"
        Me.chk_IsRegisterRFID.Size = New System.Drawing.Size(311, 17)
        Me.chk_IsRegisterRFID.TabIndex = 13
        Me.chk_IsRegisterRFID.Text = "Do You Want To Register the RFID Card  Number in Device"
        Me.chk_IsRegisterRFID.UseVisualStyleBackColor = True
        '
        'chk_DelExistiningFID
        '
        Me.chk_DelExistiningFID.AutoSize = True
        Me.chk_DelExistiningFID.Location = New System.Drawing.Point(7, 135)
        Me.chk_DelExistiningFID.Name = "chk_DelExistiningFID"
        Me.chk_DelExistiningFID.Size = New System.Drawing.Size(342, 17)
        Me.chk_DelExistiningFID.TabIndex = 12
        Me.chk_DelExistiningFID.Text = "Do You Want To Delete the Existing Finger Print Number in Device"
        Me.chk_DelExistiningFID.UseVisualStyleBackColor = True
        '
        'drp_Device
        '
        Me.drp_Device.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Device.FormattingEnabled = True
        Me.drp_Device.Location = New System.Drawing.Point(85, 19)
        Me.drp_Device.Name = "drp_Device"
        Me.drp_Device.Size = New System.Drawing.Size(267, 21)
        Me.drp_Device.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Select Device"
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(6, 50)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(350, 75)
        Me.GroupBox2.TabIndex = 18
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Finger Print Number"
        '
        'btn_Save
        '
        Me.btn_Save.Location = New System.Drawing.Point(205, 202)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(75, 23)
        Me.btn_Save.TabIndex = 14
        Me.btn_Save.Text = "Upload"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(286, 202)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 15
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'frmUploadUserFIDAndCardDetailsToDevice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(376, 236)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.GroupBox1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUploadUserFIDAndCardDetailsToDevice"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Upload User FID To Device"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents drp_Device As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents chk_DelExistiningFID As System.Windows.Forms.CheckBox
    Friend WithEvents chk_IsRegisterRFID As System.Windows.Forms.CheckBox
    Friend WithEvents CHK_FP4 As System.Windows.Forms.CheckBox
    Friend WithEvents CHK_FP3 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_FP2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_FP1 As System.Windows.Forms.CheckBox
    Friend WithEvents CHK_FP5 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_FP10 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_FP9 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_FP8 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_FP7 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_FP6 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
End Class
