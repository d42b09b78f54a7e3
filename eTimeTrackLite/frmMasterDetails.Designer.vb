<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMasterDetails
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
        Me.drp_Month = New System.Windows.Forms.ComboBox
        Me.drp_Date = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.chk_EmployeeCodeindeviceisnotsame = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.drp_IsAutoShift = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cmb_days = New System.Windows.Forms.ComboBox
        Me.btn_Browse = New System.Windows.Forms.Button
        Me.txt_path = New System.Windows.Forms.TextBox
        Me.lbl_days = New System.Windows.Forms.Label
        Me.lbl_path = New System.Windows.Forms.Label
        Me.lbl_AfterEvery = New System.Windows.Forms.Label
        Me.Chk_AutoBackup = New System.Windows.Forms.CheckBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txt_DiffBetweenTwoPunch = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txt_PunchbeginDuration = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt_ExtraHourShift = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.msktxt_EndTime = New System.Windows.Forms.MaskedTextBox
        Me.msktxt_BeginTime = New System.Windows.Forms.MaskedTextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.chk_FixedShift = New System.Windows.Forms.CheckBox
        Me.btn_Save = New System.Windows.Forms.Button
        Me.btn_close = New System.Windows.Forms.Button
        Me.FBD = New System.Windows.Forms.FolderBrowserDialog
        Me.DeviceActivationCodeWebService1 = New eTimeTrackLiteLibrary.DeviceActivationReference.DeviceActivationCodeWebService
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'drp_Month
        '
        Me.drp_Month.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Month.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_Month.FormattingEnabled = True
        Me.drp_Month.Location = New System.Drawing.Point(238, 118)
        Me.drp_Month.Name = "drp_Month"
        Me.drp_Month.Size = New System.Drawing.Size(64, 22)
        Me.drp_Month.TabIndex = 6
        '
        'drp_Date
        '
        Me.drp_Date.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Date.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_Date.FormattingEnabled = True
        Me.drp_Date.Location = New System.Drawing.Point(171, 118)
        Me.drp_Date.Name = "drp_Date"
        Me.drp_Date.Size = New System.Drawing.Size(61, 22)
        Me.drp_Date.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 123)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 14)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Attendance Year Starts on"
        '
        'chk_EmployeeCodeindeviceisnotsame
        '
        Me.chk_EmployeeCodeindeviceisnotsame.AutoSize = True
        Me.chk_EmployeeCodeindeviceisnotsame.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_EmployeeCodeindeviceisnotsame.Location = New System.Drawing.Point(12, 16)
        Me.chk_EmployeeCodeindeviceisnotsame.Name = "chk_EmployeeCodeindeviceisnotsame"
        Me.chk_EmployeeCodeindeviceisnotsame.Size = New System.Drawing.Size(194, 18)
        Me.chk_EmployeeCodeindeviceisnotsame.TabIndex = 1
        Me.chk_EmployeeCodeindeviceisnotsame.Text = "Employee  Code in Device is  Same"
        Me.chk_EmployeeCodeindeviceisnotsame.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.drp_IsAutoShift)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txt_DiffBetweenTwoPunch)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txt_PunchbeginDuration)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txt_ExtraHourShift)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.msktxt_EndTime)
        Me.GroupBox1.Controls.Add(Me.msktxt_BeginTime)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.chk_FixedShift)
        Me.GroupBox1.Controls.Add(Me.drp_Month)
        Me.GroupBox1.Controls.Add(Me.drp_Date)
        Me.GroupBox1.Controls.Add(Me.chk_EmployeeCodeindeviceisnotsame)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(8, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(360, 315)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'drp_IsAutoShift
        '
        Me.drp_IsAutoShift.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_IsAutoShift.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_IsAutoShift.FormattingEnabled = True
        Me.drp_IsAutoShift.Items.AddRange(New Object() {"Previous Day Shift", "Auto Shift"})
        Me.drp_IsAutoShift.Location = New System.Drawing.Point(173, 197)
        Me.drp_IsAutoShift.Name = "drp_IsAutoShift"
        Me.drp_IsAutoShift.Size = New System.Drawing.Size(129, 22)
        Me.drp_IsAutoShift.TabIndex = 9
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(4, 200)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(167, 14)
        Me.Label12.TabIndex = 62
        Me.Label12.Text = "When no shift assigned Consider"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmb_days)
        Me.GroupBox2.Controls.Add(Me.btn_Browse)
        Me.GroupBox2.Controls.Add(Me.txt_path)
        Me.GroupBox2.Controls.Add(Me.lbl_days)
        Me.GroupBox2.Controls.Add(Me.lbl_path)
        Me.GroupBox2.Controls.Add(Me.lbl_AfterEvery)
        Me.GroupBox2.Controls.Add(Me.Chk_AutoBackup)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 233)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(337, 75)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        '
        'cmb_days
        '
        Me.cmb_days.DisplayMember = "15"
        Me.cmb_days.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_days.Enabled = False
        Me.cmb_days.FormattingEnabled = True
        Me.cmb_days.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.cmb_days.Location = New System.Drawing.Point(68, 22)
        Me.cmb_days.Name = "cmb_days"
        Me.cmb_days.Size = New System.Drawing.Size(76, 22)
        Me.cmb_days.TabIndex = 12
        '
        'btn_Browse
        '
        Me.btn_Browse.Enabled = False
        Me.btn_Browse.Location = New System.Drawing.Point(286, 45)
        Me.btn_Browse.Name = "btn_Browse"
        Me.btn_Browse.Size = New System.Drawing.Size(34, 23)
        Me.btn_Browse.TabIndex = 13
        Me.btn_Browse.Text = "..."
        Me.btn_Browse.UseVisualStyleBackColor = True
        '
        'txt_path
        '
        Me.txt_path.Enabled = False
        Me.txt_path.Location = New System.Drawing.Point(69, 46)
        Me.txt_path.Name = "txt_path"
        Me.txt_path.ReadOnly = True
        Me.txt_path.Size = New System.Drawing.Size(211, 20)
        Me.txt_path.TabIndex = 62
        '
        'lbl_days
        '
        Me.lbl_days.AutoSize = True
        Me.lbl_days.Enabled = False
        Me.lbl_days.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_days.Location = New System.Drawing.Point(150, 24)
        Me.lbl_days.Name = "lbl_days"
        Me.lbl_days.Size = New System.Drawing.Size(32, 14)
        Me.lbl_days.TabIndex = 61
        Me.lbl_days.Text = "Days"
        '
        'lbl_path
        '
        Me.lbl_path.AutoSize = True
        Me.lbl_path.Enabled = False
        Me.lbl_path.Location = New System.Drawing.Point(31, 49)
        Me.lbl_path.Name = "lbl_path"
        Me.lbl_path.Size = New System.Drawing.Size(31, 14)
        Me.lbl_path.TabIndex = 2
        Me.lbl_path.Text = " Path"
        '
        'lbl_AfterEvery
        '
        Me.lbl_AfterEvery.AutoSize = True
        Me.lbl_AfterEvery.Enabled = False
        Me.lbl_AfterEvery.Location = New System.Drawing.Point(24, 25)
        Me.lbl_AfterEvery.Name = "lbl_AfterEvery"
        Me.lbl_AfterEvery.Size = New System.Drawing.Size(38, 14)
        Me.lbl_AfterEvery.TabIndex = 1
        Me.lbl_AfterEvery.Text = "Every "
        '
        'Chk_AutoBackup
        '
        Me.Chk_AutoBackup.AutoSize = True
        Me.Chk_AutoBackup.Location = New System.Drawing.Point(6, -2)
        Me.Chk_AutoBackup.Name = "Chk_AutoBackup"
        Me.Chk_AutoBackup.Size = New System.Drawing.Size(89, 18)
        Me.Chk_AutoBackup.TabIndex = 11
        Me.Chk_AutoBackup.Text = "Auto BackUp"
        Me.Chk_AutoBackup.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(271, 149)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 14)
        Me.Label11.TabIndex = 59
        Me.Label11.Text = "In Mins"
        '
        'txt_DiffBetweenTwoPunch
        '
        Me.txt_DiffBetweenTwoPunch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_DiffBetweenTwoPunch.Location = New System.Drawing.Point(221, 146)
        Me.txt_DiffBetweenTwoPunch.Name = "txt_DiffBetweenTwoPunch"
        Me.txt_DiffBetweenTwoPunch.Size = New System.Drawing.Size(47, 20)
        Me.txt_DiffBetweenTwoPunch.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 149)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(208, 14)
        Me.Label10.TabIndex = 57
        Me.Label10.Text = "Minimum Diffrence between two Punches"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(271, 173)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 14)
        Me.Label9.TabIndex = 56
        Me.Label9.Text = "In Mins"
        '
        'txt_PunchbeginDuration
        '
        Me.txt_PunchbeginDuration.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_PunchbeginDuration.Location = New System.Drawing.Point(221, 170)
        Me.txt_PunchbeginDuration.Name = "txt_PunchbeginDuration"
        Me.txt_PunchbeginDuration.Size = New System.Drawing.Size(43, 20)
        Me.txt_PunchbeginDuration.TabIndex = 8
        Me.txt_PunchbeginDuration.Text = "240"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 173)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 14)
        Me.Label8.TabIndex = 54
        Me.Label8.Text = "Punch Begin Duration"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(248, 320)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 14)
        Me.Label3.TabIndex = 53
        Me.Label3.Text = "Days"
        Me.Label3.Visible = False
        '
        'txt_ExtraHourShift
        '
        Me.txt_ExtraHourShift.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ExtraHourShift.Location = New System.Drawing.Point(171, 320)
        Me.txt_ExtraHourShift.Name = "txt_ExtraHourShift"
        Me.txt_ExtraHourShift.Size = New System.Drawing.Size(61, 20)
        Me.txt_ExtraHourShift.TabIndex = 51
        Me.txt_ExtraHourShift.Text = "240"
        Me.txt_ExtraHourShift.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 323)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(149, 14)
        Me.Label2.TabIndex = 52
        Me.Label2.Text = "Extra Hour Shift Expires After"
        Me.Label2.Visible = False
        '
        'msktxt_EndTime
        '
        Me.msktxt_EndTime.Enabled = False
        Me.msktxt_EndTime.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.msktxt_EndTime.Location = New System.Drawing.Point(176, 82)
        Me.msktxt_EndTime.Mask = "00:00"
        Me.msktxt_EndTime.Name = "msktxt_EndTime"
        Me.msktxt_EndTime.Size = New System.Drawing.Size(60, 20)
        Me.msktxt_EndTime.TabIndex = 4
        '
        'msktxt_BeginTime
        '
        Me.msktxt_BeginTime.Enabled = False
        Me.msktxt_BeginTime.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.msktxt_BeginTime.Location = New System.Drawing.Point(177, 50)
        Me.msktxt_BeginTime.Mask = "00:00"
        Me.msktxt_BeginTime.Name = "msktxt_BeginTime"
        Me.msktxt_BeginTime.Size = New System.Drawing.Size(59, 20)
        Me.msktxt_BeginTime.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Enabled = False
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(244, 87)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 14)
        Me.Label6.TabIndex = 47
        Me.Label6.Text = "HH:MM 24 hr fmt"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Enabled = False
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(245, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(86, 14)
        Me.Label5.TabIndex = 46
        Me.Label5.Text = "HH:MM 24 hr fmt"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Enabled = False
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(99, 87)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 14)
        Me.Label4.TabIndex = 45
        Me.Label4.Text = "End Time"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Enabled = False
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(98, 53)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 14)
        Me.Label7.TabIndex = 44
        Me.Label7.Text = "Begin Time"
        '
        'chk_FixedShift
        '
        Me.chk_FixedShift.AutoSize = True
        Me.chk_FixedShift.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_FixedShift.Location = New System.Drawing.Point(12, 52)
        Me.chk_FixedShift.Name = "chk_FixedShift"
        Me.chk_FixedShift.Size = New System.Drawing.Size(77, 18)
        Me.chk_FixedShift.TabIndex = 2
        Me.chk_FixedShift.Text = "Fixed Shift"
        Me.chk_FixedShift.UseVisualStyleBackColor = True
        '
        'btn_Save
        '
        Me.btn_Save.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Save.Location = New System.Drawing.Point(206, 336)
        Me.btn_Save.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(79, 24)
        Me.btn_Save.TabIndex = 14
        Me.btn_Save.Text = "Update"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'btn_close
        '
        Me.btn_close.Location = New System.Drawing.Point(294, 335)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(75, 24)
        Me.btn_close.TabIndex = 15
        Me.btn_close.Text = "Close"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'DeviceActivationCodeWebService1
        '
        Me.DeviceActivationCodeWebService1.Credentials = Nothing
        Me.DeviceActivationCodeWebService1.Url = "http://activation.example/DeviceActivationCodeWebService.asmx"
        Me.DeviceActivationCodeWebService1.UseDefaultCredentials = False
        '
        'frmMasterDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(381, 363)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMasterDetails"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Master Details"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents drp_Month As System.Windows.Forms.ComboBox
    Friend WithEvents drp_Date As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chk_EmployeeCodeindeviceisnotsame As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents chk_FixedShift As System.Windows.Forms.CheckBox
    Friend WithEvents msktxt_EndTime As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_BeginTime As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_PunchbeginDuration As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_ExtraHourShift As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txt_DiffBetweenTwoPunch As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_AfterEvery As System.Windows.Forms.Label
    Friend WithEvents Chk_AutoBackup As System.Windows.Forms.CheckBox
    Friend WithEvents txt_path As System.Windows.Forms.TextBox
    Friend WithEvents lbl_days As System.Windows.Forms.Label
    Friend WithEvents lbl_path As System.Windows.Forms.Label
    Friend WithEvents btn_Browse As System.Windows.Forms.Button
    Friend WithEvents FBD As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents cmb_days As System.Windows.Forms.ComboBox
    Friend WithEvents drp_IsAutoShift As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents DeviceActivationCodeWebService1 As eTimeTrackLiteLibrary.DeviceActivationReference.DeviceActivationCodeWebService
End Class
