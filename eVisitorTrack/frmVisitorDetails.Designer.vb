<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVisitorDetails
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
        Me.drp_Location = New System.Windows.Forms.ComboBox()
        Me.txt_Designation = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.chk_IsVipVisitor = New System.Windows.Forms.CheckBox()
        Me.chk_IsRegularVisitor = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_fingerprint2Capture = New System.Windows.Forms.Button()
        Me.txt_Remarks = New System.Windows.Forms.TextBox()
        Me.pcb_fingerPrint2 = New System.Windows.Forms.PictureBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btn_fingerPrint1Clear = New System.Windows.Forms.Button()
        Me.btn_fingerprint1Capture = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btn_photo2Clear = New System.Windows.Forms.Button()
        Me.txt_MobileNo = New System.Windows.Forms.TextBox()
        Me.pcb_fingerPrint1 = New System.Windows.Forms.PictureBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.drp_VisitorType = New System.Windows.Forms.ComboBox()
        Me.btn_fingerPrint2Clear = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btn_photo2Capture = New System.Windows.Forms.Button()
        Me.txt_eMail = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pcb_Photo2 = New System.Windows.Forms.PictureBox()
        Me.txt_PhoneNo = New System.Windows.Forms.TextBox()
        Me.pcb_Photo1 = New System.Windows.Forms.PictureBox()
        Me.btn_photo1Clear = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btn_photo1Capture = New System.Windows.Forms.Button()
        Me.txt_VisitorAddress = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_VisitorCompany = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_VisitorName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.pcb_fingerPrint2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcb_fingerPrint1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcb_Photo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcb_Photo1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.drp_Location)
        Me.GroupBox1.Controls.Add(Me.txt_Designation)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.chk_IsVipVisitor)
        Me.GroupBox1.Controls.Add(Me.chk_IsRegularVisitor)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.btn_fingerprint2Capture)
        Me.GroupBox1.Controls.Add(Me.txt_Remarks)
        Me.GroupBox1.Controls.Add(Me.pcb_fingerPrint2)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.btn_fingerPrint1Clear)
        Me.GroupBox1.Controls.Add(Me.btn_fingerprint1Capture)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.btn_photo2Clear)
        Me.GroupBox1.Controls.Add(Me.txt_MobileNo)
        Me.GroupBox1.Controls.Add(Me.pcb_fingerPrint1)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.drp_VisitorType)
        Me.GroupBox1.Controls.Add(Me.btn_fingerPrint2Clear)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.btn_photo2Capture)
        Me.GroupBox1.Controls.Add(Me.txt_eMail)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.pcb_Photo2)
        Me.GroupBox1.Controls.Add(Me.txt_PhoneNo)
        Me.GroupBox1.Controls.Add(Me.pcb_Photo1)
        Me.GroupBox1.Controls.Add(Me.btn_photo1Clear)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.btn_photo1Capture)
        Me.GroupBox1.Controls.Add(Me.txt_VisitorAddress)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txt_VisitorCompany)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txt_VisitorName)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(4, 48)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(788, 388)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'drp_Location
        '
        Me.drp_Location.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_Location.FormattingEnabled = True
        Me.drp_Location.Location = New System.Drawing.Point(84, 72)
        Me.drp_Location.Name = "drp_Location"
        Me.drp_Location.Size = New System.Drawing.Size(178, 21)
        Me.drp_Location.TabIndex = 6
        '
        'txt_Designation
        '
        Me.txt_Designation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Designation.Location = New System.Drawing.Point(339, 75)
        Me.txt_Designation.Name = "txt_Designation"
        Me.txt_Designation.Size = New System.Drawing.Size(175, 20)
        Me.txt_Designation.TabIndex = 6
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(273, 77)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(63, 13)
        Me.Label15.TabIndex = 52
        Me.Label15.Text = "Designation"
        '
        'chk_IsVipVisitor
        '
        Me.chk_IsVipVisitor.AutoSize = True
        Me.chk_IsVipVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_IsVipVisitor.Location = New System.Drawing.Point(387, 17)
        Me.chk_IsVipVisitor.Name = "chk_IsVipVisitor"
        Me.chk_IsVipVisitor.Size = New System.Drawing.Size(85, 17)
        Me.chk_IsVipVisitor.TabIndex = 3
        Me.chk_IsVipVisitor.Text = "Is VIP Visitor"
        Me.chk_IsVipVisitor.UseVisualStyleBackColor = True
        '
        'chk_IsRegularVisitor
        '
        Me.chk_IsRegularVisitor.AutoSize = True
        Me.chk_IsRegularVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_IsRegularVisitor.Location = New System.Drawing.Point(276, 16)
        Me.chk_IsRegularVisitor.Name = "chk_IsRegularVisitor"
        Me.chk_IsRegularVisitor.Size = New System.Drawing.Size(105, 17)
        Me.chk_IsRegularVisitor.TabIndex = 2
        Me.chk_IsRegularVisitor.Text = "Is Regular Visitor"
        Me.chk_IsRegularVisitor.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(524, 185)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 13)
        Me.Label12.TabIndex = 36
        Me.Label12.Text = "Fingerprint 1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(661, 185)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "Fingerprint 2"
        '
        'btn_fingerprint2Capture
        '
        Me.btn_fingerprint2Capture.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_fingerprint2Capture.Location = New System.Drawing.Point(664, 322)
        Me.btn_fingerprint2Capture.Name = "btn_fingerprint2Capture"
        Me.btn_fingerprint2Capture.Size = New System.Drawing.Size(62, 23)
        Me.btn_fingerprint2Capture.TabIndex = 18
        Me.btn_fingerprint2Capture.Text = "Capture"
        Me.btn_fingerprint2Capture.UseVisualStyleBackColor = True
        '
        'txt_Remarks
        '
        Me.txt_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Remarks.Location = New System.Drawing.Point(84, 248)
        Me.txt_Remarks.Multiline = True
        Me.txt_Remarks.Name = "txt_Remarks"
        Me.txt_Remarks.Size = New System.Drawing.Size(430, 97)
        Me.txt_Remarks.TabIndex = 11
        '
        'pcb_fingerPrint2
        '
        Me.pcb_fingerPrint2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcb_fingerPrint2.Location = New System.Drawing.Point(663, 201)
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
        Me.Label14.Location = New System.Drawing.Point(32, 247)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(49, 13)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "Remarks"
        '
        'btn_fingerPrint1Clear
        '
        Me.btn_fingerPrint1Clear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_fingerPrint1Clear.Location = New System.Drawing.Point(595, 322)
        Me.btn_fingerPrint1Clear.Name = "btn_fingerPrint1Clear"
        Me.btn_fingerPrint1Clear.Size = New System.Drawing.Size(47, 23)
        Me.btn_fingerPrint1Clear.TabIndex = 17
        Me.btn_fingerPrint1Clear.Text = "Clear"
        Me.btn_fingerPrint1Clear.UseVisualStyleBackColor = True
        '
        'btn_fingerprint1Capture
        '
        Me.btn_fingerprint1Capture.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_fingerprint1Capture.Location = New System.Drawing.Point(524, 322)
        Me.btn_fingerprint1Capture.Name = "btn_fingerprint1Capture"
        Me.btn_fingerprint1Capture.Size = New System.Drawing.Size(65, 23)
        Me.btn_fingerprint1Capture.TabIndex = 16
        Me.btn_fingerprint1Capture.Text = "Capture"
        Me.btn_fingerprint1Capture.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(33, 75)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 13)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Location"
        '
        'btn_photo2Clear
        '
        Me.btn_photo2Clear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_photo2Clear.Location = New System.Drawing.Point(722, 153)
        Me.btn_photo2Clear.Name = "btn_photo2Clear"
        Me.btn_photo2Clear.Size = New System.Drawing.Size(56, 23)
        Me.btn_photo2Clear.TabIndex = 15
        Me.btn_photo2Clear.Text = "Clear"
        Me.btn_photo2Clear.UseVisualStyleBackColor = True
        '
        'txt_MobileNo
        '
        Me.txt_MobileNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_MobileNo.Location = New System.Drawing.Point(338, 103)
        Me.txt_MobileNo.Name = "txt_MobileNo"
        Me.txt_MobileNo.Size = New System.Drawing.Size(175, 20)
        Me.txt_MobileNo.TabIndex = 8
        '
        'pcb_fingerPrint1
        '
        Me.pcb_fingerPrint1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcb_fingerPrint1.Location = New System.Drawing.Point(527, 201)
        Me.pcb_fingerPrint1.Name = "pcb_fingerPrint1"
        Me.pcb_fingerPrint1.Size = New System.Drawing.Size(115, 115)
        Me.pcb_fingerPrint1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_fingerPrint1.TabIndex = 38
        Me.pcb_fingerPrint1.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(264, 106)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(71, 13)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Contact No"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(524, 15)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(44, 13)
        Me.Label11.TabIndex = 36
        Me.Label11.Text = "Photo 1"
        '
        'drp_VisitorType
        '
        Me.drp_VisitorType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_VisitorType.FormattingEnabled = True
        Me.drp_VisitorType.Location = New System.Drawing.Point(339, 44)
        Me.drp_VisitorType.Name = "drp_VisitorType"
        Me.drp_VisitorType.Size = New System.Drawing.Size(175, 21)
        Me.drp_VisitorType.TabIndex = 5
        '
        'btn_fingerPrint2Clear
        '
        Me.btn_fingerPrint2Clear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_fingerPrint2Clear.Location = New System.Drawing.Point(729, 322)
        Me.btn_fingerPrint2Clear.Name = "btn_fingerPrint2Clear"
        Me.btn_fingerPrint2Clear.Size = New System.Drawing.Size(49, 23)
        Me.btn_fingerPrint2Clear.TabIndex = 19
        Me.btn_fingerPrint2Clear.Text = "Clear"
        Me.btn_fingerPrint2Clear.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(274, 47)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Visitor Type"
        '
        'btn_photo2Capture
        '
        Me.btn_photo2Capture.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_photo2Capture.Location = New System.Drawing.Point(663, 153)
        Me.btn_photo2Capture.Name = "btn_photo2Capture"
        Me.btn_photo2Capture.Size = New System.Drawing.Size(53, 23)
        Me.btn_photo2Capture.TabIndex = 14
        Me.btn_photo2Capture.Text = "Capture"
        Me.btn_photo2Capture.UseVisualStyleBackColor = True
        '
        'txt_eMail
        '
        Me.txt_eMail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_eMail.Location = New System.Drawing.Point(84, 131)
        Me.txt_eMail.Name = "txt_eMail"
        Me.txt_eMail.Size = New System.Drawing.Size(430, 20)
        Me.txt_eMail.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(661, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 43
        Me.Label7.Text = "Photo 2"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(37, 134)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "eMail Id"
        '
        'pcb_Photo2
        '
        Me.pcb_Photo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcb_Photo2.Location = New System.Drawing.Point(663, 32)
        Me.pcb_Photo2.Name = "pcb_Photo2"
        Me.pcb_Photo2.Size = New System.Drawing.Size(115, 115)
        Me.pcb_Photo2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_Photo2.TabIndex = 44
        Me.pcb_Photo2.TabStop = False
        '
        'txt_PhoneNo
        '
        Me.txt_PhoneNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_PhoneNo.Location = New System.Drawing.Point(84, 102)
        Me.txt_PhoneNo.Name = "txt_PhoneNo"
        Me.txt_PhoneNo.Size = New System.Drawing.Size(178, 20)
        Me.txt_PhoneNo.TabIndex = 7
        '
        'pcb_Photo1
        '
        Me.pcb_Photo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcb_Photo1.Location = New System.Drawing.Point(526, 30)
        Me.pcb_Photo1.Name = "pcb_Photo1"
        Me.pcb_Photo1.Size = New System.Drawing.Size(115, 115)
        Me.pcb_Photo1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_Photo1.TabIndex = 37
        Me.pcb_Photo1.TabStop = False
        '
        'btn_photo1Clear
        '
        Me.btn_photo1Clear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_photo1Clear.Location = New System.Drawing.Point(595, 151)
        Me.btn_photo1Clear.Name = "btn_photo1Clear"
        Me.btn_photo1Clear.Size = New System.Drawing.Size(46, 23)
        Me.btn_photo1Clear.TabIndex = 13
        Me.btn_photo1Clear.Text = "Clear"
        Me.btn_photo1Clear.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(26, 105)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Phone No"
        '
        'btn_photo1Capture
        '
        Me.btn_photo1Capture.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_photo1Capture.Location = New System.Drawing.Point(527, 151)
        Me.btn_photo1Capture.Name = "btn_photo1Capture"
        Me.btn_photo1Capture.Size = New System.Drawing.Size(62, 23)
        Me.btn_photo1Capture.TabIndex = 12
        Me.btn_photo1Capture.Text = "Capture"
        Me.btn_photo1Capture.UseVisualStyleBackColor = True
        '
        'txt_VisitorAddress
        '
        Me.txt_VisitorAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_VisitorAddress.Location = New System.Drawing.Point(84, 160)
        Me.txt_VisitorAddress.Multiline = True
        Me.txt_VisitorAddress.Name = "txt_VisitorAddress"
        Me.txt_VisitorAddress.Size = New System.Drawing.Size(430, 79)
        Me.txt_VisitorAddress.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(36, 163)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Address"
        '
        'txt_VisitorCompany
        '
        Me.txt_VisitorCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_VisitorCompany.Location = New System.Drawing.Point(84, 43)
        Me.txt_VisitorCompany.Name = "txt_VisitorCompany"
        Me.txt_VisitorCompany.Size = New System.Drawing.Size(178, 20)
        Me.txt_VisitorCompany.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(19, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Company "
        '
        'txt_VisitorName
        '
        Me.txt_VisitorName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_VisitorName.Location = New System.Drawing.Point(84, 13)
        Me.txt_VisitorName.Name = "txt_VisitorName"
        Me.txt_VisitorName.Size = New System.Drawing.Size(178, 20)
        Me.txt_VisitorName.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Visitor Name"
        '
        'btn_Close
        '
        Me.btn_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.ForeColor = System.Drawing.Color.Black
        Me.btn_Close.Location = New System.Drawing.Point(158, 8)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 21
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btn_Save
        '
        Me.btn_Save.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Save.ForeColor = System.Drawing.Color.Black
        Me.btn_Save.Location = New System.Drawing.Point(77, 8)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(75, 23)
        Me.btn_Save.TabIndex = 20
        Me.btn_Save.Text = "Save"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.SlateGray
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 441)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(796, 39)
        Me.Panel3.TabIndex = 36
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btn_Save)
        Me.Panel4.Controls.Add(Me.btn_Close)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4.ForeColor = System.Drawing.Color.Black
        Me.Panel4.Location = New System.Drawing.Point(549, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(247, 39)
        Me.Panel4.TabIndex = 5
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SlateGray
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(796, 49)
        Me.Panel1.TabIndex = 51
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(5, 17)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(105, 16)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Visitor Details"
        '
        'frmVisitorDetails
        '
        Me.AcceptButton = Me.btn_Save
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(796, 480)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVisitorDetails"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Visitor Details"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.pcb_fingerPrint2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcb_fingerPrint1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcb_Photo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcb_Photo1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_eMail As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_PhoneNo As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_VisitorAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_VisitorCompany As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_VisitorName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txt_MobileNo As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents drp_VisitorType As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_Remarks As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_fingerprint2Capture As System.Windows.Forms.Button
    Friend WithEvents pcb_fingerPrint2 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_fingerPrint1Clear As System.Windows.Forms.Button
    Friend WithEvents btn_fingerprint1Capture As System.Windows.Forms.Button
    Friend WithEvents btn_photo2Clear As System.Windows.Forms.Button
    Friend WithEvents pcb_fingerPrint1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btn_fingerPrint2Clear As System.Windows.Forms.Button
    Friend WithEvents btn_photo2Capture As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents pcb_Photo2 As System.Windows.Forms.PictureBox
    Friend WithEvents pcb_Photo1 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_photo1Clear As System.Windows.Forms.Button
    Friend WithEvents btn_photo1Capture As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents chk_IsVipVisitor As System.Windows.Forms.CheckBox
    Friend WithEvents chk_IsRegularVisitor As System.Windows.Forms.CheckBox
    Friend WithEvents txt_Designation As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents drp_Location As System.Windows.Forms.ComboBox
End Class
