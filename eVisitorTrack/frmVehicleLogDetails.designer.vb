<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVehicleLogDetails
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btn_GenerateBadge = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.txt_VehicleOwnerPhoneNumber = New System.Windows.Forms.TextBox()
        Me.drp_VehicleType = New System.Windows.Forms.ComboBox()
        Me.txt_VehicleOwnerName = New System.Windows.Forms.TextBox()
        Me.txt_VehicleEdition = New System.Windows.Forms.TextBox()
        Me.txt_VehicleModel = New System.Windows.Forms.TextBox()
        Me.txt_Brand = New System.Windows.Forms.TextBox()
        Me.txt_VehicleNumber = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.pct_Photo = New System.Windows.Forms.PictureBox()
        Me.ofd = New System.Windows.Forms.OpenFileDialog()
        Me.lnk_NewVehicle = New System.Windows.Forms.LinkLabel()
        Me.lnk_ExistingVehicle = New System.Windows.Forms.LinkLabel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txt_BadgeRemarks = New System.Windows.Forms.TextBox()
        Me.txt_BadgeValidity = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.drp_GateNumber = New System.Windows.Forms.ComboBox()
        Me.drp_Status = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.drp_PurposeOfEntry = New System.Windows.Forms.ComboBox()
        Me.btn_SerachEmployee = New System.Windows.Forms.Button()
        Me.dtp_OutTime = New System.Windows.Forms.DateTimePicker()
        Me.dtp_Intime = New System.Windows.Forms.DateTimePicker()
        Me.txt_ConcernPerson = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txt_carriedmaterial = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.pct_Photo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SlateGray
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(568, 49)
        Me.Panel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(143, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Vehicle Log Details"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.SlateGray
        Me.Panel3.Controls.Add(Me.btn_GenerateBadge)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 529)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(568, 49)
        Me.Panel3.TabIndex = 1
        '
        'btn_GenerateBadge
        '
        Me.btn_GenerateBadge.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_GenerateBadge.ForeColor = System.Drawing.Color.Black
        Me.btn_GenerateBadge.Location = New System.Drawing.Point(15, 14)
        Me.btn_GenerateBadge.Name = "btn_GenerateBadge"
        Me.btn_GenerateBadge.Size = New System.Drawing.Size(125, 23)
        Me.btn_GenerateBadge.TabIndex = 18
        Me.btn_GenerateBadge.Text = "Generate Badge"
        Me.btn_GenerateBadge.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btn_Close)
        Me.Panel4.Controls.Add(Me.btn_Save)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4.ForeColor = System.Drawing.Color.Black
        Me.Panel4.Location = New System.Drawing.Point(382, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(186, 49)
        Me.Panel4.TabIndex = 5
        '
        'btn_Close
        '
        Me.btn_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.ForeColor = System.Drawing.Color.Black
        Me.btn_Close.Location = New System.Drawing.Point(93, 14)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 18
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btn_Save
        '
        Me.btn_Save.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Save.ForeColor = System.Drawing.Color.Black
        Me.btn_Save.Location = New System.Drawing.Point(12, 14)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(75, 23)
        Me.btn_Save.TabIndex = 17
        Me.btn_Save.Text = "Save"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'txt_VehicleOwnerPhoneNumber
        '
        Me.txt_VehicleOwnerPhoneNumber.Enabled = False
        Me.txt_VehicleOwnerPhoneNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_VehicleOwnerPhoneNumber.Location = New System.Drawing.Point(147, 219)
        Me.txt_VehicleOwnerPhoneNumber.Name = "txt_VehicleOwnerPhoneNumber"
        Me.txt_VehicleOwnerPhoneNumber.Size = New System.Drawing.Size(238, 20)
        Me.txt_VehicleOwnerPhoneNumber.TabIndex = 7
        '
        'drp_VehicleType
        '
        Me.drp_VehicleType.Enabled = False
        Me.drp_VehicleType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_VehicleType.FormattingEnabled = True
        Me.drp_VehicleType.Items.AddRange(New Object() {"None", "2 Wheeler", "4 Wheeler"})
        Me.drp_VehicleType.Location = New System.Drawing.Point(147, 153)
        Me.drp_VehicleType.Name = "drp_VehicleType"
        Me.drp_VehicleType.Size = New System.Drawing.Size(238, 21)
        Me.drp_VehicleType.TabIndex = 5
        '
        'txt_VehicleOwnerName
        '
        Me.txt_VehicleOwnerName.Enabled = False
        Me.txt_VehicleOwnerName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_VehicleOwnerName.Location = New System.Drawing.Point(147, 188)
        Me.txt_VehicleOwnerName.Name = "txt_VehicleOwnerName"
        Me.txt_VehicleOwnerName.Size = New System.Drawing.Size(238, 20)
        Me.txt_VehicleOwnerName.TabIndex = 6
        '
        'txt_VehicleEdition
        '
        Me.txt_VehicleEdition.Enabled = False
        Me.txt_VehicleEdition.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_VehicleEdition.Location = New System.Drawing.Point(147, 122)
        Me.txt_VehicleEdition.Name = "txt_VehicleEdition"
        Me.txt_VehicleEdition.Size = New System.Drawing.Size(238, 20)
        Me.txt_VehicleEdition.TabIndex = 4
        '
        'txt_VehicleModel
        '
        Me.txt_VehicleModel.Enabled = False
        Me.txt_VehicleModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_VehicleModel.Location = New System.Drawing.Point(147, 88)
        Me.txt_VehicleModel.Name = "txt_VehicleModel"
        Me.txt_VehicleModel.Size = New System.Drawing.Size(238, 20)
        Me.txt_VehicleModel.TabIndex = 3
        '
        'txt_Brand
        '
        Me.txt_Brand.Enabled = False
        Me.txt_Brand.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Brand.Location = New System.Drawing.Point(147, 56)
        Me.txt_Brand.Name = "txt_Brand"
        Me.txt_Brand.Size = New System.Drawing.Size(238, 20)
        Me.txt_Brand.TabIndex = 2
        '
        'txt_VehicleNumber
        '
        Me.txt_VehicleNumber.Enabled = False
        Me.txt_VehicleNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_VehicleNumber.Location = New System.Drawing.Point(147, 20)
        Me.txt_VehicleNumber.Name = "txt_VehicleNumber"
        Me.txt_VehicleNumber.Size = New System.Drawing.Size(238, 20)
        Me.txt_VehicleNumber.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Vehicle Number"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txt_VehicleModel)
        Me.GroupBox5.Controls.Add(Me.txt_VehicleEdition)
        Me.GroupBox5.Controls.Add(Me.drp_VehicleType)
        Me.GroupBox5.Controls.Add(Me.txt_VehicleOwnerPhoneNumber)
        Me.GroupBox5.Controls.Add(Me.txt_VehicleOwnerName)
        Me.GroupBox5.Controls.Add(Me.Label31)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.Label33)
        Me.GroupBox5.Controls.Add(Me.Label34)
        Me.GroupBox5.Controls.Add(Me.Label35)
        Me.GroupBox5.Controls.Add(Me.txt_Brand)
        Me.GroupBox5.Controls.Add(Me.Label36)
        Me.GroupBox5.Controls.Add(Me.txt_VehicleNumber)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(12, 276)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(403, 245)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Vehicle Details"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(12, 219)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(112, 13)
        Me.Label31.TabIndex = 13
        Me.Label31.Text = "Vehicle Owner Ph No."
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(12, 156)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(69, 13)
        Me.Label32.TabIndex = 11
        Me.Label32.Text = "Vehicle Type"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(12, 188)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(107, 13)
        Me.Label33.TabIndex = 9
        Me.Label33.Text = "Vehicle Owner Name"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(12, 122)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(77, 13)
        Me.Label34.TabIndex = 7
        Me.Label34.Text = "Vehicle Edition"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(12, 88)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(74, 13)
        Me.Label35.TabIndex = 5
        Me.Label35.Text = "Vehicle Model"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(12, 55)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(76, 13)
        Me.Label36.TabIndex = 3
        Me.Label36.Text = "Vehicle Brand "
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(421, 365)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 13)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Photo"
        '
        'pct_Photo
        '
        Me.pct_Photo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pct_Photo.Location = New System.Drawing.Point(422, 381)
        Me.pct_Photo.Name = "pct_Photo"
        Me.pct_Photo.Size = New System.Drawing.Size(130, 138)
        Me.pct_Photo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pct_Photo.TabIndex = 5
        Me.pct_Photo.TabStop = False
        '
        'lnk_NewVehicle
        '
        Me.lnk_NewVehicle.AutoSize = True
        Me.lnk_NewVehicle.Location = New System.Drawing.Point(414, 301)
        Me.lnk_NewVehicle.Name = "lnk_NewVehicle"
        Me.lnk_NewVehicle.Size = New System.Drawing.Size(67, 13)
        Me.lnk_NewVehicle.TabIndex = 17
        Me.lnk_NewVehicle.TabStop = True
        Me.lnk_NewVehicle.Text = "New Vehicle"
        '
        'lnk_ExistingVehicle
        '
        Me.lnk_ExistingVehicle.AutoSize = True
        Me.lnk_ExistingVehicle.Location = New System.Drawing.Point(414, 323)
        Me.lnk_ExistingVehicle.Name = "lnk_ExistingVehicle"
        Me.lnk_ExistingVehicle.Size = New System.Drawing.Size(81, 13)
        Me.lnk_ExistingVehicle.TabIndex = 18
        Me.lnk_ExistingVehicle.TabStop = True
        Me.lnk_ExistingVehicle.Text = "Existing Vehicle"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txt_BadgeRemarks)
        Me.GroupBox2.Controls.Add(Me.txt_BadgeValidity)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.drp_GateNumber)
        Me.GroupBox2.Controls.Add(Me.drp_Status)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.drp_PurposeOfEntry)
        Me.GroupBox2.Controls.Add(Me.btn_SerachEmployee)
        Me.GroupBox2.Controls.Add(Me.dtp_OutTime)
        Me.GroupBox2.Controls.Add(Me.dtp_Intime)
        Me.GroupBox2.Controls.Add(Me.txt_ConcernPerson)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.txt_carriedmaterial)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(8, 52)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(555, 218)
        Me.GroupBox2.TabIndex = 19
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Log Details"
        '
        'txt_BadgeRemarks
        '
        Me.txt_BadgeRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_BadgeRemarks.Location = New System.Drawing.Point(406, 110)
        Me.txt_BadgeRemarks.Name = "txt_BadgeRemarks"
        Me.txt_BadgeRemarks.Size = New System.Drawing.Size(137, 20)
        Me.txt_BadgeRemarks.TabIndex = 24
        '
        'txt_BadgeValidity
        '
        Me.txt_BadgeValidity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_BadgeValidity.Location = New System.Drawing.Point(130, 110)
        Me.txt_BadgeValidity.Name = "txt_BadgeValidity"
        Me.txt_BadgeValidity.Size = New System.Drawing.Size(137, 20)
        Me.txt_BadgeValidity.TabIndex = 23
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(15, 113)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(74, 13)
        Me.Label38.TabIndex = 22
        Me.Label38.Text = "Badge Validity"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(315, 114)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(83, 13)
        Me.Label39.TabIndex = 21
        Me.Label39.Text = "Badge Remarks"
        '
        'drp_GateNumber
        '
        Me.drp_GateNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_GateNumber.FormattingEnabled = True
        Me.drp_GateNumber.Location = New System.Drawing.Point(406, 76)
        Me.drp_GateNumber.Name = "drp_GateNumber"
        Me.drp_GateNumber.Size = New System.Drawing.Size(137, 21)
        Me.drp_GateNumber.TabIndex = 20
        '
        'drp_Status
        '
        Me.drp_Status.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_Status.FormattingEnabled = True
        Me.drp_Status.Items.AddRange(New Object() {"Arrived", "Not Arrived", "Arrived & Left"})
        Me.drp_Status.Location = New System.Drawing.Point(130, 20)
        Me.drp_Status.Name = "drp_Status"
        Me.drp_Status.Size = New System.Drawing.Size(137, 21)
        Me.drp_Status.TabIndex = 19
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(15, 23)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(37, 13)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "Status"
        '
        'drp_PurposeOfEntry
        '
        Me.drp_PurposeOfEntry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_PurposeOfEntry.FormattingEnabled = True
        Me.drp_PurposeOfEntry.Location = New System.Drawing.Point(406, 19)
        Me.drp_PurposeOfEntry.Name = "drp_PurposeOfEntry"
        Me.drp_PurposeOfEntry.Size = New System.Drawing.Size(137, 21)
        Me.drp_PurposeOfEntry.TabIndex = 17
        '
        'btn_SerachEmployee
        '
        Me.btn_SerachEmployee.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_SerachEmployee.Location = New System.Drawing.Point(273, 75)
        Me.btn_SerachEmployee.Name = "btn_SerachEmployee"
        Me.btn_SerachEmployee.Size = New System.Drawing.Size(30, 23)
        Me.btn_SerachEmployee.TabIndex = 16
        Me.btn_SerachEmployee.Text = "..."
        Me.btn_SerachEmployee.UseVisualStyleBackColor = True
        '
        'dtp_OutTime
        '
        Me.dtp_OutTime.CustomFormat = "dd MMM yyyy HH:mm:ss"
        Me.dtp_OutTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_OutTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_OutTime.Location = New System.Drawing.Point(406, 47)
        Me.dtp_OutTime.Name = "dtp_OutTime"
        Me.dtp_OutTime.Size = New System.Drawing.Size(137, 20)
        Me.dtp_OutTime.TabIndex = 15
        '
        'dtp_Intime
        '
        Me.dtp_Intime.CustomFormat = "dd MMM yyyy HH:mm:ss"
        Me.dtp_Intime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_Intime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_Intime.Location = New System.Drawing.Point(130, 49)
        Me.dtp_Intime.Name = "dtp_Intime"
        Me.dtp_Intime.Size = New System.Drawing.Size(137, 20)
        Me.dtp_Intime.TabIndex = 14
        '
        'txt_ConcernPerson
        '
        Me.txt_ConcernPerson.Enabled = False
        Me.txt_ConcernPerson.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ConcernPerson.Location = New System.Drawing.Point(130, 77)
        Me.txt_ConcernPerson.Name = "txt_ConcernPerson"
        Me.txt_ConcernPerson.Size = New System.Drawing.Size(137, 20)
        Me.txt_ConcernPerson.TabIndex = 13
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(15, 80)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(97, 13)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "Concern Person"
        '
        'txt_carriedmaterial
        '
        Me.txt_carriedmaterial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_carriedmaterial.Location = New System.Drawing.Point(130, 138)
        Me.txt_carriedmaterial.Multiline = True
        Me.txt_carriedmaterial.Name = "txt_carriedmaterial"
        Me.txt_carriedmaterial.Size = New System.Drawing.Size(413, 67)
        Me.txt_carriedmaterial.TabIndex = 9
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(15, 164)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(111, 13)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "Material Carried Inside"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(303, 23)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(101, 13)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Purpose of Entry"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(315, 81)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(70, 13)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "Gate Number"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(315, 51)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(50, 13)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Out Time"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(15, 51)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(42, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "In Time"
        '
        'frmVehicleLogDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(568, 578)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.lnk_ExistingVehicle)
        Me.Controls.Add(Me.lnk_NewVehicle)
        Me.Controls.Add(Me.pct_Photo)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVehicleLogDetails"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Vehicle Log Details"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.pct_Photo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents txt_VehicleModel As System.Windows.Forms.TextBox
    Friend WithEvents txt_Brand As System.Windows.Forms.TextBox
    Friend WithEvents txt_VehicleNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_VehicleOwnerName As System.Windows.Forms.TextBox
    Friend WithEvents txt_VehicleEdition As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents pct_Photo As System.Windows.Forms.PictureBox
    Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txt_VehicleOwnerPhoneNumber As System.Windows.Forms.TextBox
    Friend WithEvents drp_VehicleType As System.Windows.Forms.ComboBox
    Friend WithEvents lnk_NewVehicle As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_ExistingVehicle As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents btn_GenerateBadge As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_BadgeRemarks As System.Windows.Forms.TextBox
    Friend WithEvents txt_BadgeValidity As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents drp_GateNumber As System.Windows.Forms.ComboBox
    Friend WithEvents drp_Status As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents drp_PurposeOfEntry As System.Windows.Forms.ComboBox
    Friend WithEvents btn_SerachEmployee As System.Windows.Forms.Button
    Friend WithEvents dtp_OutTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_Intime As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_ConcernPerson As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txt_carriedmaterial As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
