<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLeaveTypeDetails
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
        Me.chk_NegativeBalance = New System.Windows.Forms.CheckBox()
        Me.txt_Description = New System.Windows.Forms.TextBox()
        Me.drp_markedAs = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_CarryForwordLimit = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.rb_All = New System.Windows.Forms.RadioButton()
        Me.rb_Female = New System.Windows.Forms.RadioButton()
        Me.rb_male = New System.Windows.Forms.RadioButton()
        Me.txt_YearlyLimit = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_LeaveSName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_LeaveFName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Chk_considerHoliday = New System.Windows.Forms.CheckBox()
        Me.Chk_considerWeeklyOff = New System.Windows.Forms.CheckBox()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.chk_NegativeBalance)
        Me.GroupBox1.Controls.Add(Me.txt_Description)
        Me.GroupBox1.Controls.Add(Me.drp_markedAs)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txt_CarryForwordLimit)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.rb_All)
        Me.GroupBox1.Controls.Add(Me.rb_Female)
        Me.GroupBox1.Controls.Add(Me.rb_male)
        Me.GroupBox1.Controls.Add(Me.txt_YearlyLimit)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txt_LeaveSName)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txt_LeaveFName)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(6, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(482, 235)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'chk_NegativeBalance
        '
        Me.chk_NegativeBalance.AutoSize = True
        Me.chk_NegativeBalance.Location = New System.Drawing.Point(255, 115)
        Me.chk_NegativeBalance.Name = "chk_NegativeBalance"
        Me.chk_NegativeBalance.Size = New System.Drawing.Size(172, 17)
        Me.chk_NegativeBalance.TabIndex = 28
        Me.chk_NegativeBalance.Text = "Allow Negative Leave Balance"
        Me.chk_NegativeBalance.UseVisualStyleBackColor = True
        '
        'txt_Description
        '
        Me.txt_Description.Location = New System.Drawing.Point(131, 143)
        Me.txt_Description.Multiline = True
        Me.txt_Description.Name = "txt_Description"
        Me.txt_Description.Size = New System.Drawing.Size(338, 81)
        Me.txt_Description.TabIndex = 9
        '
        'drp_markedAs
        '
        Me.drp_markedAs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_markedAs.FormattingEnabled = True
        Me.drp_markedAs.Items.AddRange(New Object() {"Leave Without pay", "Leave With Pay"})
        Me.drp_markedAs.Location = New System.Drawing.Point(131, 113)
        Me.drp_markedAs.Name = "drp_markedAs"
        Me.drp_markedAs.Size = New System.Drawing.Size(115, 21)
        Me.drp_markedAs.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(46, 116)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 13)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "Consider As"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(40, 89)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 13)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "Applicable To"
        '
        'txt_CarryForwordLimit
        '
        Me.txt_CarryForwordLimit.Location = New System.Drawing.Point(368, 52)
        Me.txt_CarryForwordLimit.Name = "txt_CarryForwordLimit"
        Me.txt_CarryForwordLimit.Size = New System.Drawing.Size(101, 20)
        Me.txt_CarryForwordLimit.TabIndex = 4
        Me.txt_CarryForwordLimit.Text = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(65, 162)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Description"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(252, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(115, 13)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "Carry Forward Limit"
        '
        'rb_All
        '
        Me.rb_All.AutoSize = True
        Me.rb_All.Checked = True
        Me.rb_All.Location = New System.Drawing.Point(131, 88)
        Me.rb_All.Name = "rb_All"
        Me.rb_All.Size = New System.Drawing.Size(36, 17)
        Me.rb_All.TabIndex = 5
        Me.rb_All.TabStop = True
        Me.rb_All.Text = "All"
        Me.rb_All.UseVisualStyleBackColor = True
        '
        'rb_Female
        '
        Me.rb_Female.AutoSize = True
        Me.rb_Female.Location = New System.Drawing.Point(237, 88)
        Me.rb_Female.Name = "rb_Female"
        Me.rb_Female.Size = New System.Drawing.Size(59, 17)
        Me.rb_Female.TabIndex = 7
        Me.rb_Female.Text = "Female"
        Me.rb_Female.UseVisualStyleBackColor = True
        '
        'rb_male
        '
        Me.rb_male.AutoSize = True
        Me.rb_male.Location = New System.Drawing.Point(183, 89)
        Me.rb_male.Name = "rb_male"
        Me.rb_male.Size = New System.Drawing.Size(48, 17)
        Me.rb_male.TabIndex = 6
        Me.rb_male.Text = "Male"
        Me.rb_male.UseVisualStyleBackColor = True
        '
        'txt_YearlyLimit
        '
        Me.txt_YearlyLimit.Location = New System.Drawing.Point(131, 54)
        Me.txt_YearlyLimit.Name = "txt_YearlyLimit"
        Me.txt_YearlyLimit.Size = New System.Drawing.Size(115, 20)
        Me.txt_YearlyLimit.TabIndex = 3
        Me.txt_YearlyLimit.Text = "0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(53, 59)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 13)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Yearly Limit"
        '
        'txt_LeaveSName
        '
        Me.txt_LeaveSName.Location = New System.Drawing.Point(368, 18)
        Me.txt_LeaveSName.Name = "txt_LeaveSName"
        Me.txt_LeaveSName.Size = New System.Drawing.Size(101, 20)
        Me.txt_LeaveSName.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(252, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Short Name"
        '
        'txt_LeaveFName
        '
        Me.txt_LeaveFName.Location = New System.Drawing.Point(131, 19)
        Me.txt_LeaveFName.Name = "txt_LeaveFName"
        Me.txt_LeaveFName.Size = New System.Drawing.Size(115, 20)
        Me.txt_LeaveFName.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Leave Type Name"
        '
        'Chk_considerHoliday
        '
        Me.Chk_considerHoliday.AutoSize = True
        Me.Chk_considerHoliday.Enabled = False
        Me.Chk_considerHoliday.Location = New System.Drawing.Point(133, 247)
        Me.Chk_considerHoliday.Name = "Chk_considerHoliday"
        Me.Chk_considerHoliday.Size = New System.Drawing.Size(105, 17)
        Me.Chk_considerHoliday.TabIndex = 10
        Me.Chk_considerHoliday.Text = "Consider Holiday"
        Me.Chk_considerHoliday.UseVisualStyleBackColor = True
        Me.Chk_considerHoliday.Visible = False
        '
        'Chk_considerWeeklyOff
        '
        Me.Chk_considerWeeklyOff.AutoSize = True
        Me.Chk_considerWeeklyOff.Enabled = False
        Me.Chk_considerWeeklyOff.Location = New System.Drawing.Point(6, 246)
        Me.Chk_considerWeeklyOff.Name = "Chk_considerWeeklyOff"
        Me.Chk_considerWeeklyOff.Size = New System.Drawing.Size(121, 17)
        Me.Chk_considerWeeklyOff.TabIndex = 9
        Me.Chk_considerWeeklyOff.Text = "Conisder Weekly off"
        Me.Chk_considerWeeklyOff.UseVisualStyleBackColor = True
        Me.Chk_considerWeeklyOff.Visible = False
        '
        'btn_save
        '
        Me.btn_save.Location = New System.Drawing.Point(331, 242)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(75, 23)
        Me.btn_save.TabIndex = 10
        Me.btn_save.Text = "Add"
        Me.btn_save.UseVisualStyleBackColor = True
        '
        'btn_close
        '
        Me.btn_close.Location = New System.Drawing.Point(412, 242)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(75, 23)
        Me.btn_close.TabIndex = 11
        Me.btn_close.Text = "Close"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'frmLeaveTypeDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(499, 270)
        Me.Controls.Add(Me.btn_save)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Chk_considerHoliday)
        Me.Controls.Add(Me.Chk_considerWeeklyOff)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLeaveTypeDetails"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Leave Type  Details"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_LeaveSName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_LeaveFName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rb_All As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Female As System.Windows.Forms.RadioButton
    Friend WithEvents rb_male As System.Windows.Forms.RadioButton
    Friend WithEvents txt_YearlyLimit As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_Description As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents txt_CarryForwordLimit As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents drp_markedAs As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Chk_considerHoliday As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_considerWeeklyOff As System.Windows.Forms.CheckBox
    Friend WithEvents chk_NegativeBalance As System.Windows.Forms.CheckBox
End Class
