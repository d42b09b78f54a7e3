<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportFilterVehicleLogs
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
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.drp_ReportType = New System.Windows.Forms.ComboBox()
        Me.lbl_ReportType = New System.Windows.Forms.Label()
        Me.lbl_ReportName = New System.Windows.Forms.Label()
        Me.Chk_DisplayPhoto = New System.Windows.Forms.CheckBox()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.btn_GenerateReport = New System.Windows.Forms.Button()
        Me.grpbx_Vehicle = New System.Windows.Forms.GroupBox()
        Me.txt_VehicleOwnerName = New System.Windows.Forms.TextBox()
        Me.drp_Vehicletype = New System.Windows.Forms.ComboBox()
        Me.lbl_VehicleType = New System.Windows.Forms.Label()
        Me.chk_FilterVehicle = New System.Windows.Forms.CheckBox()
        Me.Lbl_VehicleOwnerName = New System.Windows.Forms.Label()
        Me.txt_VehicleNumber = New System.Windows.Forms.TextBox()
        Me.Lbl_VehicleNumber = New System.Windows.Forms.Label()
        Me.Dtp_FromDate = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Dtp_Todate = New System.Windows.Forms.DateTimePicker()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt_ConcernPerson = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.drp_Status = New System.Windows.Forms.ComboBox()
        Me.drp_GateNumber = New System.Windows.Forms.ComboBox()
        Me.drp_PurposeOfEntry = New System.Windows.Forms.ComboBox()
        Me.drp_StatuswithoutNotarrived = New System.Windows.Forms.ComboBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.grpbx_Vehicle.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SlateGray
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.lbl_ReportName)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(471, 45)
        Me.Panel1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.SlateGray
        Me.Panel3.Controls.Add(Me.drp_ReportType)
        Me.Panel3.Controls.Add(Me.lbl_ReportType)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(242, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(229, 45)
        Me.Panel3.TabIndex = 5
        '
        'drp_ReportType
        '
        Me.drp_ReportType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_ReportType.FormattingEnabled = True
        Me.drp_ReportType.Items.AddRange(New Object() {"Vehiclewise", "Datewise"})
        Me.drp_ReportType.Location = New System.Drawing.Point(82, 14)
        Me.drp_ReportType.Name = "drp_ReportType"
        Me.drp_ReportType.Size = New System.Drawing.Size(135, 21)
        Me.drp_ReportType.TabIndex = 69
        '
        'lbl_ReportType
        '
        Me.lbl_ReportType.AutoSize = True
        Me.lbl_ReportType.ForeColor = System.Drawing.Color.White
        Me.lbl_ReportType.Location = New System.Drawing.Point(10, 17)
        Me.lbl_ReportType.Name = "lbl_ReportType"
        Me.lbl_ReportType.Size = New System.Drawing.Size(66, 13)
        Me.lbl_ReportType.TabIndex = 68
        Me.lbl_ReportType.Text = "Report Type"
        '
        'lbl_ReportName
        '
        Me.lbl_ReportName.AutoSize = True
        Me.lbl_ReportName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ReportName.ForeColor = System.Drawing.Color.White
        Me.lbl_ReportName.Location = New System.Drawing.Point(15, 17)
        Me.lbl_ReportName.Name = "lbl_ReportName"
        Me.lbl_ReportName.Size = New System.Drawing.Size(122, 13)
        Me.lbl_ReportName.TabIndex = 0
        Me.lbl_ReportName.Text = "Vehicle Logs Report"
        '
        'Chk_DisplayPhoto
        '
        Me.Chk_DisplayPhoto.AutoSize = True
        Me.Chk_DisplayPhoto.Location = New System.Drawing.Point(5, 7)
        Me.Chk_DisplayPhoto.Name = "Chk_DisplayPhoto"
        Me.Chk_DisplayPhoto.Size = New System.Drawing.Size(137, 17)
        Me.Chk_DisplayPhoto.TabIndex = 65
        Me.Chk_DisplayPhoto.Text = "Display Photo in Report"
        Me.Chk_DisplayPhoto.UseVisualStyleBackColor = True
        Me.Chk_DisplayPhoto.Visible = False
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(390, 7)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 28
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btn_GenerateReport
        '
        Me.btn_GenerateReport.Location = New System.Drawing.Point(309, 7)
        Me.btn_GenerateReport.Name = "btn_GenerateReport"
        Me.btn_GenerateReport.Size = New System.Drawing.Size(75, 23)
        Me.btn_GenerateReport.TabIndex = 27
        Me.btn_GenerateReport.Text = "Generate"
        Me.btn_GenerateReport.UseVisualStyleBackColor = True
        '
        'grpbx_Vehicle
        '
        Me.grpbx_Vehicle.Controls.Add(Me.txt_VehicleOwnerName)
        Me.grpbx_Vehicle.Controls.Add(Me.drp_Vehicletype)
        Me.grpbx_Vehicle.Controls.Add(Me.lbl_VehicleType)
        Me.grpbx_Vehicle.Controls.Add(Me.chk_FilterVehicle)
        Me.grpbx_Vehicle.Controls.Add(Me.Lbl_VehicleOwnerName)
        Me.grpbx_Vehicle.Controls.Add(Me.txt_VehicleNumber)
        Me.grpbx_Vehicle.Controls.Add(Me.Lbl_VehicleNumber)
        Me.grpbx_Vehicle.Location = New System.Drawing.Point(14, 150)
        Me.grpbx_Vehicle.Name = "grpbx_Vehicle"
        Me.grpbx_Vehicle.Size = New System.Drawing.Size(444, 148)
        Me.grpbx_Vehicle.TabIndex = 36
        Me.grpbx_Vehicle.TabStop = False
        '
        'txt_VehicleOwnerName
        '
        Me.txt_VehicleOwnerName.Location = New System.Drawing.Point(175, 101)
        Me.txt_VehicleOwnerName.Name = "txt_VehicleOwnerName"
        Me.txt_VehicleOwnerName.Size = New System.Drawing.Size(213, 20)
        Me.txt_VehicleOwnerName.TabIndex = 65
        '
        'drp_Vehicletype
        '
        Me.drp_Vehicletype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Vehicletype.FormattingEnabled = True
        Me.drp_Vehicletype.Location = New System.Drawing.Point(175, 62)
        Me.drp_Vehicletype.Name = "drp_Vehicletype"
        Me.drp_Vehicletype.Size = New System.Drawing.Size(213, 21)
        Me.drp_Vehicletype.TabIndex = 61
        '
        'lbl_VehicleType
        '
        Me.lbl_VehicleType.AutoSize = True
        Me.lbl_VehicleType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_VehicleType.Location = New System.Drawing.Point(54, 65)
        Me.lbl_VehicleType.Name = "lbl_VehicleType"
        Me.lbl_VehicleType.Size = New System.Drawing.Size(69, 13)
        Me.lbl_VehicleType.TabIndex = 62
        Me.lbl_VehicleType.Text = "Vehicle Type"
        '
        'chk_FilterVehicle
        '
        Me.chk_FilterVehicle.AutoSize = True
        Me.chk_FilterVehicle.Location = New System.Drawing.Point(13, 0)
        Me.chk_FilterVehicle.Name = "chk_FilterVehicle"
        Me.chk_FilterVehicle.Size = New System.Drawing.Size(86, 17)
        Me.chk_FilterVehicle.TabIndex = 4
        Me.chk_FilterVehicle.Text = "Filter Vehicle"
        Me.chk_FilterVehicle.UseVisualStyleBackColor = True
        '
        'Lbl_VehicleOwnerName
        '
        Me.Lbl_VehicleOwnerName.AutoSize = True
        Me.Lbl_VehicleOwnerName.Location = New System.Drawing.Point(53, 104)
        Me.Lbl_VehicleOwnerName.Name = "Lbl_VehicleOwnerName"
        Me.Lbl_VehicleOwnerName.Size = New System.Drawing.Size(107, 13)
        Me.Lbl_VehicleOwnerName.TabIndex = 23
        Me.Lbl_VehicleOwnerName.Text = "Vehicle Owner Name"
        '
        'txt_VehicleNumber
        '
        Me.txt_VehicleNumber.Location = New System.Drawing.Point(175, 27)
        Me.txt_VehicleNumber.Name = "txt_VehicleNumber"
        Me.txt_VehicleNumber.Size = New System.Drawing.Size(212, 20)
        Me.txt_VehicleNumber.TabIndex = 5
        '
        'Lbl_VehicleNumber
        '
        Me.Lbl_VehicleNumber.AutoSize = True
        Me.Lbl_VehicleNumber.Location = New System.Drawing.Point(53, 30)
        Me.Lbl_VehicleNumber.Name = "Lbl_VehicleNumber"
        Me.Lbl_VehicleNumber.Size = New System.Drawing.Size(82, 13)
        Me.Lbl_VehicleNumber.TabIndex = 1
        Me.Lbl_VehicleNumber.Text = "Vehicle Number"
        '
        'Dtp_FromDate
        '
        Me.Dtp_FromDate.CustomFormat = "dd MMM yyyy"
        Me.Dtp_FromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp_FromDate.Location = New System.Drawing.Point(101, 57)
        Me.Dtp_FromDate.Name = "Dtp_FromDate"
        Me.Dtp_FromDate.Size = New System.Drawing.Size(135, 20)
        Me.Dtp_FromDate.TabIndex = 63
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(11, 59)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 13)
        Me.Label10.TabIndex = 66
        Me.Label10.Text = "From Date"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(250, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 67
        Me.Label1.Text = "To Date"
        '
        'Dtp_Todate
        '
        Me.Dtp_Todate.CustomFormat = "dd MMM yyyy"
        Me.Dtp_Todate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp_Todate.Location = New System.Drawing.Point(325, 55)
        Me.Dtp_Todate.Name = "Dtp_Todate"
        Me.Dtp_Todate.Size = New System.Drawing.Size(135, 20)
        Me.Dtp_Todate.TabIndex = 64
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(250, 93)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(37, 13)
        Me.Label15.TabIndex = 70
        Me.Label15.Text = "Status"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(250, 126)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(73, 13)
        Me.Label12.TabIndex = 72
        Me.Label12.Text = "Entry Purpose"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(11, 124)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(70, 13)
        Me.Label13.TabIndex = 74
        Me.Label13.Text = "Gate Number"
        '
        'txt_ConcernPerson
        '
        Me.txt_ConcernPerson.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ConcernPerson.Location = New System.Drawing.Point(101, 88)
        Me.txt_ConcernPerson.Name = "txt_ConcernPerson"
        Me.txt_ConcernPerson.Size = New System.Drawing.Size(135, 20)
        Me.txt_ConcernPerson.TabIndex = 77
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(11, 92)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(83, 13)
        Me.Label16.TabIndex = 76
        Me.Label16.Text = "Concern Person"
        '
        'drp_Status
        '
        Me.drp_Status.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_Status.FormattingEnabled = True
        Me.drp_Status.Items.AddRange(New Object() {"All", "Arrived", "Not Arrived", "Arrived & Left"})
        Me.drp_Status.Location = New System.Drawing.Point(325, 90)
        Me.drp_Status.Name = "drp_Status"
        Me.drp_Status.Size = New System.Drawing.Size(135, 21)
        Me.drp_Status.TabIndex = 78
        '
        'drp_GateNumber
        '
        Me.drp_GateNumber.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_GateNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_GateNumber.FormattingEnabled = True
        Me.drp_GateNumber.Location = New System.Drawing.Point(101, 119)
        Me.drp_GateNumber.Name = "drp_GateNumber"
        Me.drp_GateNumber.Size = New System.Drawing.Size(135, 21)
        Me.drp_GateNumber.TabIndex = 79
        '
        'drp_PurposeOfEntry
        '
        Me.drp_PurposeOfEntry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_PurposeOfEntry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_PurposeOfEntry.FormattingEnabled = True
        Me.drp_PurposeOfEntry.Location = New System.Drawing.Point(325, 122)
        Me.drp_PurposeOfEntry.Name = "drp_PurposeOfEntry"
        Me.drp_PurposeOfEntry.Size = New System.Drawing.Size(135, 21)
        Me.drp_PurposeOfEntry.TabIndex = 80
        '
        'drp_StatuswithoutNotarrived
        '
        Me.drp_StatuswithoutNotarrived.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_StatuswithoutNotarrived.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_StatuswithoutNotarrived.FormattingEnabled = True
        Me.drp_StatuswithoutNotarrived.Items.AddRange(New Object() {"All", "Arrived", "Arrived & Left"})
        Me.drp_StatuswithoutNotarrived.Location = New System.Drawing.Point(325, 93)
        Me.drp_StatuswithoutNotarrived.Name = "drp_StatuswithoutNotarrived"
        Me.drp_StatuswithoutNotarrived.Size = New System.Drawing.Size(135, 21)
        Me.drp_StatuswithoutNotarrived.TabIndex = 81
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.SlateGray
        Me.Panel4.Controls.Add(Me.Chk_DisplayPhoto)
        Me.Panel4.Controls.Add(Me.btn_Close)
        Me.Panel4.Controls.Add(Me.btn_GenerateReport)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 304)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(471, 43)
        Me.Panel4.TabIndex = 82
        '
        'frmReportFilterVehicleLogs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(471, 347)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.drp_StatuswithoutNotarrived)
        Me.Controls.Add(Me.drp_PurposeOfEntry)
        Me.Controls.Add(Me.drp_GateNumber)
        Me.Controls.Add(Me.drp_Status)
        Me.Controls.Add(Me.txt_ConcernPerson)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Dtp_FromDate)
        Me.Controls.Add(Me.grpbx_Vehicle)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Dtp_Todate)
        Me.Controls.Add(Me.Label1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReportFilterVehicleLogs"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Generate Reports"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.grpbx_Vehicle.ResumeLayout(False)
        Me.grpbx_Vehicle.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl_ReportName As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_GenerateReport As System.Windows.Forms.Button
    Friend WithEvents grpbx_Vehicle As System.Windows.Forms.GroupBox
    Friend WithEvents chk_FilterVehicle As System.Windows.Forms.CheckBox
    Friend WithEvents Lbl_VehicleOwnerName As System.Windows.Forms.Label
    Friend WithEvents txt_VehicleNumber As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_VehicleNumber As System.Windows.Forms.Label
    Friend WithEvents drp_Vehicletype As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_VehicleType As System.Windows.Forms.Label
    Friend WithEvents txt_VehicleOwnerName As System.Windows.Forms.TextBox
    Friend WithEvents drp_ReportType As System.Windows.Forms.ComboBox
    Friend WithEvents Chk_DisplayPhoto As System.Windows.Forms.CheckBox
    Friend WithEvents Dtp_FromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_ReportType As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Dtp_Todate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txt_ConcernPerson As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents drp_Status As System.Windows.Forms.ComboBox
    Friend WithEvents drp_GateNumber As System.Windows.Forms.ComboBox
    Friend WithEvents drp_PurposeOfEntry As System.Windows.Forms.ComboBox
    Friend WithEvents drp_StatuswithoutNotarrived As System.Windows.Forms.ComboBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
End Class
