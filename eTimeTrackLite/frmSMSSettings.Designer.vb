<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSMSSettings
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.dtp_LastRunDate = New System.Windows.Forms.DateTimePicker()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txt_AbsentTextFormat = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.msktxt_EndTime = New System.Windows.Forms.MaskedTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.msktxt_BeginTime = New System.Windows.Forms.MaskedTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.chk_IsAbsentSMS = New System.Windows.Forms.CheckBox()
        Me.txt_SMSMobNo = New System.Windows.Forms.TextBox()
        Me.txt_SMSTextFormat = New System.Windows.Forms.TextBox()
        Me.txt_URLName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chk_SinglePunch = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ddl_DiffInHr = New System.Windows.Forms.ComboBox()
        Me.chk_EnableSMS = New System.Windows.Forms.CheckBox()
        Me.btn_testSMS = New System.Windows.Forms.Button()
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.Btn_Close = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbl_error = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.DeviceActivationCodeWebService1 = New eTimeTrackLiteLibrary.DeviceActivationReference.DeviceActivationCodeWebService()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.dtp_LastRunDate)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.txt_AbsentTextFormat)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.msktxt_EndTime)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.msktxt_BeginTime)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.chk_IsAbsentSMS)
        Me.GroupBox1.Controls.Add(Me.txt_SMSMobNo)
        Me.GroupBox1.Controls.Add(Me.txt_SMSTextFormat)
        Me.GroupBox1.Controls.Add(Me.txt_URLName)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.chk_SinglePunch)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ddl_DiffInHr)
        Me.GroupBox1.Controls.Add(Me.chk_EnableSMS)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(551, 339)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "SMS Settings"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(46, 269)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(76, 13)
        Me.Label17.TabIndex = 63
        Me.Label17.Text = "Last Run Date"
        '
        'dtp_LastRunDate
        '
        Me.dtp_LastRunDate.CustomFormat = "dd MMM yyyy"
        Me.dtp_LastRunDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_LastRunDate.Location = New System.Drawing.Point(125, 268)
        Me.dtp_LastRunDate.Name = "dtp_LastRunDate"
        Me.dtp_LastRunDate.Size = New System.Drawing.Size(114, 20)
        Me.dtp_LastRunDate.TabIndex = 62
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(29, 208)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(88, 13)
        Me.Label15.TabIndex = 61
        Me.Label15.Text = "Absent End Time"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(30, 176)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(96, 13)
        Me.Label14.TabIndex = 60
        Me.Label14.Text = "Absent Begin Time"
        '
        'txt_AbsentTextFormat
        '
        Me.txt_AbsentTextFormat.Location = New System.Drawing.Point(125, 237)
        Me.txt_AbsentTextFormat.Name = "txt_AbsentTextFormat"
        Me.txt_AbsentTextFormat.Size = New System.Drawing.Size(419, 20)
        Me.txt_AbsentTextFormat.TabIndex = 59
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(22, 241)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(99, 13)
        Me.Label13.TabIndex = 58
        Me.Label13.Text = "Absent Text Format"
        '
        'msktxt_EndTime
        '
        Me.msktxt_EndTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.msktxt_EndTime.Location = New System.Drawing.Point(124, 206)
        Me.msktxt_EndTime.Mask = "00:00"
        Me.msktxt_EndTime.Name = "msktxt_EndTime"
        Me.msktxt_EndTime.Size = New System.Drawing.Size(51, 20)
        Me.msktxt_EndTime.TabIndex = 57
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(181, 210)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 13)
        Me.Label12.TabIndex = 56
        Me.Label12.Text = "HH:MM 24 hr fmt"
        '
        'msktxt_BeginTime
        '
        Me.msktxt_BeginTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.msktxt_BeginTime.Location = New System.Drawing.Point(124, 174)
        Me.msktxt_BeginTime.Mask = "00:00"
        Me.msktxt_BeginTime.Name = "msktxt_BeginTime"
        Me.msktxt_BeginTime.Size = New System.Drawing.Size(51, 20)
        Me.msktxt_BeginTime.TabIndex = 55
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(181, 178)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 13)
        Me.Label11.TabIndex = 54
        Me.Label11.Text = "HH:MM 24 hr fmt"
        '
        'chk_IsAbsentSMS
        '
        Me.chk_IsAbsentSMS.AutoSize = True
        Me.chk_IsAbsentSMS.Location = New System.Drawing.Point(126, 148)
        Me.chk_IsAbsentSMS.Name = "chk_IsAbsentSMS"
        Me.chk_IsAbsentSMS.Size = New System.Drawing.Size(145, 17)
        Me.chk_IsAbsentSMS.TabIndex = 10
        Me.chk_IsAbsentSMS.Text = "Send SMS for Absentees"
        Me.chk_IsAbsentSMS.UseVisualStyleBackColor = True
        '
        'txt_SMSMobNo
        '
        Me.txt_SMSMobNo.Location = New System.Drawing.Point(126, 302)
        Me.txt_SMSMobNo.Name = "txt_SMSMobNo"
        Me.txt_SMSMobNo.Size = New System.Drawing.Size(419, 20)
        Me.txt_SMSMobNo.TabIndex = 9
        '
        'txt_SMSTextFormat
        '
        Me.txt_SMSTextFormat.Location = New System.Drawing.Point(126, 115)
        Me.txt_SMSTextFormat.Name = "txt_SMSTextFormat"
        Me.txt_SMSTextFormat.Size = New System.Drawing.Size(419, 20)
        Me.txt_SMSTextFormat.TabIndex = 8
        '
        'txt_URLName
        '
        Me.txt_URLName.Location = New System.Drawing.Point(126, 86)
        Me.txt_URLName.Name = "txt_URLName"
        Me.txt_URLName.Size = New System.Drawing.Size(419, 20)
        Me.txt_URLName.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(2, 306)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(118, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Mobile Number To Test"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(31, 119)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "SMS Text Format"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(60, 90)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "URL Name"
        '
        'chk_SinglePunch
        '
        Me.chk_SinglePunch.AutoSize = True
        Me.chk_SinglePunch.Location = New System.Drawing.Point(126, 46)
        Me.chk_SinglePunch.Name = "chk_SinglePunch"
        Me.chk_SinglePunch.Size = New System.Drawing.Size(154, 17)
        Me.chk_SinglePunch.TabIndex = 3
        Me.chk_SinglePunch.Text = "Send only for Single Punch"
        Me.chk_SinglePunch.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(415, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "in hours"
        '
        'ddl_DiffInHr
        '
        Me.ddl_DiffInHr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddl_DiffInHr.FormattingEnabled = True
        Me.ddl_DiffInHr.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.ddl_DiffInHr.Location = New System.Drawing.Point(365, 17)
        Me.ddl_DiffInHr.Name = "ddl_DiffInHr"
        Me.ddl_DiffInHr.Size = New System.Drawing.Size(43, 21)
        Me.ddl_DiffInHr.TabIndex = 1
        '
        'chk_EnableSMS
        '
        Me.chk_EnableSMS.AutoSize = True
        Me.chk_EnableSMS.Location = New System.Drawing.Point(126, 19)
        Me.chk_EnableSMS.Name = "chk_EnableSMS"
        Me.chk_EnableSMS.Size = New System.Drawing.Size(233, 17)
        Me.chk_EnableSMS.TabIndex = 0
        Me.chk_EnableSMS.Text = "Enable SMS for new punch recieved in last "
        Me.chk_EnableSMS.UseVisualStyleBackColor = True
        '
        'btn_testSMS
        '
        Me.btn_testSMS.Location = New System.Drawing.Point(12, 526)
        Me.btn_testSMS.Name = "btn_testSMS"
        Me.btn_testSMS.Size = New System.Drawing.Size(102, 23)
        Me.btn_testSMS.TabIndex = 12
        Me.btn_testSMS.Text = "Send Test SMS"
        Me.btn_testSMS.UseVisualStyleBackColor = True
        '
        'btn_Save
        '
        Me.btn_Save.Location = New System.Drawing.Point(436, 526)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(50, 23)
        Me.btn_Save.TabIndex = 10
        Me.btn_Save.Text = "Save"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'Btn_Close
        '
        Me.Btn_Close.Location = New System.Drawing.Point(495, 526)
        Me.Btn_Close.Name = "Btn_Close"
        Me.Btn_Close.Size = New System.Drawing.Size(54, 23)
        Me.Btn_Close.TabIndex = 11
        Me.Btn_Close.Text = "Close"
        Me.Btn_Close.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(16, 355)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(262, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Note:Please do not change the mentioned text format."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(13, 375)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(194, 13)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = " EmployeeCode=<<<EmployeeCode>>>"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(13, 393)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(200, 13)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = " EmployeeName=<<<EmployeeName>>>"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(13, 410)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(134, 13)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = " LogDate=<<<LogDate>>>"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(13, 428)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(134, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = " LogTime=<<<LogTime>>>"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(16, 450)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(488, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "EX 1: <<<EmployeeCode>>> : <<<EmployeeName>>> punched at  <<<LogDate>>> : <<<LogT" & _
            "ime>>>"
        '
        'lbl_error
        '
        Me.lbl_error.AutoSize = True
        Me.lbl_error.ForeColor = System.Drawing.Color.Red
        Me.lbl_error.Location = New System.Drawing.Point(16, 497)
        Me.lbl_error.Name = "lbl_error"
        Me.lbl_error.Size = New System.Drawing.Size(0, 13)
        Me.lbl_error.TabIndex = 19
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Blue
        Me.Label16.Location = New System.Drawing.Point(16, 472)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(408, 13)
        Me.Label16.TabIndex = 20
        Me.Label16.Text = "EX 2: <<<EmployeeCode>>> : <<<EmployeeName>>> is absent on  <<<LogDate>>>."
        '
        'DeviceActivationCodeWebService1
        '
        Me.DeviceActivationCodeWebService1.Credentials = Nothing
        Me.DeviceActivationCodeWebService1.Url = "http://activation.example/DeviceActivationCodeWebService.asmx"
        Me.DeviceActivationCodeWebService1.UseDefaultCredentials = False
        '
        'frmSMSSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(582, 558)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.lbl_error)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btn_testSMS)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.Btn_Close)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmSMSSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SMS Settings"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chk_EnableSMS As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ddl_DiffInHr As System.Windows.Forms.ComboBox
    Friend WithEvents chk_SinglePunch As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_SMSMobNo As System.Windows.Forms.TextBox
    Friend WithEvents txt_SMSTextFormat As System.Windows.Forms.TextBox
    Friend WithEvents txt_URLName As System.Windows.Forms.TextBox
    Friend WithEvents btn_testSMS As System.Windows.Forms.Button
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents Btn_Close As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbl_error As System.Windows.Forms.Label
    Friend WithEvents chk_IsAbsentSMS As System.Windows.Forms.CheckBox
    Friend WithEvents msktxt_BeginTime As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents msktxt_EndTime As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txt_AbsentTextFormat As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents dtp_LastRunDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents DeviceActivationCodeWebService1 As eTimeTrackLiteLibrary.DeviceActivationReference.DeviceActivationCodeWebService
End Class
