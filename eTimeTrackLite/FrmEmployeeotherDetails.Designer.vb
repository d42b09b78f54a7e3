<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEmployeeotherDetails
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_fatherName = New System.Windows.Forms.TextBox()
        Me.txt_MotherName = New System.Windows.Forms.TextBox()
        Me.txt_ContactNo = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_EmailId = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dtp_DateofBirth = New System.Windows.Forms.DateTimePicker()
        Me.txt_placeofBirth = New System.Windows.Forms.TextBox()
        Me.txt_nominee1 = New System.Windows.Forms.TextBox()
        Me.txt_nominee2 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_ResidentailAddress = New System.Windows.Forms.TextBox()
        Me.txt_PermanentAddress = New System.Windows.Forms.TextBox()
        Me.btn_Update = New System.Windows.Forms.Button()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.txt_Remarks = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt_BloodGroup = New System.Windows.Forms.TextBox()
        Me.lbl_EmployeeName = New System.Windows.Forms.Label()
        Me.txt_PassportNumber = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt_MaritalStatus = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txt_Nationality = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txt_OverallExperience = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txt_Qualifications = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txt_ReferenceDetail = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txt_EmergencyContact = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(29, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Father's Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(317, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Mother's Name"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(40, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Contact No."
        '
        'txt_fatherName
        '
        Me.txt_fatherName.Location = New System.Drawing.Point(109, 19)
        Me.txt_fatherName.Name = "txt_fatherName"
        Me.txt_fatherName.Size = New System.Drawing.Size(179, 20)
        Me.txt_fatherName.TabIndex = 1
        '
        'txt_MotherName
        '
        Me.txt_MotherName.Location = New System.Drawing.Point(400, 18)
        Me.txt_MotherName.Name = "txt_MotherName"
        Me.txt_MotherName.Size = New System.Drawing.Size(179, 20)
        Me.txt_MotherName.TabIndex = 2
        '
        'txt_ContactNo
        '
        Me.txt_ContactNo.Location = New System.Drawing.Point(109, 46)
        Me.txt_ContactNo.Name = "txt_ContactNo"
        Me.txt_ContactNo.Size = New System.Drawing.Size(179, 20)
        Me.txt_ContactNo.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(60, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Email Id"
        '
        'txt_EmailId
        '
        Me.txt_EmailId.Location = New System.Drawing.Point(109, 73)
        Me.txt_EmailId.Name = "txt_EmailId"
        Me.txt_EmailId.Size = New System.Drawing.Size(471, 20)
        Me.txt_EmailId.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(340, 133)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Nominee2"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(49, 133)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Nominee1"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(325, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Place of Birth"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(38, 106)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 13)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Date of Birth"
        '
        'dtp_DateofBirth
        '
        Me.dtp_DateofBirth.CustomFormat = "dd-MMMM-yyyy"
        Me.dtp_DateofBirth.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_DateofBirth.Location = New System.Drawing.Point(109, 100)
        Me.dtp_DateofBirth.Name = "dtp_DateofBirth"
        Me.dtp_DateofBirth.Size = New System.Drawing.Size(179, 20)
        Me.dtp_DateofBirth.TabIndex = 5
        '
        'txt_placeofBirth
        '
        Me.txt_placeofBirth.Location = New System.Drawing.Point(400, 100)
        Me.txt_placeofBirth.Name = "txt_placeofBirth"
        Me.txt_placeofBirth.Size = New System.Drawing.Size(179, 20)
        Me.txt_placeofBirth.TabIndex = 6
        '
        'txt_nominee1
        '
        Me.txt_nominee1.Location = New System.Drawing.Point(109, 129)
        Me.txt_nominee1.Name = "txt_nominee1"
        Me.txt_nominee1.Size = New System.Drawing.Size(179, 20)
        Me.txt_nominee1.TabIndex = 7
        '
        'txt_nominee2
        '
        Me.txt_nominee2.Location = New System.Drawing.Point(401, 129)
        Me.txt_nominee2.Name = "txt_nominee2"
        Me.txt_nominee2.Size = New System.Drawing.Size(179, 20)
        Me.txt_nominee2.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(4, 163)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Residentail Address"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(296, 163)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(99, 13)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "Permanent Address"
        '
        'txt_ResidentailAddress
        '
        Me.txt_ResidentailAddress.Location = New System.Drawing.Point(109, 160)
        Me.txt_ResidentailAddress.Multiline = True
        Me.txt_ResidentailAddress.Name = "txt_ResidentailAddress"
        Me.txt_ResidentailAddress.Size = New System.Drawing.Size(179, 80)
        Me.txt_ResidentailAddress.TabIndex = 9
        '
        'txt_PermanentAddress
        '
        Me.txt_PermanentAddress.Location = New System.Drawing.Point(400, 155)
        Me.txt_PermanentAddress.Multiline = True
        Me.txt_PermanentAddress.Name = "txt_PermanentAddress"
        Me.txt_PermanentAddress.Size = New System.Drawing.Size(179, 80)
        Me.txt_PermanentAddress.TabIndex = 10
        '
        'btn_Update
        '
        Me.btn_Update.Location = New System.Drawing.Point(429, 465)
        Me.btn_Update.Name = "btn_Update"
        Me.btn_Update.Size = New System.Drawing.Size(75, 23)
        Me.btn_Update.TabIndex = 12
        Me.btn_Update.Text = "Update"
        Me.btn_Update.UseVisualStyleBackColor = True
        '
        'btn_close
        '
        Me.btn_close.Location = New System.Drawing.Point(510, 465)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(75, 23)
        Me.btn_close.TabIndex = 13
        Me.btn_close.Text = "Close"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'txt_Remarks
        '
        Me.txt_Remarks.Location = New System.Drawing.Point(109, 332)
        Me.txt_Remarks.Multiline = True
        Me.txt_Remarks.Name = "txt_Remarks"
        Me.txt_Remarks.Size = New System.Drawing.Size(179, 80)
        Me.txt_Remarks.TabIndex = 11
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(55, 338)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 13)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Remarks"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txt_EmergencyContact)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.txt_ReferenceDetail)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.txt_Qualifications)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.txt_OverallExperience)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.txt_Nationality)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txt_MaritalStatus)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.txt_PassportNumber)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txt_Remarks)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txt_BloodGroup)
        Me.GroupBox1.Controls.Add(Me.txt_EmailId)
        Me.GroupBox1.Controls.Add(Me.txt_MotherName)
        Me.GroupBox1.Controls.Add(Me.txt_PermanentAddress)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txt_ResidentailAddress)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txt_fatherName)
        Me.GroupBox1.Controls.Add(Me.txt_nominee2)
        Me.GroupBox1.Controls.Add(Me.txt_ContactNo)
        Me.GroupBox1.Controls.Add(Me.txt_nominee1)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txt_placeofBirth)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.dtp_DateofBirth)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(590, 427)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(329, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(66, 13)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "Blood Group"
        '
        'txt_BloodGroup
        '
        Me.txt_BloodGroup.Location = New System.Drawing.Point(400, 46)
        Me.txt_BloodGroup.Name = "txt_BloodGroup"
        Me.txt_BloodGroup.Size = New System.Drawing.Size(179, 20)
        Me.txt_BloodGroup.TabIndex = 24
        '
        'lbl_EmployeeName
        '
        Me.lbl_EmployeeName.AutoSize = True
        Me.lbl_EmployeeName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_EmployeeName.Location = New System.Drawing.Point(8, 12)
        Me.lbl_EmployeeName.Name = "lbl_EmployeeName"
        Me.lbl_EmployeeName.Size = New System.Drawing.Size(93, 13)
        Me.lbl_EmployeeName.TabIndex = 23
        Me.lbl_EmployeeName.Text = "EmployeeName"
        '
        'txt_PassportNumber
        '
        Me.txt_PassportNumber.Location = New System.Drawing.Point(400, 334)
        Me.txt_PassportNumber.Name = "txt_PassportNumber"
        Me.txt_PassportNumber.Size = New System.Drawing.Size(179, 20)
        Me.txt_PassportNumber.TabIndex = 26
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(327, 338)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(68, 13)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "Passport No."
        '
        'txt_MaritalStatus
        '
        Me.txt_MaritalStatus.Location = New System.Drawing.Point(109, 246)
        Me.txt_MaritalStatus.Name = "txt_MaritalStatus"
        Me.txt_MaritalStatus.Size = New System.Drawing.Size(179, 20)
        Me.txt_MaritalStatus.TabIndex = 28
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(33, 250)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(71, 13)
        Me.Label14.TabIndex = 29
        Me.Label14.Text = "Marital Status"
        '
        'txt_Nationality
        '
        Me.txt_Nationality.Location = New System.Drawing.Point(400, 246)
        Me.txt_Nationality.Name = "txt_Nationality"
        Me.txt_Nationality.Size = New System.Drawing.Size(179, 20)
        Me.txt_Nationality.TabIndex = 30
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(339, 250)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 13)
        Me.Label15.TabIndex = 31
        Me.Label15.Text = "Nationality"
        '
        'txt_OverallExperience
        '
        Me.txt_OverallExperience.Location = New System.Drawing.Point(109, 273)
        Me.txt_OverallExperience.Name = "txt_OverallExperience"
        Me.txt_OverallExperience.Size = New System.Drawing.Size(179, 20)
        Me.txt_OverallExperience.TabIndex = 32
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 277)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 13)
        Me.Label16.TabIndex = 33
        Me.Label16.Text = "Overall Experience"
        '
        'txt_Qualifications
        '
        Me.txt_Qualifications.Location = New System.Drawing.Point(400, 273)
        Me.txt_Qualifications.Name = "txt_Qualifications"
        Me.txt_Qualifications.Size = New System.Drawing.Size(179, 20)
        Me.txt_Qualifications.TabIndex = 34
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(325, 277)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(70, 13)
        Me.Label17.TabIndex = 35
        Me.Label17.Text = "Qualifications"
        '
        'txt_ReferenceDetail
        '
        Me.txt_ReferenceDetail.Location = New System.Drawing.Point(109, 302)
        Me.txt_ReferenceDetail.Name = "txt_ReferenceDetail"
        Me.txt_ReferenceDetail.Size = New System.Drawing.Size(179, 20)
        Me.txt_ReferenceDetail.TabIndex = 36
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(17, 306)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(87, 13)
        Me.Label18.TabIndex = 37
        Me.Label18.Text = "Reference Detail"
        '
        'txt_EmergencyContact
        '
        Me.txt_EmergencyContact.Location = New System.Drawing.Point(400, 302)
        Me.txt_EmergencyContact.Name = "txt_EmergencyContact"
        Me.txt_EmergencyContact.Size = New System.Drawing.Size(179, 20)
        Me.txt_EmergencyContact.TabIndex = 38
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(295, 306)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(100, 13)
        Me.Label19.TabIndex = 39
        Me.Label19.Text = "Emergency Contact"
        '
        'FrmEmployeeotherDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(611, 492)
        Me.Controls.Add(Me.lbl_EmployeeName)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.btn_Update)
        Me.Controls.Add(Me.GroupBox1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmEmployeeotherDetails"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Employee Other Details"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_fatherName As System.Windows.Forms.TextBox
    Friend WithEvents txt_MotherName As System.Windows.Forms.TextBox
    Friend WithEvents txt_ContactNo As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_EmailId As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dtp_DateofBirth As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_placeofBirth As System.Windows.Forms.TextBox
    Friend WithEvents txt_nominee1 As System.Windows.Forms.TextBox
    Friend WithEvents txt_nominee2 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txt_ResidentailAddress As System.Windows.Forms.TextBox
    Friend WithEvents txt_PermanentAddress As System.Windows.Forms.TextBox
    Friend WithEvents btn_Update As System.Windows.Forms.Button
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents txt_Remarks As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_EmployeeName As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txt_BloodGroup As System.Windows.Forms.TextBox
    Friend WithEvents txt_EmergencyContact As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txt_ReferenceDetail As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txt_Qualifications As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txt_OverallExperience As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txt_Nationality As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txt_MaritalStatus As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txt_PassportNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
End Class
