<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFrequencyofvisit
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
        Me.lbl_ReportName = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.btn_GenerateReport = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txt_VehicleOwnerName = New System.Windows.Forms.TextBox()
        Me.drp_Vehicletype = New System.Windows.Forms.ComboBox()
        Me.lbl_location = New System.Windows.Forms.Label()
        Me.chk_FilterVehicle = New System.Windows.Forms.CheckBox()
        Me.Lbl_EmployeeType = New System.Windows.Forms.Label()
        Me.txt_VehicleNumber = New System.Windows.Forms.TextBox()
        Me.Lbl_EmployeeCode = New System.Windows.Forms.Label()
        Me.drp_ReportType = New System.Windows.Forms.ComboBox()
        Me.Dtp_FromDate = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Dtp_Todate = New System.Windows.Forms.DateTimePicker()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.lbl_ReportName)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(448, 45)
        Me.Panel1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(156, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(292, 45)
        Me.Panel3.TabIndex = 5
        '
        'lbl_ReportName
        '
        Me.lbl_ReportName.AutoSize = True
        Me.lbl_ReportName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ReportName.Location = New System.Drawing.Point(11, 17)
        Me.lbl_ReportName.Name = "lbl_ReportName"
        Me.lbl_ReportName.Size = New System.Drawing.Size(151, 13)
        Me.lbl_ReportName.TabIndex = 0
        Me.lbl_ReportName.Text = "Frequency of Visit Report"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 284)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(448, 50)
        Me.Panel2.TabIndex = 19
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Controls.Add(Me.btn_Close)
        Me.Panel4.Controls.Add(Me.btn_GenerateReport)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(-74, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(522, 50)
        Me.Panel4.TabIndex = 0
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(435, 13)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 28
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btn_GenerateReport
        '
        Me.btn_GenerateReport.Location = New System.Drawing.Point(354, 13)
        Me.btn_GenerateReport.Name = "btn_GenerateReport"
        Me.btn_GenerateReport.Size = New System.Drawing.Size(75, 23)
        Me.btn_GenerateReport.TabIndex = 27
        Me.btn_GenerateReport.Text = "Generate"
        Me.btn_GenerateReport.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txt_VehicleOwnerName)
        Me.GroupBox1.Controls.Add(Me.drp_Vehicletype)
        Me.GroupBox1.Controls.Add(Me.lbl_location)
        Me.GroupBox1.Controls.Add(Me.chk_FilterVehicle)
        Me.GroupBox1.Controls.Add(Me.Lbl_EmployeeType)
        Me.GroupBox1.Controls.Add(Me.txt_VehicleNumber)
        Me.GroupBox1.Controls.Add(Me.Lbl_EmployeeCode)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 122)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(419, 148)
        Me.GroupBox1.TabIndex = 36
        Me.GroupBox1.TabStop = False
        '
        'txt_VehicleOwnerName
        '
        Me.txt_VehicleOwnerName.Location = New System.Drawing.Point(152, 106)
        Me.txt_VehicleOwnerName.Name = "txt_VehicleOwnerName"
        Me.txt_VehicleOwnerName.Size = New System.Drawing.Size(213, 20)
        Me.txt_VehicleOwnerName.TabIndex = 65
        '
        'drp_Vehicletype
        '
        Me.drp_Vehicletype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Vehicletype.FormattingEnabled = True
        Me.drp_Vehicletype.Location = New System.Drawing.Point(152, 67)
        Me.drp_Vehicletype.Name = "drp_Vehicletype"
        Me.drp_Vehicletype.Size = New System.Drawing.Size(213, 21)
        Me.drp_Vehicletype.TabIndex = 61
        '
        'lbl_location
        '
        Me.lbl_location.AutoSize = True
        Me.lbl_location.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_location.Location = New System.Drawing.Point(31, 70)
        Me.lbl_location.Name = "lbl_location"
        Me.lbl_location.Size = New System.Drawing.Size(69, 13)
        Me.lbl_location.TabIndex = 62
        Me.lbl_location.Text = "Vehicle Type"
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
        'Lbl_EmployeeType
        '
        Me.Lbl_EmployeeType.AutoSize = True
        Me.Lbl_EmployeeType.Location = New System.Drawing.Point(30, 109)
        Me.Lbl_EmployeeType.Name = "Lbl_EmployeeType"
        Me.Lbl_EmployeeType.Size = New System.Drawing.Size(107, 13)
        Me.Lbl_EmployeeType.TabIndex = 23
        Me.Lbl_EmployeeType.Text = "Vehicle Owner Name"
        '
        'txt_VehicleNumber
        '
        Me.txt_VehicleNumber.Location = New System.Drawing.Point(152, 29)
        Me.txt_VehicleNumber.Name = "txt_VehicleNumber"
        Me.txt_VehicleNumber.Size = New System.Drawing.Size(212, 20)
        Me.txt_VehicleNumber.TabIndex = 5
        '
        'Lbl_EmployeeCode
        '
        Me.Lbl_EmployeeCode.AutoSize = True
        Me.Lbl_EmployeeCode.Location = New System.Drawing.Point(30, 32)
        Me.Lbl_EmployeeCode.Name = "Lbl_EmployeeCode"
        Me.Lbl_EmployeeCode.Size = New System.Drawing.Size(82, 13)
        Me.Lbl_EmployeeCode.TabIndex = 1
        Me.Lbl_EmployeeCode.Text = "Vehicle Number"
        '
        'drp_ReportType
        '
        Me.drp_ReportType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_ReportType.FormattingEnabled = True
        Me.drp_ReportType.Items.AddRange(New Object() {"Vehiclewise", "Visitorwise"})
        Me.drp_ReportType.Location = New System.Drawing.Point(91, 86)
        Me.drp_ReportType.Name = "drp_ReportType"
        Me.drp_ReportType.Size = New System.Drawing.Size(135, 21)
        Me.drp_ReportType.TabIndex = 69
        '
        'Dtp_FromDate
        '
        Me.Dtp_FromDate.CustomFormat = "dd MMM yyyy"
        Me.Dtp_FromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp_FromDate.Location = New System.Drawing.Point(91, 57)
        Me.Dtp_FromDate.Name = "Dtp_FromDate"
        Me.Dtp_FromDate.Size = New System.Drawing.Size(135, 20)
        Me.Dtp_FromDate.TabIndex = 63
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 91)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 68
        Me.Label2.Text = "Report Type"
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
        Me.Label1.Location = New System.Drawing.Point(246, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 67
        Me.Label1.Text = "To Date"
        '
        'Dtp_Todate
        '
        Me.Dtp_Todate.CustomFormat = "dd MMM yyyy"
        Me.Dtp_Todate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp_Todate.Location = New System.Drawing.Point(300, 57)
        Me.Dtp_Todate.Name = "Dtp_Todate"
        Me.Dtp_Todate.Size = New System.Drawing.Size(135, 20)
        Me.Dtp_Todate.TabIndex = 64
        '
        'frmFrequencyofvisit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(448, 334)
        Me.Controls.Add(Me.drp_ReportType)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Dtp_FromDate)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Dtp_Todate)
        Me.Controls.Add(Me.Label1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFrequencyofvisit"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Generate Reports"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl_ReportName As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_GenerateReport As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chk_FilterVehicle As System.Windows.Forms.CheckBox
    Friend WithEvents Lbl_EmployeeType As System.Windows.Forms.Label
    Friend WithEvents txt_VehicleNumber As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_EmployeeCode As System.Windows.Forms.Label
    Friend WithEvents drp_Vehicletype As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_location As System.Windows.Forms.Label
    Friend WithEvents txt_VehicleOwnerName As System.Windows.Forms.TextBox
    Friend WithEvents drp_ReportType As System.Windows.Forms.ComboBox
    Friend WithEvents Dtp_FromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Dtp_Todate As System.Windows.Forms.DateTimePicker
End Class
