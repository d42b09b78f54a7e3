<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLinkageSettingsDetails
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txt_LinkageSettingName = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.drp_Controller = New System.Windows.Forms.ComboBox
        Me.lbl_Seconds = New System.Windows.Forms.Label
        Me.txt_Delay = New System.Windows.Forms.TextBox
        Me.drp_ActionType = New System.Windows.Forms.ComboBox
        Me.drp_OutputPointAddress = New System.Windows.Forms.ComboBox
        Me.drp_InputPointAddress = New System.Windows.Forms.ComboBox
        Me.drp_Triggercondition = New System.Windows.Forms.ComboBox
        Me.lbl_Delay = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.btn_Save = New System.Windows.Forms.Button
        Me.btn_Cancel = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txt_LinkageSettingName)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.drp_Controller)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(340, 96)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Linkage Settings"
        '
        'txt_LinkageSettingName
        '
        Me.txt_LinkageSettingName.Location = New System.Drawing.Point(146, 27)
        Me.txt_LinkageSettingName.Name = "txt_LinkageSettingName"
        Me.txt_LinkageSettingName.Size = New System.Drawing.Size(187, 20)
        Me.txt_LinkageSettingName.TabIndex = 28
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(10, 30)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(132, 13)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "Linkage Setting Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(44, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 13)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Controller Name"
        '
        'drp_Controller
        '
        Me.drp_Controller.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Controller.Enabled = False
        Me.drp_Controller.FormattingEnabled = True
        Me.drp_Controller.Location = New System.Drawing.Point(146, 57)
        Me.drp_Controller.Name = "drp_Controller"
        Me.drp_Controller.Size = New System.Drawing.Size(187, 21)
        Me.drp_Controller.TabIndex = 25
        '
        'lbl_Seconds
        '
        Me.lbl_Seconds.AutoSize = True
        Me.lbl_Seconds.Location = New System.Drawing.Point(227, 91)
        Me.lbl_Seconds.Name = "lbl_Seconds"
        Me.lbl_Seconds.Size = New System.Drawing.Size(64, 13)
        Me.lbl_Seconds.TabIndex = 26
        Me.lbl_Seconds.Text = "Secs(1-254)"
        '
        'txt_Delay
        '
        Me.txt_Delay.Location = New System.Drawing.Point(146, 87)
        Me.txt_Delay.Name = "txt_Delay"
        Me.txt_Delay.Size = New System.Drawing.Size(75, 20)
        Me.txt_Delay.TabIndex = 23
        '
        'drp_ActionType
        '
        Me.drp_ActionType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_ActionType.FormattingEnabled = True
        Me.drp_ActionType.Location = New System.Drawing.Point(146, 55)
        Me.drp_ActionType.Name = "drp_ActionType"
        Me.drp_ActionType.Size = New System.Drawing.Size(187, 21)
        Me.drp_ActionType.TabIndex = 22
        '
        'drp_OutputPointAddress
        '
        Me.drp_OutputPointAddress.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_OutputPointAddress.FormattingEnabled = True
        Me.drp_OutputPointAddress.Location = New System.Drawing.Point(146, 22)
        Me.drp_OutputPointAddress.Name = "drp_OutputPointAddress"
        Me.drp_OutputPointAddress.Size = New System.Drawing.Size(187, 21)
        Me.drp_OutputPointAddress.TabIndex = 21
        '
        'drp_InputPointAddress
        '
        Me.drp_InputPointAddress.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_InputPointAddress.FormattingEnabled = True
        Me.drp_InputPointAddress.Location = New System.Drawing.Point(146, 57)
        Me.drp_InputPointAddress.Name = "drp_InputPointAddress"
        Me.drp_InputPointAddress.Size = New System.Drawing.Size(187, 21)
        Me.drp_InputPointAddress.TabIndex = 20
        '
        'drp_Triggercondition
        '
        Me.drp_Triggercondition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Triggercondition.FormattingEnabled = True
        Me.drp_Triggercondition.Location = New System.Drawing.Point(146, 25)
        Me.drp_Triggercondition.Name = "drp_Triggercondition"
        Me.drp_Triggercondition.Size = New System.Drawing.Size(187, 21)
        Me.drp_Triggercondition.TabIndex = 19
        '
        'lbl_Delay
        '
        Me.lbl_Delay.AutoSize = True
        Me.lbl_Delay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Delay.Location = New System.Drawing.Point(88, 90)
        Me.lbl_Delay.Name = "lbl_Delay"
        Me.lbl_Delay.Size = New System.Drawing.Size(39, 13)
        Me.lbl_Delay.TabIndex = 18
        Me.lbl_Delay.Text = "Delay"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(58, 59)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(75, 13)
        Me.Label42.TabIndex = 17
        Me.Label42.Text = "Action Type"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(15, 26)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(127, 13)
        Me.Label43.TabIndex = 16
        Me.Label43.Text = "Output Point Address"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(23, 61)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(118, 13)
        Me.Label41.TabIndex = 15
        Me.Label41.Text = "Input Point Address"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(35, 30)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(104, 13)
        Me.Label40.TabIndex = 14
        Me.Label40.Text = "Trigger Condition"
        '
        'btn_Save
        '
        Me.btn_Save.Location = New System.Drawing.Point(183, 337)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(75, 24)
        Me.btn_Save.TabIndex = 21
        Me.btn_Save.Text = "Add"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'btn_Cancel
        '
        Me.btn_Cancel.Location = New System.Drawing.Point(264, 337)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(75, 24)
        Me.btn_Cancel.TabIndex = 22
        Me.btn_Cancel.Text = "Cancel"
        Me.btn_Cancel.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.drp_Triggercondition)
        Me.GroupBox2.Controls.Add(Me.drp_InputPointAddress)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.Label40)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 109)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(340, 96)
        Me.GroupBox2.TabIndex = 27
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Linkage Condition"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.drp_OutputPointAddress)
        Me.GroupBox3.Controls.Add(Me.Label42)
        Me.GroupBox3.Controls.Add(Me.Label43)
        Me.GroupBox3.Controls.Add(Me.drp_ActionType)
        Me.GroupBox3.Controls.Add(Me.lbl_Seconds)
        Me.GroupBox3.Controls.Add(Me.txt_Delay)
        Me.GroupBox3.Controls.Add(Me.lbl_Delay)
        Me.GroupBox3.Location = New System.Drawing.Point(5, 212)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(340, 116)
        Me.GroupBox3.TabIndex = 28
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Linkage Action"
        '
        'frmLinkageSettingsDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(350, 369)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.btn_Cancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLinkageSettingsDetails"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Linkage Settings Details"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_LinkageSettingName As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbl_Seconds As System.Windows.Forms.Label
    Friend WithEvents drp_Controller As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_Delay As System.Windows.Forms.TextBox
    Friend WithEvents drp_ActionType As System.Windows.Forms.ComboBox
    Friend WithEvents drp_OutputPointAddress As System.Windows.Forms.ComboBox
    Friend WithEvents drp_InputPointAddress As System.Windows.Forms.ComboBox
    Friend WithEvents drp_Triggercondition As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Delay As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
End Class
