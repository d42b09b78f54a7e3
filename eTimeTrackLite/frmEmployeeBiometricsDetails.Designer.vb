<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmployeeBiometricsDetails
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEmployeeBiometricsDetails))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.drp_Group = New System.Windows.Forms.ComboBox
        Me.btn_GroupEdit = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.btn_CardNo = New System.Windows.Forms.Button
        Me.chk_IsFaceTemplatesExists = New System.Windows.Forms.CheckBox
        Me.txt_CardNo = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.pcbx_FID_10 = New System.Windows.Forms.PictureBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.pcbx_FID_9 = New System.Windows.Forms.PictureBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.pcbx_FID_8 = New System.Windows.Forms.PictureBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.pcbx_FID_7 = New System.Windows.Forms.PictureBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.pcbx_FID_6 = New System.Windows.Forms.PictureBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.pcbx_FID_5 = New System.Windows.Forms.PictureBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.pcbx_FID_4 = New System.Windows.Forms.PictureBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.pcbx_FID_3 = New System.Windows.Forms.PictureBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.pcbx_FID_2 = New System.Windows.Forms.PictureBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.pcbx_FID_1 = New System.Windows.Forms.PictureBox
        Me.btn_RegNewFP = New System.Windows.Forms.Button
        Me.btn_Close = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lbl_EmpName = New System.Windows.Forms.Label
        Me.lbl_EmpCode = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btn_ClearFP = New System.Windows.Forms.Button
        Me.cmVersion = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        CType(Me.pcbx_FID_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbx_FID_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbx_FID_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbx_FID_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbx_FID_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbx_FID_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbx_FID_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbx_FID_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbx_FID_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbx_FID_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.drp_Group)
        Me.GroupBox1.Controls.Add(Me.btn_GroupEdit)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.btn_CardNo)
        Me.GroupBox1.Controls.Add(Me.chk_IsFaceTemplatesExists)
        Me.GroupBox1.Controls.Add(Me.txt_CardNo)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.pcbx_FID_10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.pcbx_FID_9)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.pcbx_FID_8)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.pcbx_FID_7)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.pcbx_FID_6)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.pcbx_FID_5)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.pcbx_FID_4)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.pcbx_FID_3)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.pcbx_FID_2)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.pcbx_FID_1)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 73)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(470, 262)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Employee Fingerprint, Face && RFID Card Details"
        '
        'drp_Group
        '
        Me.drp_Group.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Group.Enabled = False
        Me.drp_Group.FormattingEnabled = True
        Me.drp_Group.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.drp_Group.Location = New System.Drawing.Point(348, 223)
        Me.drp_Group.Name = "drp_Group"
        Me.drp_Group.Size = New System.Drawing.Size(50, 21)
        Me.drp_Group.TabIndex = 28
        '
        'btn_GroupEdit
        '
        Me.btn_GroupEdit.Location = New System.Drawing.Point(404, 221)
        Me.btn_GroupEdit.Name = "btn_GroupEdit"
        Me.btn_GroupEdit.Size = New System.Drawing.Size(54, 23)
        Me.btn_GroupEdit.TabIndex = 26
        Me.btn_GroupEdit.Text = "Edit"
        Me.btn_GroupEdit.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(301, 226)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 13)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "Group"
        '
        'btn_CardNo
        '
        Me.btn_CardNo.Location = New System.Drawing.Point(246, 221)
        Me.btn_CardNo.Name = "btn_CardNo"
        Me.btn_CardNo.Size = New System.Drawing.Size(33, 23)
        Me.btn_CardNo.TabIndex = 2
        Me.btn_CardNo.Text = ".."
        Me.btn_CardNo.UseVisualStyleBackColor = True
        '
        'chk_IsFaceTemplatesExists
        '
        Me.chk_IsFaceTemplatesExists.AutoSize = True
        Me.chk_IsFaceTemplatesExists.Enabled = False
        Me.chk_IsFaceTemplatesExists.Location = New System.Drawing.Point(15, 249)
        Me.chk_IsFaceTemplatesExists.Name = "chk_IsFaceTemplatesExists"
        Me.chk_IsFaceTemplatesExists.Size = New System.Drawing.Size(127, 17)
        Me.chk_IsFaceTemplatesExists.TabIndex = 3
        Me.chk_IsFaceTemplatesExists.Text = "Face Template Exists"
        Me.chk_IsFaceTemplatesExists.UseVisualStyleBackColor = True
        Me.chk_IsFaceTemplatesExists.Visible = False
        '
        'txt_CardNo
        '
        Me.txt_CardNo.Enabled = False
        Me.txt_CardNo.Location = New System.Drawing.Point(111, 223)
        Me.txt_CardNo.Name = "txt_CardNo"
        Me.txt_CardNo.Size = New System.Drawing.Size(133, 20)
        Me.txt_CardNo.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(12, 226)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(78, 13)
        Me.Label15.TabIndex = 24
        Me.Label15.Text = "RFID Card #"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(388, 121)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 13)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "FP 10"
        '
        'pcbx_FID_10
        '
        Me.pcbx_FID_10.BackgroundImage = CType(resources.GetObject("pcbx_FID_10.BackgroundImage"), System.Drawing.Image)
        Me.pcbx_FID_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbx_FID_10.Location = New System.Drawing.Point(388, 137)
        Me.pcbx_FID_10.Name = "pcbx_FID_10"
        Me.pcbx_FID_10.Size = New System.Drawing.Size(70, 70)
        Me.pcbx_FID_10.TabIndex = 22
        Me.pcbx_FID_10.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(301, 121)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 13)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "FP 9"
        '
        'pcbx_FID_9
        '
        Me.pcbx_FID_9.BackgroundImage = CType(resources.GetObject("pcbx_FID_9.BackgroundImage"), System.Drawing.Image)
        Me.pcbx_FID_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbx_FID_9.Location = New System.Drawing.Point(301, 137)
        Me.pcbx_FID_9.Name = "pcbx_FID_9"
        Me.pcbx_FID_9.Size = New System.Drawing.Size(70, 70)
        Me.pcbx_FID_9.TabIndex = 20
        Me.pcbx_FID_9.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(208, 121)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 13)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "FP 8"
        '
        'pcbx_FID_8
        '
        Me.pcbx_FID_8.BackgroundImage = CType(resources.GetObject("pcbx_FID_8.BackgroundImage"), System.Drawing.Image)
        Me.pcbx_FID_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbx_FID_8.Location = New System.Drawing.Point(208, 137)
        Me.pcbx_FID_8.Name = "pcbx_FID_8"
        Me.pcbx_FID_8.Size = New System.Drawing.Size(70, 70)
        Me.pcbx_FID_8.TabIndex = 18
        Me.pcbx_FID_8.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(111, 121)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 13)
        Me.Label13.TabIndex = 17
        Me.Label13.Text = "FP 7"
        '
        'pcbx_FID_7
        '
        Me.pcbx_FID_7.BackgroundImage = CType(resources.GetObject("pcbx_FID_7.BackgroundImage"), System.Drawing.Image)
        Me.pcbx_FID_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbx_FID_7.Location = New System.Drawing.Point(111, 137)
        Me.pcbx_FID_7.Name = "pcbx_FID_7"
        Me.pcbx_FID_7.Size = New System.Drawing.Size(70, 70)
        Me.pcbx_FID_7.TabIndex = 16
        Me.pcbx_FID_7.TabStop = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(13, 121)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 13)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "FP 6"
        '
        'pcbx_FID_6
        '
        Me.pcbx_FID_6.BackgroundImage = CType(resources.GetObject("pcbx_FID_6.BackgroundImage"), System.Drawing.Image)
        Me.pcbx_FID_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbx_FID_6.Location = New System.Drawing.Point(13, 137)
        Me.pcbx_FID_6.Name = "pcbx_FID_6"
        Me.pcbx_FID_6.Size = New System.Drawing.Size(70, 70)
        Me.pcbx_FID_6.TabIndex = 14
        Me.pcbx_FID_6.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(388, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 13)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "FP 5"
        '
        'pcbx_FID_5
        '
        Me.pcbx_FID_5.BackgroundImage = CType(resources.GetObject("pcbx_FID_5.BackgroundImage"), System.Drawing.Image)
        Me.pcbx_FID_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbx_FID_5.Location = New System.Drawing.Point(388, 40)
        Me.pcbx_FID_5.Name = "pcbx_FID_5"
        Me.pcbx_FID_5.Size = New System.Drawing.Size(70, 70)
        Me.pcbx_FID_5.TabIndex = 12
        Me.pcbx_FID_5.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(301, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 13)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "FP 4"
        '
        'pcbx_FID_4
        '
        Me.pcbx_FID_4.BackgroundImage = CType(resources.GetObject("pcbx_FID_4.BackgroundImage"), System.Drawing.Image)
        Me.pcbx_FID_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbx_FID_4.Location = New System.Drawing.Point(301, 40)
        Me.pcbx_FID_4.Name = "pcbx_FID_4"
        Me.pcbx_FID_4.Size = New System.Drawing.Size(70, 70)
        Me.pcbx_FID_4.TabIndex = 10
        Me.pcbx_FID_4.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(208, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "FP 3"
        '
        'pcbx_FID_3
        '
        Me.pcbx_FID_3.BackgroundImage = CType(resources.GetObject("pcbx_FID_3.BackgroundImage"), System.Drawing.Image)
        Me.pcbx_FID_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbx_FID_3.Location = New System.Drawing.Point(208, 40)
        Me.pcbx_FID_3.Name = "pcbx_FID_3"
        Me.pcbx_FID_3.Size = New System.Drawing.Size(70, 70)
        Me.pcbx_FID_3.TabIndex = 8
        Me.pcbx_FID_3.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(111, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "FP 2"
        '
        'pcbx_FID_2
        '
        Me.pcbx_FID_2.BackgroundImage = CType(resources.GetObject("pcbx_FID_2.BackgroundImage"), System.Drawing.Image)
        Me.pcbx_FID_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbx_FID_2.Location = New System.Drawing.Point(111, 40)
        Me.pcbx_FID_2.Name = "pcbx_FID_2"
        Me.pcbx_FID_2.Size = New System.Drawing.Size(70, 70)
        Me.pcbx_FID_2.TabIndex = 6
        Me.pcbx_FID_2.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "FP 1"
        '
        'pcbx_FID_1
        '
        Me.pcbx_FID_1.BackgroundImage = CType(resources.GetObject("pcbx_FID_1.BackgroundImage"), System.Drawing.Image)
        Me.pcbx_FID_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcbx_FID_1.InitialImage = Nothing
        Me.pcbx_FID_1.Location = New System.Drawing.Point(13, 40)
        Me.pcbx_FID_1.Name = "pcbx_FID_1"
        Me.pcbx_FID_1.Size = New System.Drawing.Size(70, 70)
        Me.pcbx_FID_1.TabIndex = 0
        Me.pcbx_FID_1.TabStop = False
        '
        'btn_RegNewFP
        '
        Me.btn_RegNewFP.Location = New System.Drawing.Point(155, 352)
        Me.btn_RegNewFP.Name = "btn_RegNewFP"
        Me.btn_RegNewFP.Size = New System.Drawing.Size(134, 23)
        Me.btn_RegNewFP.TabIndex = 4
        Me.btn_RegNewFP.Text = "Register new Fingerprint"
        Me.btn_RegNewFP.UseVisualStyleBackColor = True
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(415, 352)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(64, 23)
        Me.btn_Close.TabIndex = 7
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lbl_EmpName)
        Me.Panel1.Controls.Add(Me.lbl_EmpCode)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(493, 32)
        Me.Panel1.TabIndex = 14
        '
        'lbl_EmpName
        '
        Me.lbl_EmpName.AutoSize = True
        Me.lbl_EmpName.Location = New System.Drawing.Point(334, 8)
        Me.lbl_EmpName.Name = "lbl_EmpName"
        Me.lbl_EmpName.Size = New System.Drawing.Size(84, 13)
        Me.lbl_EmpName.TabIndex = 13
        Me.lbl_EmpName.Text = "Employee Name"
        '
        'lbl_EmpCode
        '
        Me.lbl_EmpCode.AutoSize = True
        Me.lbl_EmpCode.Location = New System.Drawing.Point(103, 8)
        Me.lbl_EmpCode.Name = "lbl_EmpCode"
        Me.lbl_EmpCode.Size = New System.Drawing.Size(81, 13)
        Me.lbl_EmpCode.TabIndex = 12
        Me.lbl_EmpCode.Text = "Employee Code"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(231, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Employee Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Employee Code"
        '
        'btn_ClearFP
        '
        Me.btn_ClearFP.Location = New System.Drawing.Point(295, 352)
        Me.btn_ClearFP.Name = "btn_ClearFP"
        Me.btn_ClearFP.Size = New System.Drawing.Size(114, 23)
        Me.btn_ClearFP.TabIndex = 5
        Me.btn_ClearFP.Text = "Clear All Fingerprints"
        Me.btn_ClearFP.UseVisualStyleBackColor = True
        '
        'cmVersion
        '
        Me.cmVersion.FormattingEnabled = True
        Me.cmVersion.Items.AddRange(New Object() {"9", "10"})
        Me.cmVersion.Location = New System.Drawing.Point(74, 40)
        Me.cmVersion.Name = "cmVersion"
        Me.cmVersion.Size = New System.Drawing.Size(61, 21)
        Me.cmVersion.TabIndex = 59
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 13)
        Me.Label4.TabIndex = 58
        Me.Label4.Text = "FP Version:"
        '
        'frmEmployeeBiometricsDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(493, 384)
        Me.Controls.Add(Me.cmVersion)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btn_ClearFP)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.btn_RegNewFP)
        Me.Controls.Add(Me.GroupBox1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEmployeeBiometricsDetails"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Employee Biometrics Details"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.pcbx_FID_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbx_FID_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbx_FID_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbx_FID_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbx_FID_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbx_FID_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbx_FID_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbx_FID_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbx_FID_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbx_FID_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents pcbx_FID_10 As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents pcbx_FID_9 As System.Windows.Forms.PictureBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents pcbx_FID_8 As System.Windows.Forms.PictureBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents pcbx_FID_7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents pcbx_FID_6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents pcbx_FID_5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents pcbx_FID_4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents pcbx_FID_3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pcbx_FID_2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pcbx_FID_1 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_RegNewFP As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl_EmpName As System.Windows.Forms.Label
    Friend WithEvents lbl_EmpCode As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chk_IsFaceTemplatesExists As System.Windows.Forms.CheckBox
    Friend WithEvents txt_CardNo As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btn_ClearFP As System.Windows.Forms.Button
    Friend WithEvents btn_CardNo As System.Windows.Forms.Button
    Friend WithEvents btn_GroupEdit As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents drp_Group As System.Windows.Forms.ComboBox
    Friend WithEvents cmVersion As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
