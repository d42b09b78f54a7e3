<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShiftDetails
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
        Me.btn_Add = New System.Windows.Forms.Button()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_ShiftFullName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_ShiftShortName = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txt_partialDayEndTime = New System.Windows.Forms.MaskedTextBox()
        Me.txt_partialDayBeginTime = New System.Windows.Forms.MaskedTextBox()
        Me.drp_Partialday = New System.Windows.Forms.ComboBox()
        Me.chk_IsPartialDay = New System.Windows.Forms.CheckBox()
        Me.txt_gracetime = New System.Windows.Forms.TextBox()
        Me.chk_GraceTime = New System.Windows.Forms.CheckBox()
        Me.txt_punchEndDuration = New System.Windows.Forms.TextBox()
        Me.chk_PunchEndDuartion = New System.Windows.Forms.CheckBox()
        Me.txt_punchbeginDuration = New System.Windows.Forms.TextBox()
        Me.chk_PunchBeginDuartion = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.msktxt_Break2EndTime = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_Break2BeginTime = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_Break1EndTime = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_Break1BeginTime = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_EndTime = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_BeginTime = New System.Windows.Forms.MaskedTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.chk_Break2 = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chk_Break1 = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chk_FlexyShift = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_Add
        '
        Me.btn_Add.Location = New System.Drawing.Point(347, 405)
        Me.btn_Add.Name = "btn_Add"
        Me.btn_Add.Size = New System.Drawing.Size(75, 23)
        Me.btn_Add.TabIndex = 11
        Me.btn_Add.Text = "Add"
        Me.btn_Add.UseVisualStyleBackColor = True
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(428, 405)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 12
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Shift Name"
        '
        'txt_ShiftFullName
        '
        Me.txt_ShiftFullName.Location = New System.Drawing.Point(85, 16)
        Me.txt_ShiftFullName.Name = "txt_ShiftFullName"
        Me.txt_ShiftFullName.Size = New System.Drawing.Size(152, 20)
        Me.txt_ShiftFullName.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(251, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Short Name"
        '
        'txt_ShiftShortName
        '
        Me.txt_ShiftShortName.Location = New System.Drawing.Point(330, 17)
        Me.txt_ShiftShortName.Name = "txt_ShiftShortName"
        Me.txt_ShiftShortName.Size = New System.Drawing.Size(140, 20)
        Me.txt_ShiftShortName.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txt_partialDayEndTime)
        Me.GroupBox1.Controls.Add(Me.txt_partialDayBeginTime)
        Me.GroupBox1.Controls.Add(Me.drp_Partialday)
        Me.GroupBox1.Controls.Add(Me.chk_IsPartialDay)
        Me.GroupBox1.Controls.Add(Me.txt_gracetime)
        Me.GroupBox1.Controls.Add(Me.chk_GraceTime)
        Me.GroupBox1.Controls.Add(Me.txt_punchEndDuration)
        Me.GroupBox1.Controls.Add(Me.chk_PunchEndDuartion)
        Me.GroupBox1.Controls.Add(Me.txt_punchbeginDuration)
        Me.GroupBox1.Controls.Add(Me.chk_PunchBeginDuartion)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.txt_ShiftShortName)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txt_ShiftFullName)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(495, 395)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        '
        'txt_partialDayEndTime
        '
        Me.txt_partialDayEndTime.Enabled = False
        Me.txt_partialDayEndTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txt_partialDayEndTime.Location = New System.Drawing.Point(337, 360)
        Me.txt_partialDayEndTime.Mask = "00:00"
        Me.txt_partialDayEndTime.Name = "txt_partialDayEndTime"
        Me.txt_partialDayEndTime.Size = New System.Drawing.Size(38, 20)
        Me.txt_partialDayEndTime.TabIndex = 24
        '
        'txt_partialDayBeginTime
        '
        Me.txt_partialDayBeginTime.Enabled = False
        Me.txt_partialDayBeginTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txt_partialDayBeginTime.Location = New System.Drawing.Point(252, 361)
        Me.txt_partialDayBeginTime.Mask = "00:00"
        Me.txt_partialDayBeginTime.Name = "txt_partialDayBeginTime"
        Me.txt_partialDayBeginTime.Size = New System.Drawing.Size(38, 20)
        Me.txt_partialDayBeginTime.TabIndex = 23
        '
        'drp_Partialday
        '
        Me.drp_Partialday.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Partialday.Enabled = False
        Me.drp_Partialday.FormattingEnabled = True
        Me.drp_Partialday.Location = New System.Drawing.Point(106, 361)
        Me.drp_Partialday.Name = "drp_Partialday"
        Me.drp_Partialday.Size = New System.Drawing.Size(92, 21)
        Me.drp_Partialday.TabIndex = 22
        '
        'chk_IsPartialDay
        '
        Me.chk_IsPartialDay.AutoSize = True
        Me.chk_IsPartialDay.Location = New System.Drawing.Point(11, 363)
        Me.chk_IsPartialDay.Name = "chk_IsPartialDay"
        Me.chk_IsPartialDay.Size = New System.Drawing.Size(457, 17)
        Me.chk_IsPartialDay.TabIndex = 20
        Me.chk_IsPartialDay.Text = "Partial Day on                                   Begins At                End At                  HH:MM 24 hr fmt"
        Me.chk_IsPartialDay.UseVisualStyleBackColor = True
        '
        'txt_gracetime
        '
        Me.txt_gracetime.Enabled = False
        Me.txt_gracetime.Location = New System.Drawing.Point(93, 328)
        Me.txt_gracetime.Name = "txt_gracetime"
        Me.txt_gracetime.Size = New System.Drawing.Size(56, 20)
        Me.txt_gracetime.TabIndex = 19
        '
        'chk_GraceTime
        '
        Me.chk_GraceTime.AutoSize = True
        Me.chk_GraceTime.Location = New System.Drawing.Point(11, 329)
        Me.chk_GraceTime.Name = "chk_GraceTime"
        Me.chk_GraceTime.Size = New System.Drawing.Size(435, 17)
        Me.chk_GraceTime.TabIndex = 18
        Me.chk_GraceTime.Text = "Grace Time                       mins (Default value comes from Employee Category Settings)"
        Me.chk_GraceTime.UseVisualStyleBackColor = True
        '
        'txt_punchEndDuration
        '
        Me.txt_punchEndDuration.Enabled = False
        Me.txt_punchEndDuration.Location = New System.Drawing.Point(114, 295)
        Me.txt_punchEndDuration.Name = "txt_punchEndDuration"
        Me.txt_punchEndDuration.Size = New System.Drawing.Size(56, 20)
        Me.txt_punchEndDuration.TabIndex = 17
        '
        'chk_PunchEndDuartion
        '
        Me.chk_PunchEndDuartion.AutoSize = True
        Me.chk_PunchEndDuartion.Location = New System.Drawing.Point(11, 296)
        Me.chk_PunchEndDuartion.Name = "chk_PunchEndDuartion"
        Me.chk_PunchEndDuartion.Size = New System.Drawing.Size(481, 17)
        Me.chk_PunchEndDuartion.TabIndex = 16
        Me.chk_PunchEndDuartion.Text = "Punch End After                      mins (Default is Next Day Shift Begin Time- Punch Begin Duration)"
        Me.chk_PunchEndDuartion.UseVisualStyleBackColor = True
        '
        'txt_punchbeginDuration
        '
        Me.txt_punchbeginDuration.Enabled = False
        Me.txt_punchbeginDuration.Location = New System.Drawing.Point(134, 261)
        Me.txt_punchbeginDuration.Name = "txt_punchbeginDuration"
        Me.txt_punchbeginDuration.Size = New System.Drawing.Size(56, 20)
        Me.txt_punchbeginDuration.TabIndex = 15
        '
        'chk_PunchBeginDuartion
        '
        Me.chk_PunchBeginDuartion.AutoSize = True
        Me.chk_PunchBeginDuartion.Location = New System.Drawing.Point(11, 262)
        Me.chk_PunchBeginDuartion.Name = "chk_PunchBeginDuartion"
        Me.chk_PunchBeginDuartion.Size = New System.Drawing.Size(416, 17)
        Me.chk_PunchBeginDuartion.TabIndex = 14
        Me.chk_PunchBeginDuartion.Text = "Punch Begin Before                       mins (Default value comes from Master Settings)"
        Me.chk_PunchBeginDuartion.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chk_FlexyShift)
        Me.GroupBox2.Controls.Add(Me.msktxt_Break2EndTime)
        Me.GroupBox2.Controls.Add(Me.msktxt_Break2BeginTime)
        Me.GroupBox2.Controls.Add(Me.msktxt_Break1EndTime)
        Me.GroupBox2.Controls.Add(Me.msktxt_Break1BeginTime)
        Me.GroupBox2.Controls.Add(Me.msktxt_EndTime)
        Me.GroupBox2.Controls.Add(Me.msktxt_BeginTime)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.chk_Break2)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.chk_Break1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 43)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(462, 201)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Timings"
        '
        'msktxt_Break2EndTime
        '
        Me.msktxt_Break2EndTime.Enabled = False
        Me.msktxt_Break2EndTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.msktxt_Break2EndTime.Location = New System.Drawing.Point(311, 146)
        Me.msktxt_Break2EndTime.Mask = "00:00"
        Me.msktxt_Break2EndTime.Name = "msktxt_Break2EndTime"
        Me.msktxt_Break2EndTime.Size = New System.Drawing.Size(51, 20)
        Me.msktxt_Break2EndTime.TabIndex = 10
        '
        'msktxt_Break2BeginTime
        '
        Me.msktxt_Break2BeginTime.Enabled = False
        Me.msktxt_Break2BeginTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.msktxt_Break2BeginTime.Location = New System.Drawing.Point(86, 146)
        Me.msktxt_Break2BeginTime.Mask = "00:00"
        Me.msktxt_Break2BeginTime.Name = "msktxt_Break2BeginTime"
        Me.msktxt_Break2BeginTime.Size = New System.Drawing.Size(51, 20)
        Me.msktxt_Break2BeginTime.TabIndex = 9
        '
        'msktxt_Break1EndTime
        '
        Me.msktxt_Break1EndTime.Enabled = False
        Me.msktxt_Break1EndTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.msktxt_Break1EndTime.Location = New System.Drawing.Point(307, 90)
        Me.msktxt_Break1EndTime.Mask = "00:00"
        Me.msktxt_Break1EndTime.Name = "msktxt_Break1EndTime"
        Me.msktxt_Break1EndTime.Size = New System.Drawing.Size(51, 20)
        Me.msktxt_Break1EndTime.TabIndex = 7
        '
        'msktxt_Break1BeginTime
        '
        Me.msktxt_Break1BeginTime.Enabled = False
        Me.msktxt_Break1BeginTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.msktxt_Break1BeginTime.Location = New System.Drawing.Point(84, 89)
        Me.msktxt_Break1BeginTime.Mask = "00:00"
        Me.msktxt_Break1BeginTime.Name = "msktxt_Break1BeginTime"
        Me.msktxt_Break1BeginTime.Size = New System.Drawing.Size(51, 20)
        Me.msktxt_Break1BeginTime.TabIndex = 6
        '
        'msktxt_EndTime
        '
        Me.msktxt_EndTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.msktxt_EndTime.Location = New System.Drawing.Point(307, 30)
        Me.msktxt_EndTime.Mask = "00:00"
        Me.msktxt_EndTime.Name = "msktxt_EndTime"
        Me.msktxt_EndTime.Size = New System.Drawing.Size(51, 20)
        Me.msktxt_EndTime.TabIndex = 4
        '
        'msktxt_BeginTime
        '
        Me.msktxt_BeginTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.msktxt_BeginTime.Location = New System.Drawing.Point(84, 31)
        Me.msktxt_BeginTime.Mask = "00:00"
        Me.msktxt_BeginTime.Name = "msktxt_BeginTime"
        Me.msktxt_BeginTime.Size = New System.Drawing.Size(51, 20)
        Me.msktxt_BeginTime.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(362, 150)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 13)
        Me.Label11.TabIndex = 54
        Me.Label11.Text = "HH:MM 24 hr fmt"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(143, 149)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 13)
        Me.Label12.TabIndex = 53
        Me.Label12.Text = "HH:MM 24 hr fmt"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(247, 149)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 13)
        Me.Label13.TabIndex = 51
        Me.Label13.Text = "End Time"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 147)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(60, 13)
        Me.Label14.TabIndex = 49
        Me.Label14.Text = "Begin Time"
        '
        'chk_Break2
        '
        Me.chk_Break2.AutoSize = True
        Me.chk_Break2.Location = New System.Drawing.Point(11, 122)
        Me.chk_Break2.Name = "chk_Break2"
        Me.chk_Break2.Size = New System.Drawing.Size(63, 17)
        Me.chk_Break2.TabIndex = 8
        Me.chk_Break2.Text = "Break 2"
        Me.chk_Break2.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(358, 94)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 13)
        Me.Label7.TabIndex = 47
        Me.Label7.Text = "HH:MM 24 hr fmt"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(141, 93)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 13)
        Me.Label8.TabIndex = 46
        Me.Label8.Text = "HH:MM 24 hr fmt"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(243, 93)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 13)
        Me.Label9.TabIndex = 44
        Me.Label9.Text = "End Time"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(8, 91)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 13)
        Me.Label10.TabIndex = 42
        Me.Label10.Text = "Begin Time"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(359, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 13)
        Me.Label6.TabIndex = 41
        Me.Label6.Text = "HH:MM 24 hr fmt"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(141, 33)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 13)
        Me.Label5.TabIndex = 40
        Me.Label5.Text = "HH:MM 24 hr fmt"
        '
        'chk_Break1
        '
        Me.chk_Break1.AutoSize = True
        Me.chk_Break1.Location = New System.Drawing.Point(11, 63)
        Me.chk_Break1.Name = "chk_Break1"
        Me.chk_Break1.Size = New System.Drawing.Size(63, 17)
        Me.chk_Break1.TabIndex = 5
        Me.chk_Break1.Text = "Break 1"
        Me.chk_Break1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(243, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "End Time"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 13)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "Begin Time"
        '
        'chk_FlexyShift
        '
        Me.chk_FlexyShift.AutoSize = True
        Me.chk_FlexyShift.Location = New System.Drawing.Point(13, 178)
        Me.chk_FlexyShift.Name = "chk_FlexyShift"
        Me.chk_FlexyShift.Size = New System.Drawing.Size(85, 17)
        Me.chk_FlexyShift.TabIndex = 55
        Me.chk_FlexyShift.Text = "Flexible Shift"
        Me.chk_FlexyShift.UseVisualStyleBackColor = True
        '
        'frmShiftDetails
        '
        Me.AcceptButton = Me.btn_Add
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(510, 434)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn_Add)
        Me.Controls.Add(Me.btn_Close)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmShiftDetails"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Shift Details"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_Add As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_ShiftFullName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_ShiftShortName As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents chk_Break2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chk_Break1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents msktxt_BeginTime As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_Break1EndTime As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_Break1BeginTime As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_EndTime As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_Break2EndTime As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_Break2BeginTime As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txt_punchbeginDuration As System.Windows.Forms.TextBox
    Friend WithEvents chk_PunchBeginDuartion As System.Windows.Forms.CheckBox
    Friend WithEvents txt_punchEndDuration As System.Windows.Forms.TextBox
    Friend WithEvents chk_PunchEndDuartion As System.Windows.Forms.CheckBox
    Friend WithEvents txt_gracetime As System.Windows.Forms.TextBox
    Friend WithEvents chk_GraceTime As System.Windows.Forms.CheckBox
    Friend WithEvents txt_partialDayEndTime As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txt_partialDayBeginTime As System.Windows.Forms.MaskedTextBox
    Friend WithEvents drp_Partialday As System.Windows.Forms.ComboBox
    Friend WithEvents chk_IsPartialDay As System.Windows.Forms.CheckBox
    Friend WithEvents chk_FlexyShift As System.Windows.Forms.CheckBox
End Class
