<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportFilterNoOfLogsCount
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
        Me.lbl_ReportName = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btn_generate = New System.Windows.Forms.Button()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.drp_VisitorCompany = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_Visitorname = New System.Windows.Forms.TextBox()
        Me.dtp_fromDate = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dtp_todate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grb_Vehicle = New System.Windows.Forms.GroupBox()
        Me.chk_FilterVehicle = New System.Windows.Forms.CheckBox()
        Me.txt_VehicleOwnerName = New System.Windows.Forms.TextBox()
        Me.drp_Vehicletype = New System.Windows.Forms.ComboBox()
        Me.txt_VehicleNumber = New System.Windows.Forms.TextBox()
        Me.lbl_VehicleType = New System.Windows.Forms.Label()
        Me.Lbl_VehicleOwnerName = New System.Windows.Forms.Label()
        Me.Lbl_VehicleNumber = New System.Windows.Forms.Label()
        Me.grb_Visitor = New System.Windows.Forms.GroupBox()
        Me.drp_VisitorType = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chk_FilterVisitor = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.grb_Vehicle.SuspendLayout()
        Me.grb_Visitor.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SlateGray
        Me.Panel1.Controls.Add(Me.lbl_ReportName)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(529, 49)
        Me.Panel1.TabIndex = 52
        '
        'lbl_ReportName
        '
        Me.lbl_ReportName.AutoSize = True
        Me.lbl_ReportName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ReportName.ForeColor = System.Drawing.Color.White
        Me.lbl_ReportName.Location = New System.Drawing.Point(11, 14)
        Me.lbl_ReportName.Name = "lbl_ReportName"
        Me.lbl_ReportName.Size = New System.Drawing.Size(106, 13)
        Me.lbl_ReportName.TabIndex = 0
        Me.lbl_ReportName.Text = "No of Logs Count"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.SlateGray
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 234)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(529, 39)
        Me.Panel3.TabIndex = 53
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btn_generate)
        Me.Panel4.Controls.Add(Me.btn_Close)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4.ForeColor = System.Drawing.Color.Black
        Me.Panel4.Location = New System.Drawing.Point(282, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(247, 39)
        Me.Panel4.TabIndex = 5
        '
        'btn_generate
        '
        Me.btn_generate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_generate.ForeColor = System.Drawing.Color.Black
        Me.btn_generate.Location = New System.Drawing.Point(57, 8)
        Me.btn_generate.Name = "btn_generate"
        Me.btn_generate.Size = New System.Drawing.Size(98, 23)
        Me.btn_generate.TabIndex = 34
        Me.btn_generate.Text = "Generate Report"
        Me.btn_generate.UseVisualStyleBackColor = True
        '
        'btn_Close
        '
        Me.btn_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.ForeColor = System.Drawing.Color.Black
        Me.btn_Close.Location = New System.Drawing.Point(164, 8)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 35
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'drp_VisitorCompany
        '
        Me.drp_VisitorCompany.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_VisitorCompany.FormattingEnabled = True
        Me.drp_VisitorCompany.Location = New System.Drawing.Point(95, 57)
        Me.drp_VisitorCompany.Name = "drp_VisitorCompany"
        Me.drp_VisitorCompany.Size = New System.Drawing.Size(128, 21)
        Me.drp_VisitorCompany.TabIndex = 69
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(11, 61)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 13)
        Me.Label9.TabIndex = 68
        Me.Label9.Text = "Visitor Company"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 54
        Me.Label2.Text = "From Date"
        '
        'txt_Visitorname
        '
        Me.txt_Visitorname.Location = New System.Drawing.Point(95, 24)
        Me.txt_Visitorname.Name = "txt_Visitorname"
        Me.txt_Visitorname.Size = New System.Drawing.Size(128, 20)
        Me.txt_Visitorname.TabIndex = 67
        '
        'dtp_fromDate
        '
        Me.dtp_fromDate.CustomFormat = "dd-MMM-yyyy"
        Me.dtp_fromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_fromDate.Location = New System.Drawing.Point(71, 56)
        Me.dtp_fromDate.Name = "dtp_fromDate"
        Me.dtp_fromDate.Size = New System.Drawing.Size(111, 20)
        Me.dtp_fromDate.TabIndex = 55
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(11, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 13)
        Me.Label7.TabIndex = 66
        Me.Label7.Text = "Visitor Name"
        '
        'dtp_todate
        '
        Me.dtp_todate.CustomFormat = "dd-MMM-yyyy"
        Me.dtp_todate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_todate.Location = New System.Drawing.Point(237, 56)
        Me.dtp_todate.Name = "dtp_todate"
        Me.dtp_todate.Size = New System.Drawing.Size(101, 20)
        Me.dtp_todate.TabIndex = 57
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(188, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 56
        Me.Label1.Text = "To Date"
        '
        'grb_Vehicle
        '
        Me.grb_Vehicle.Controls.Add(Me.chk_FilterVehicle)
        Me.grb_Vehicle.Controls.Add(Me.txt_VehicleOwnerName)
        Me.grb_Vehicle.Controls.Add(Me.drp_Vehicletype)
        Me.grb_Vehicle.Controls.Add(Me.txt_VehicleNumber)
        Me.grb_Vehicle.Controls.Add(Me.lbl_VehicleType)
        Me.grb_Vehicle.Controls.Add(Me.Lbl_VehicleOwnerName)
        Me.grb_Vehicle.Controls.Add(Me.Lbl_VehicleNumber)
        Me.grb_Vehicle.Location = New System.Drawing.Point(260, 86)
        Me.grb_Vehicle.Name = "grb_Vehicle"
        Me.grb_Vehicle.Size = New System.Drawing.Size(262, 136)
        Me.grb_Vehicle.TabIndex = 74
        Me.grb_Vehicle.TabStop = False
        Me.grb_Vehicle.Text = "                        "
        '
        'chk_FilterVehicle
        '
        Me.chk_FilterVehicle.AutoSize = True
        Me.chk_FilterVehicle.Location = New System.Drawing.Point(6, -1)
        Me.chk_FilterVehicle.Name = "chk_FilterVehicle"
        Me.chk_FilterVehicle.Size = New System.Drawing.Size(86, 17)
        Me.chk_FilterVehicle.TabIndex = 79
        Me.chk_FilterVehicle.Text = "Filter Vehicle"
        Me.chk_FilterVehicle.UseVisualStyleBackColor = True
        '
        'txt_VehicleOwnerName
        '
        Me.txt_VehicleOwnerName.Location = New System.Drawing.Point(126, 93)
        Me.txt_VehicleOwnerName.Name = "txt_VehicleOwnerName"
        Me.txt_VehicleOwnerName.Size = New System.Drawing.Size(129, 20)
        Me.txt_VehicleOwnerName.TabIndex = 78
        '
        'drp_Vehicletype
        '
        Me.drp_Vehicletype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Vehicletype.FormattingEnabled = True
        Me.drp_Vehicletype.Location = New System.Drawing.Point(127, 57)
        Me.drp_Vehicletype.Name = "drp_Vehicletype"
        Me.drp_Vehicletype.Size = New System.Drawing.Size(129, 21)
        Me.drp_Vehicletype.TabIndex = 77
        '
        'txt_VehicleNumber
        '
        Me.txt_VehicleNumber.Location = New System.Drawing.Point(127, 23)
        Me.txt_VehicleNumber.Name = "txt_VehicleNumber"
        Me.txt_VehicleNumber.Size = New System.Drawing.Size(128, 20)
        Me.txt_VehicleNumber.TabIndex = 76
        '
        'lbl_VehicleType
        '
        Me.lbl_VehicleType.AutoSize = True
        Me.lbl_VehicleType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_VehicleType.Location = New System.Drawing.Point(12, 60)
        Me.lbl_VehicleType.Name = "lbl_VehicleType"
        Me.lbl_VehicleType.Size = New System.Drawing.Size(69, 13)
        Me.lbl_VehicleType.TabIndex = 75
        Me.lbl_VehicleType.Text = "Vehicle Type"
        '
        'Lbl_VehicleOwnerName
        '
        Me.Lbl_VehicleOwnerName.AutoSize = True
        Me.Lbl_VehicleOwnerName.Location = New System.Drawing.Point(12, 97)
        Me.Lbl_VehicleOwnerName.Name = "Lbl_VehicleOwnerName"
        Me.Lbl_VehicleOwnerName.Size = New System.Drawing.Size(107, 13)
        Me.Lbl_VehicleOwnerName.TabIndex = 74
        Me.Lbl_VehicleOwnerName.Text = "Vehicle Owner Name"
        '
        'Lbl_VehicleNumber
        '
        Me.Lbl_VehicleNumber.AutoSize = True
        Me.Lbl_VehicleNumber.Location = New System.Drawing.Point(12, 27)
        Me.Lbl_VehicleNumber.Name = "Lbl_VehicleNumber"
        Me.Lbl_VehicleNumber.Size = New System.Drawing.Size(82, 13)
        Me.Lbl_VehicleNumber.TabIndex = 73
        Me.Lbl_VehicleNumber.Text = "Vehicle Number"
        '
        'grb_Visitor
        '
        Me.grb_Visitor.Controls.Add(Me.drp_VisitorType)
        Me.grb_Visitor.Controls.Add(Me.Label3)
        Me.grb_Visitor.Controls.Add(Me.txt_Visitorname)
        Me.grb_Visitor.Controls.Add(Me.drp_VisitorCompany)
        Me.grb_Visitor.Controls.Add(Me.Label7)
        Me.grb_Visitor.Controls.Add(Me.Label9)
        Me.grb_Visitor.Enabled = False
        Me.grb_Visitor.Location = New System.Drawing.Point(7, 86)
        Me.grb_Visitor.Name = "grb_Visitor"
        Me.grb_Visitor.Size = New System.Drawing.Size(247, 136)
        Me.grb_Visitor.TabIndex = 75
        Me.grb_Visitor.TabStop = False
        '
        'drp_VisitorType
        '
        Me.drp_VisitorType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_VisitorType.FormattingEnabled = True
        Me.drp_VisitorType.Location = New System.Drawing.Point(95, 94)
        Me.drp_VisitorType.Name = "drp_VisitorType"
        Me.drp_VisitorType.Size = New System.Drawing.Size(128, 21)
        Me.drp_VisitorType.TabIndex = 78
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 98)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 77
        Me.Label3.Text = "Visitor Type"
        '
        'chk_FilterVisitor
        '
        Me.chk_FilterVisitor.AutoSize = True
        Me.chk_FilterVisitor.Location = New System.Drawing.Point(17, 87)
        Me.chk_FilterVisitor.Name = "chk_FilterVisitor"
        Me.chk_FilterVisitor.Size = New System.Drawing.Size(79, 17)
        Me.chk_FilterVisitor.TabIndex = 78
        Me.chk_FilterVisitor.Text = "Filter Visitor"
        Me.chk_FilterVisitor.UseVisualStyleBackColor = True
        '
        'frmReportFilterNoOfLogsCount
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(529, 273)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.chk_FilterVisitor)
        Me.Controls.Add(Me.grb_Visitor)
        Me.Controls.Add(Me.grb_Vehicle)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dtp_fromDate)
        Me.Controls.Add(Me.dtp_todate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReportFilterNoOfLogsCount"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Generate Report"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.grb_Vehicle.ResumeLayout(False)
        Me.grb_Vehicle.PerformLayout()
        Me.grb_Visitor.ResumeLayout(False)
        Me.grb_Visitor.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl_ReportName As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btn_generate As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents drp_VisitorCompany As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_Visitorname As System.Windows.Forms.TextBox
    Friend WithEvents dtp_fromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dtp_todate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grb_Vehicle As System.Windows.Forms.GroupBox
    Friend WithEvents grb_Visitor As System.Windows.Forms.GroupBox
    Friend WithEvents drp_VisitorType As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chk_FilterVisitor As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_VehicleType As System.Windows.Forms.Label
    Friend WithEvents Lbl_VehicleOwnerName As System.Windows.Forms.Label
    Friend WithEvents Lbl_VehicleNumber As System.Windows.Forms.Label
    Friend WithEvents txt_VehicleOwnerName As System.Windows.Forms.TextBox
    Friend WithEvents drp_Vehicletype As System.Windows.Forms.ComboBox
    Friend WithEvents txt_VehicleNumber As System.Windows.Forms.TextBox
    Friend WithEvents chk_FilterVehicle As System.Windows.Forms.CheckBox
End Class
