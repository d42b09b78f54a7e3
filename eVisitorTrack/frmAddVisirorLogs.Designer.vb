<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddVisirorLogs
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
        Me.components = New System.ComponentModel.Container()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.drp_location = New System.Windows.Forms.ComboBox()
        Me.txt_designation = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.chk_IsVIPVisitor = New System.Windows.Forms.CheckBox()
        Me.chk_isregularVisitor = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_Remarks = New System.Windows.Forms.TextBox()
        Me.pcb_fingerPrint2 = New System.Windows.Forms.PictureBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_MobileNo = New System.Windows.Forms.TextBox()
        Me.pcb_fingerPrint1 = New System.Windows.Forms.PictureBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.drp_VisitorType = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_eMail = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pcb_Photo2 = New System.Windows.Forms.PictureBox()
        Me.txt_PhoneNo = New System.Windows.Forms.TextBox()
        Me.pcb_Photo1 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_VisitorAddress = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_VisitorCompany = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_VisitorName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btn_generateBadge = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lnk_Rights = New System.Windows.Forms.LinkLabel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.drp_AccessCard = New System.Windows.Forms.ComboBox()
        Me.lbl_EmployeeDesignation = New System.Windows.Forms.Label()
        Me.txtSerialNo = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txt_visitorlogsRemarks = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txt_BadgeValidity = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txt_IdCard = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txt_NoofPeople = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.rbtn_multiple = New System.Windows.Forms.RadioButton()
        Me.rbtn_Alone = New System.Windows.Forms.RadioButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.drp_GateNo = New System.Windows.Forms.ComboBox()
        Me.btn_SelectEmployee = New System.Windows.Forms.Button()
        Me.txt_EmployeeName = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txt_MaterialCarried = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txt_vehicleNo = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.drp_status = New System.Windows.Forms.ComboBox()
        Me.drp_Vehicle = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.dtp_Outtime = New System.Windows.Forms.DateTimePicker()
        Me.dtp_Intime = New System.Windows.Forms.DateTimePicker()
        Me.drp_Purpose = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lbl_EmployeeId = New System.Windows.Forms.Label()
        Me.lnk_selectExisitingVisitor = New System.Windows.Forms.LinkLabel()
        Me.lnk_AddNewVisitor = New System.Windows.Forms.LinkLabel()
        Me.lnk_selectVisitorByfinger = New System.Windows.Forms.LinkLabel()
        Me.Tmr_CheckCardValidity = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.pcb_fingerPrint2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcb_fingerPrint1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcb_Photo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcb_Photo1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.drp_location)
        Me.GroupBox1.Controls.Add(Me.txt_designation)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.chk_IsVIPVisitor)
        Me.GroupBox1.Controls.Add(Me.chk_isregularVisitor)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txt_Remarks)
        Me.GroupBox1.Controls.Add(Me.pcb_fingerPrint2)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txt_MobileNo)
        Me.GroupBox1.Controls.Add(Me.pcb_fingerPrint1)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.drp_VisitorType)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txt_eMail)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.pcb_Photo2)
        Me.GroupBox1.Controls.Add(Me.txt_PhoneNo)
        Me.GroupBox1.Controls.Add(Me.pcb_Photo1)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txt_VisitorAddress)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txt_VisitorCompany)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txt_VisitorName)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 243)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(807, 304)
        Me.GroupBox1.TabIndex = 55
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Visitor Details"
        '
        'drp_location
        '
        Me.drp_location.FormattingEnabled = True
        Me.drp_location.Location = New System.Drawing.Point(68, 83)
        Me.drp_location.Name = "drp_location"
        Me.drp_location.Size = New System.Drawing.Size(178, 21)
        Me.drp_location.TabIndex = 24
        '
        'txt_designation
        '
        Me.txt_designation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_designation.Location = New System.Drawing.Point(321, 85)
        Me.txt_designation.Name = "txt_designation"
        Me.txt_designation.Size = New System.Drawing.Size(178, 20)
        Me.txt_designation.TabIndex = 25
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(256, 87)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(63, 13)
        Me.Label15.TabIndex = 52
        Me.Label15.Text = "Designation"
        '
        'chk_IsVIPVisitor
        '
        Me.chk_IsVIPVisitor.AutoSize = True
        Me.chk_IsVIPVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_IsVIPVisitor.Location = New System.Drawing.Point(361, 29)
        Me.chk_IsVIPVisitor.Name = "chk_IsVIPVisitor"
        Me.chk_IsVIPVisitor.Size = New System.Drawing.Size(85, 17)
        Me.chk_IsVIPVisitor.TabIndex = 21
        Me.chk_IsVIPVisitor.Text = "Is VIP Visitor"
        Me.chk_IsVIPVisitor.UseVisualStyleBackColor = True
        '
        'chk_isregularVisitor
        '
        Me.chk_isregularVisitor.AutoSize = True
        Me.chk_isregularVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_isregularVisitor.Location = New System.Drawing.Point(250, 28)
        Me.chk_isregularVisitor.Name = "chk_isregularVisitor"
        Me.chk_isregularVisitor.Size = New System.Drawing.Size(105, 17)
        Me.chk_isregularVisitor.TabIndex = 20
        Me.chk_isregularVisitor.Text = "Is Regular Visitor"
        Me.chk_isregularVisitor.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(538, 162)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 13)
        Me.Label12.TabIndex = 36
        Me.Label12.Text = "Fingerprint 1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(679, 162)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "Fingerprint 2"
        '
        'txt_Remarks
        '
        Me.txt_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Remarks.Location = New System.Drawing.Point(68, 237)
        Me.txt_Remarks.Multiline = True
        Me.txt_Remarks.Name = "txt_Remarks"
        Me.txt_Remarks.Size = New System.Drawing.Size(430, 59)
        Me.txt_Remarks.TabIndex = 29
        '
        'pcb_fingerPrint2
        '
        Me.pcb_fingerPrint2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcb_fingerPrint2.Location = New System.Drawing.Point(681, 178)
        Me.pcb_fingerPrint2.Name = "pcb_fingerPrint2"
        Me.pcb_fingerPrint2.Size = New System.Drawing.Size(115, 115)
        Me.pcb_fingerPrint2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_fingerPrint2.TabIndex = 45
        Me.pcb_fingerPrint2.TabStop = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(16, 242)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(49, 13)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "Remarks"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(17, 87)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 13)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Location"
        '
        'txt_MobileNo
        '
        Me.txt_MobileNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_MobileNo.Location = New System.Drawing.Point(321, 116)
        Me.txt_MobileNo.Name = "txt_MobileNo"
        Me.txt_MobileNo.Size = New System.Drawing.Size(178, 20)
        Me.txt_MobileNo.TabIndex = 27
        '
        'pcb_fingerPrint1
        '
        Me.pcb_fingerPrint1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcb_fingerPrint1.Location = New System.Drawing.Point(541, 178)
        Me.pcb_fingerPrint1.Name = "pcb_fingerPrint1"
        Me.pcb_fingerPrint1.Size = New System.Drawing.Size(115, 115)
        Me.pcb_fingerPrint1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_fingerPrint1.TabIndex = 38
        Me.pcb_fingerPrint1.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(256, 119)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 13)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Mobile No"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(538, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(44, 13)
        Me.Label11.TabIndex = 36
        Me.Label11.Text = "Photo 1"
        '
        'drp_VisitorType
        '
        Me.drp_VisitorType.FormattingEnabled = True
        Me.drp_VisitorType.Location = New System.Drawing.Point(321, 54)
        Me.drp_VisitorType.Name = "drp_VisitorType"
        Me.drp_VisitorType.Size = New System.Drawing.Size(178, 21)
        Me.drp_VisitorType.TabIndex = 23
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(256, 57)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Visitor Type"
        '
        'txt_eMail
        '
        Me.txt_eMail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_eMail.Location = New System.Drawing.Point(68, 142)
        Me.txt_eMail.Name = "txt_eMail"
        Me.txt_eMail.Size = New System.Drawing.Size(430, 20)
        Me.txt_eMail.TabIndex = 28
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(679, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 43
        Me.Label7.Text = "Photo 2"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(21, 145)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "eMail Id"
        '
        'pcb_Photo2
        '
        Me.pcb_Photo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcb_Photo2.Location = New System.Drawing.Point(681, 41)
        Me.pcb_Photo2.Name = "pcb_Photo2"
        Me.pcb_Photo2.Size = New System.Drawing.Size(115, 115)
        Me.pcb_Photo2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_Photo2.TabIndex = 44
        Me.pcb_Photo2.TabStop = False
        '
        'txt_PhoneNo
        '
        Me.txt_PhoneNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_PhoneNo.Location = New System.Drawing.Point(68, 113)
        Me.txt_PhoneNo.Name = "txt_PhoneNo"
        Me.txt_PhoneNo.Size = New System.Drawing.Size(178, 20)
        Me.txt_PhoneNo.TabIndex = 26
        '
        'pcb_Photo1
        '
        Me.pcb_Photo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcb_Photo1.Location = New System.Drawing.Point(540, 39)
        Me.pcb_Photo1.Name = "pcb_Photo1"
        Me.pcb_Photo1.Size = New System.Drawing.Size(115, 115)
        Me.pcb_Photo1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_Photo1.TabIndex = 37
        Me.pcb_Photo1.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(10, 117)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Phone No"
        '
        'txt_VisitorAddress
        '
        Me.txt_VisitorAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_VisitorAddress.Location = New System.Drawing.Point(68, 171)
        Me.txt_VisitorAddress.Multiline = True
        Me.txt_VisitorAddress.Name = "txt_VisitorAddress"
        Me.txt_VisitorAddress.Size = New System.Drawing.Size(430, 57)
        Me.txt_VisitorAddress.TabIndex = 29
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(20, 181)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Address"
        '
        'txt_VisitorCompany
        '
        Me.txt_VisitorCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_VisitorCompany.Location = New System.Drawing.Point(68, 54)
        Me.txt_VisitorCompany.Name = "txt_VisitorCompany"
        Me.txt_VisitorCompany.Size = New System.Drawing.Size(178, 20)
        Me.txt_VisitorCompany.TabIndex = 22
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Company "
        '
        'txt_VisitorName
        '
        Me.txt_VisitorName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_VisitorName.Location = New System.Drawing.Point(68, 26)
        Me.txt_VisitorName.Name = "txt_VisitorName"
        Me.txt_VisitorName.Size = New System.Drawing.Size(178, 20)
        Me.txt_VisitorName.TabIndex = 19
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(30, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Name"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.SlateGray
        Me.Panel3.Controls.Add(Me.btn_generateBadge)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 550)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(821, 42)
        Me.Panel3.TabIndex = 37
        '
        'btn_generateBadge
        '
        Me.btn_generateBadge.Location = New System.Drawing.Point(6, 5)
        Me.btn_generateBadge.Name = "btn_generateBadge"
        Me.btn_generateBadge.Size = New System.Drawing.Size(122, 23)
        Me.btn_generateBadge.TabIndex = 6
        Me.btn_generateBadge.Text = "Generate Badge"
        Me.btn_generateBadge.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btn_Save)
        Me.Panel4.Controls.Add(Me.btn_Close)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4.ForeColor = System.Drawing.Color.Black
        Me.Panel4.Location = New System.Drawing.Point(574, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(247, 42)
        Me.Panel4.TabIndex = 5
        '
        'btn_Save
        '
        Me.btn_Save.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Save.ForeColor = System.Drawing.Color.Black
        Me.btn_Save.Location = New System.Drawing.Point(77, 6)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(75, 23)
        Me.btn_Save.TabIndex = 18
        Me.btn_Save.Text = "Save"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'btn_Close
        '
        Me.btn_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.ForeColor = System.Drawing.Color.Black
        Me.btn_Close.Location = New System.Drawing.Point(158, 6)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 19
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SlateGray
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(821, 226)
        Me.Panel1.TabIndex = 52
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.White
        Me.GroupBox4.Controls.Add(Me.lnk_Rights)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.drp_AccessCard)
        Me.GroupBox4.Controls.Add(Me.lbl_EmployeeDesignation)
        Me.GroupBox4.Controls.Add(Me.txtSerialNo)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.txt_visitorlogsRemarks)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.txt_BadgeValidity)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.txt_IdCard)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.txt_NoofPeople)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.rbtn_multiple)
        Me.GroupBox4.Controls.Add(Me.rbtn_Alone)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.drp_GateNo)
        Me.GroupBox4.Controls.Add(Me.btn_SelectEmployee)
        Me.GroupBox4.Controls.Add(Me.txt_EmployeeName)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.txt_MaterialCarried)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.txt_vehicleNo)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.drp_status)
        Me.GroupBox4.Controls.Add(Me.drp_Vehicle)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.dtp_Outtime)
        Me.GroupBox4.Controls.Add(Me.dtp_Intime)
        Me.GroupBox4.Controls.Add(Me.drp_Purpose)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.lbl_EmployeeId)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(6, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(809, 219)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Visitor Log"
        '
        'lnk_Rights
        '
        Me.lnk_Rights.AutoSize = True
        Me.lnk_Rights.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lnk_Rights.Location = New System.Drawing.Point(207, 197)
        Me.lnk_Rights.Name = "lnk_Rights"
        Me.lnk_Rights.Size = New System.Drawing.Size(83, 13)
        Me.lnk_Rights.TabIndex = 83
        Me.lnk_Rights.TabStop = True
        Me.lnk_Rights.Text = "Assigned Rights"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(4, 196)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(63, 13)
        Me.Label28.TabIndex = 82
        Me.Label28.Text = "Issued Card"
        '
        'drp_AccessCard
        '
        Me.drp_AccessCard.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_AccessCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_AccessCard.FormattingEnabled = True
        Me.drp_AccessCard.Items.AddRange(New Object() {"None", "2 Wheeler", "4 Wheeler"})
        Me.drp_AccessCard.Location = New System.Drawing.Point(70, 192)
        Me.drp_AccessCard.Name = "drp_AccessCard"
        Me.drp_AccessCard.Size = New System.Drawing.Size(133, 21)
        Me.drp_AccessCard.TabIndex = 81
        '
        'lbl_EmployeeDesignation
        '
        Me.lbl_EmployeeDesignation.AutoSize = True
        Me.lbl_EmployeeDesignation.Location = New System.Drawing.Point(180, 19)
        Me.lbl_EmployeeDesignation.Name = "lbl_EmployeeDesignation"
        Me.lbl_EmployeeDesignation.Size = New System.Drawing.Size(0, 25)
        Me.lbl_EmployeeDesignation.TabIndex = 80
        Me.lbl_EmployeeDesignation.Visible = False
        '
        'txtSerialNo
        '
        Me.txtSerialNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtSerialNo.Location = New System.Drawing.Point(657, 24)
        Me.txtSerialNo.Name = "txtSerialNo"
        Me.txtSerialNo.ReadOnly = True
        Me.txtSerialNo.Size = New System.Drawing.Size(135, 20)
        Me.txtSerialNo.TabIndex = 78
        Me.txtSerialNo.Text = "Unsigned"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(588, 27)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(63, 13)
        Me.Label27.TabIndex = 79
        Me.Label27.Text = "Serial No."
        '
        'txt_visitorlogsRemarks
        '
        Me.txt_visitorlogsRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txt_visitorlogsRemarks.Location = New System.Drawing.Point(500, 76)
        Me.txt_visitorlogsRemarks.Name = "txt_visitorlogsRemarks"
        Me.txt_visitorlogsRemarks.Size = New System.Drawing.Size(295, 20)
        Me.txt_visitorlogsRemarks.TabIndex = 74
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(418, 79)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(83, 13)
        Me.Label24.TabIndex = 75
        Me.Label24.Text = "Badge Remarks"
        '
        'txt_BadgeValidity
        '
        Me.txt_BadgeValidity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txt_BadgeValidity.Location = New System.Drawing.Point(283, 158)
        Me.txt_BadgeValidity.Name = "txt_BadgeValidity"
        Me.txt_BadgeValidity.Size = New System.Drawing.Size(134, 20)
        Me.txt_BadgeValidity.TabIndex = 72
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(208, 161)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(74, 13)
        Me.Label21.TabIndex = 73
        Me.Label21.Text = "Badge Validity"
        '
        'txt_IdCard
        '
        Me.txt_IdCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txt_IdCard.Location = New System.Drawing.Point(70, 158)
        Me.txt_IdCard.Name = "txt_IdCard"
        Me.txt_IdCard.Size = New System.Drawing.Size(133, 20)
        Me.txt_IdCard.TabIndex = 13
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(20, 160)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(43, 13)
        Me.Label16.TabIndex = 69
        Me.Label16.Text = "ID Card"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(21, 109)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(42, 13)
        Me.Label20.TabIndex = 68
        Me.Label20.Text = "Vehicle"
        '
        'txt_NoofPeople
        '
        Me.txt_NoofPeople.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txt_NoofPeople.Location = New System.Drawing.Point(283, 132)
        Me.txt_NoofPeople.Name = "txt_NoofPeople"
        Me.txt_NoofPeople.Size = New System.Drawing.Size(135, 20)
        Me.txt_NoofPeople.TabIndex = 12
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(205, 136)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(72, 13)
        Me.Label17.TabIndex = 66
        Me.Label17.Text = "No. of People"
        '
        'rbtn_multiple
        '
        Me.rbtn_multiple.AutoSize = True
        Me.rbtn_multiple.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_multiple.Location = New System.Drawing.Point(133, 133)
        Me.rbtn_multiple.Name = "rbtn_multiple"
        Me.rbtn_multiple.Size = New System.Drawing.Size(61, 17)
        Me.rbtn_multiple.TabIndex = 11
        Me.rbtn_multiple.Text = "Multiple"
        Me.rbtn_multiple.UseVisualStyleBackColor = True
        '
        'rbtn_Alone
        '
        Me.rbtn_Alone.AutoSize = True
        Me.rbtn_Alone.Checked = True
        Me.rbtn_Alone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtn_Alone.Location = New System.Drawing.Point(71, 132)
        Me.rbtn_Alone.Name = "rbtn_Alone"
        Me.rbtn_Alone.Size = New System.Drawing.Size(52, 17)
        Me.rbtn_Alone.TabIndex = 10
        Me.rbtn_Alone.TabStop = True
        Me.rbtn_Alone.Text = "Alone"
        Me.rbtn_Alone.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(447, 106)
        Me.Label13.MaximumSize = New System.Drawing.Size(50, 50)
        Me.Label13.MinimumSize = New System.Drawing.Size(50, 50)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(50, 50)
        Me.Label13.TabIndex = 61
        Me.Label13.Text = "Material Carried Inside"
        '
        'drp_GateNo
        '
        Me.drp_GateNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_GateNo.FormattingEnabled = True
        Me.drp_GateNo.Location = New System.Drawing.Point(500, 47)
        Me.drp_GateNo.Name = "drp_GateNo"
        Me.drp_GateNo.Size = New System.Drawing.Size(105, 21)
        Me.drp_GateNo.TabIndex = 4
        '
        'btn_SelectEmployee
        '
        Me.btn_SelectEmployee.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_SelectEmployee.Location = New System.Drawing.Point(205, 42)
        Me.btn_SelectEmployee.Name = "btn_SelectEmployee"
        Me.btn_SelectEmployee.Size = New System.Drawing.Size(32, 23)
        Me.btn_SelectEmployee.TabIndex = 2
        Me.btn_SelectEmployee.Text = "..."
        Me.btn_SelectEmployee.UseVisualStyleBackColor = True
        '
        'txt_EmployeeName
        '
        Me.txt_EmployeeName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_EmployeeName.Location = New System.Drawing.Point(68, 44)
        Me.txt_EmployeeName.Name = "txt_EmployeeName"
        Me.txt_EmployeeName.ReadOnly = True
        Me.txt_EmployeeName.Size = New System.Drawing.Size(135, 20)
        Me.txt_EmployeeName.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(9, 47)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(54, 13)
        Me.Label19.TabIndex = 56
        Me.Label19.Text = "To Meet"
        '
        'txt_MaterialCarried
        '
        Me.txt_MaterialCarried.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_MaterialCarried.Location = New System.Drawing.Point(500, 104)
        Me.txt_MaterialCarried.Multiline = True
        Me.txt_MaterialCarried.Name = "txt_MaterialCarried"
        Me.txt_MaterialCarried.Size = New System.Drawing.Size(295, 74)
        Me.txt_MaterialCarried.TabIndex = 14
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(444, 53)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(50, 13)
        Me.Label26.TabIndex = 43
        Me.Label26.Text = "Gate No."
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(240, 49)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(43, 13)
        Me.Label29.TabIndex = 41
        Me.Label29.Text = "Status"
        '
        'txt_vehicleNo
        '
        Me.txt_vehicleNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txt_vehicleNo.Location = New System.Drawing.Point(283, 103)
        Me.txt_vehicleNo.Name = "txt_vehicleNo"
        Me.txt_vehicleNo.Size = New System.Drawing.Size(135, 20)
        Me.txt_vehicleNo.TabIndex = 9
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label25.Location = New System.Drawing.Point(215, 107)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(62, 13)
        Me.Label25.TabIndex = 40
        Me.Label25.Text = "Vehicle No."
        '
        'drp_status
        '
        Me.drp_status.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_status.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_status.FormattingEnabled = True
        Me.drp_status.Items.AddRange(New Object() {"Arrived", "Not Arrived", "Arrived & Left"})
        Me.drp_status.Location = New System.Drawing.Point(283, 45)
        Me.drp_status.Name = "drp_status"
        Me.drp_status.Size = New System.Drawing.Size(135, 21)
        Me.drp_status.TabIndex = 3
        '
        'drp_Vehicle
        '
        Me.drp_Vehicle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_Vehicle.FormattingEnabled = True
        Me.drp_Vehicle.Items.AddRange(New Object() {"None", "2 Wheeler", "4 Wheeler"})
        Me.drp_Vehicle.Location = New System.Drawing.Point(70, 104)
        Me.drp_Vehicle.Name = "drp_Vehicle"
        Me.drp_Vehicle.Size = New System.Drawing.Size(133, 21)
        Me.drp_Vehicle.TabIndex = 8
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(230, 79)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(50, 13)
        Me.Label22.TabIndex = 38
        Me.Label22.Text = "Out Time"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(14, 78)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(49, 13)
        Me.Label23.TabIndex = 36
        Me.Label23.Text = "In Time"
        '
        'dtp_Outtime
        '
        Me.dtp_Outtime.CustomFormat = "dd-MMM-yyyy HH:mm:ss"
        Me.dtp_Outtime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_Outtime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_Outtime.Location = New System.Drawing.Point(283, 77)
        Me.dtp_Outtime.Name = "dtp_Outtime"
        Me.dtp_Outtime.Size = New System.Drawing.Size(135, 20)
        Me.dtp_Outtime.TabIndex = 7
        '
        'dtp_Intime
        '
        Me.dtp_Intime.CustomFormat = "dd-MMM-yyyy HH:mm:ss"
        Me.dtp_Intime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_Intime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_Intime.Location = New System.Drawing.Point(68, 75)
        Me.dtp_Intime.Name = "dtp_Intime"
        Me.dtp_Intime.Size = New System.Drawing.Size(135, 20)
        Me.dtp_Intime.TabIndex = 6
        '
        'drp_Purpose
        '
        Me.drp_Purpose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_Purpose.FormattingEnabled = True
        Me.drp_Purpose.Location = New System.Drawing.Point(657, 48)
        Me.drp_Purpose.Name = "drp_Purpose"
        Me.drp_Purpose.Size = New System.Drawing.Size(135, 21)
        Me.drp_Purpose.TabIndex = 5
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(606, 52)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 13)
        Me.Label18.TabIndex = 32
        Me.Label18.Text = "Purpose"
        '
        'lbl_EmployeeId
        '
        Me.lbl_EmployeeId.AutoSize = True
        Me.lbl_EmployeeId.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_EmployeeId.Location = New System.Drawing.Point(48, 48)
        Me.lbl_EmployeeId.Name = "lbl_EmployeeId"
        Me.lbl_EmployeeId.Size = New System.Drawing.Size(14, 13)
        Me.lbl_EmployeeId.TabIndex = 71
        Me.lbl_EmployeeId.Text = "0"
        Me.lbl_EmployeeId.Visible = False
        '
        'lnk_selectExisitingVisitor
        '
        Me.lnk_selectExisitingVisitor.AutoSize = True
        Me.lnk_selectExisitingVisitor.BackColor = System.Drawing.Color.White
        Me.lnk_selectExisitingVisitor.ForeColor = System.Drawing.Color.Blue
        Me.lnk_selectExisitingVisitor.LinkColor = System.Drawing.Color.Blue
        Me.lnk_selectExisitingVisitor.Location = New System.Drawing.Point(574, 229)
        Me.lnk_selectExisitingVisitor.Name = "lnk_selectExisitingVisitor"
        Me.lnk_selectExisitingVisitor.Size = New System.Drawing.Size(107, 13)
        Me.lnk_selectExisitingVisitor.TabIndex = 16
        Me.lnk_selectExisitingVisitor.TabStop = True
        Me.lnk_selectExisitingVisitor.Text = "Select Existing Visitor"
        '
        'lnk_AddNewVisitor
        '
        Me.lnk_AddNewVisitor.AutoSize = True
        Me.lnk_AddNewVisitor.BackColor = System.Drawing.Color.White
        Me.lnk_AddNewVisitor.ForeColor = System.Drawing.Color.Blue
        Me.lnk_AddNewVisitor.LinkColor = System.Drawing.Color.Blue
        Me.lnk_AddNewVisitor.Location = New System.Drawing.Point(488, 229)
        Me.lnk_AddNewVisitor.Name = "lnk_AddNewVisitor"
        Me.lnk_AddNewVisitor.Size = New System.Drawing.Size(81, 13)
        Me.lnk_AddNewVisitor.TabIndex = 15
        Me.lnk_AddNewVisitor.TabStop = True
        Me.lnk_AddNewVisitor.Text = "Add New visitor"
        '
        'lnk_selectVisitorByfinger
        '
        Me.lnk_selectVisitorByfinger.AutoSize = True
        Me.lnk_selectVisitorByfinger.BackColor = System.Drawing.Color.White
        Me.lnk_selectVisitorByfinger.ForeColor = System.Drawing.Color.Blue
        Me.lnk_selectVisitorByfinger.LinkColor = System.Drawing.Color.Blue
        Me.lnk_selectVisitorByfinger.Location = New System.Drawing.Point(686, 229)
        Me.lnk_selectVisitorByfinger.Name = "lnk_selectVisitorByfinger"
        Me.lnk_selectVisitorByfinger.Size = New System.Drawing.Size(114, 13)
        Me.lnk_selectVisitorByfinger.TabIndex = 17
        Me.lnk_selectVisitorByfinger.TabStop = True
        Me.lnk_selectVisitorByfinger.Text = "Select Visitor by Finger"
        '
        'Tmr_CheckCardValidity
        '
        Me.Tmr_CheckCardValidity.Enabled = True
        '
        'frmAddVisirorLogs
        '
        Me.AcceptButton = Me.btn_Save
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(821, 592)
        Me.Controls.Add(Me.lnk_selectVisitorByfinger)
        Me.Controls.Add(Me.lnk_selectExisitingVisitor)
        Me.Controls.Add(Me.lnk_AddNewVisitor)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddVisirorLogs"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Visiror Logs"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.pcb_fingerPrint2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcb_fingerPrint1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcb_Photo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcb_Photo1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_designation As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents chk_IsVIPVisitor As System.Windows.Forms.CheckBox
    Friend WithEvents chk_isregularVisitor As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_Remarks As System.Windows.Forms.TextBox
    Friend WithEvents pcb_fingerPrint2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txt_MobileNo As System.Windows.Forms.TextBox
    Friend WithEvents pcb_fingerPrint1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents drp_VisitorType As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_eMail As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pcb_Photo2 As System.Windows.Forms.PictureBox
    Friend WithEvents txt_PhoneNo As System.Windows.Forms.TextBox
    Friend WithEvents pcb_Photo1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_VisitorAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_VisitorCompany As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_VisitorName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lnk_selectExisitingVisitor As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_AddNewVisitor As System.Windows.Forms.LinkLabel
    Friend WithEvents drp_location As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txt_vehicleNo As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents drp_status As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents dtp_Outtime As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_Intime As System.Windows.Forms.DateTimePicker
    Friend WithEvents drp_Purpose As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txt_MaterialCarried As System.Windows.Forms.TextBox
    Friend WithEvents btn_SelectEmployee As System.Windows.Forms.Button
    Friend WithEvents txt_EmployeeName As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents drp_GateNo As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents drp_Vehicle As System.Windows.Forms.ComboBox
    Friend WithEvents txt_IdCard As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txt_NoofPeople As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents rbtn_multiple As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_Alone As System.Windows.Forms.RadioButton
    Friend WithEvents lnk_selectVisitorByfinger As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl_EmployeeId As System.Windows.Forms.Label
    Friend WithEvents btn_generateBadge As System.Windows.Forms.Button
    Friend WithEvents txt_BadgeValidity As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txt_visitorlogsRemarks As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtSerialNo As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents lbl_EmployeeDesignation As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents drp_AccessCard As System.Windows.Forms.ComboBox
    Friend WithEvents lnk_Rights As System.Windows.Forms.LinkLabel
    Friend WithEvents Tmr_CheckCardValidity As System.Windows.Forms.Timer

End Class
