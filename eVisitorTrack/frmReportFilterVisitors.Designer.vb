<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportFilterVisitors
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
        Me.Label11 = New System.Windows.Forms.Label()
        Me.drp_company = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.drp_VisitorCompany = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_Visitorname = New System.Windows.Forms.TextBox()
        Me.dtp_fromDate = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dtp_todate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_EmployeeName = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.drp_GateNo = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.drp_status = New System.Windows.Forms.ComboBox()
        Me.drp_purpose = New System.Windows.Forms.ComboBox()
        Me.drp_department = New System.Windows.Forms.ComboBox()
        Me.grb_Tomeet = New System.Windows.Forms.GroupBox()
        Me.grb_Visitor = New System.Windows.Forms.GroupBox()
        Me.drp_VisitorType = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_ReportType = New System.Windows.Forms.Label()
        Me.drp_ReportType = New System.Windows.Forms.ComboBox()
        Me.chk_FilterVisitor = New System.Windows.Forms.CheckBox()
        Me.chk_filterToMeet = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.grb_Tomeet.SuspendLayout()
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
        Me.Panel1.Size = New System.Drawing.Size(550, 49)
        Me.Panel1.TabIndex = 52
        '
        'lbl_ReportName
        '
        Me.lbl_ReportName.AutoSize = True
        Me.lbl_ReportName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ReportName.ForeColor = System.Drawing.Color.White
        Me.lbl_ReportName.Location = New System.Drawing.Point(5, 17)
        Me.lbl_ReportName.Name = "lbl_ReportName"
        Me.lbl_ReportName.Size = New System.Drawing.Size(100, 16)
        Me.lbl_ReportName.TabIndex = 0
        Me.lbl_ReportName.Text = "Report Name"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.SlateGray
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 279)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(550, 39)
        Me.Panel3.TabIndex = 53
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btn_generate)
        Me.Panel4.Controls.Add(Me.btn_Close)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4.ForeColor = System.Drawing.Color.Black
        Me.Panel4.Location = New System.Drawing.Point(303, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(247, 39)
        Me.Panel4.TabIndex = 5
        '
        'btn_generate
        '
        Me.btn_generate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_generate.ForeColor = System.Drawing.Color.Black
        Me.btn_generate.Location = New System.Drawing.Point(54, 8)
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
        Me.btn_Close.Location = New System.Drawing.Point(158, 8)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 35
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(22, 99)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(62, 13)
        Me.Label11.TabIndex = 73
        Me.Label11.Text = "Department"
        '
        'drp_company
        '
        Me.drp_company.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_company.FormattingEnabled = True
        Me.drp_company.Items.AddRange(New Object() {"Arrived", "Not Arrived", "Arrived &  Left"})
        Me.drp_company.Location = New System.Drawing.Point(91, 60)
        Me.drp_company.Name = "drp_company"
        Me.drp_company.Size = New System.Drawing.Size(159, 21)
        Me.drp_company.TabIndex = 70
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(33, 65)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 13)
        Me.Label10.TabIndex = 71
        Me.Label10.Text = "Company"
        '
        'drp_VisitorCompany
        '
        Me.drp_VisitorCompany.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_VisitorCompany.FormattingEnabled = True
        Me.drp_VisitorCompany.Location = New System.Drawing.Point(95, 57)
        Me.drp_VisitorCompany.Name = "drp_VisitorCompany"
        Me.drp_VisitorCompany.Size = New System.Drawing.Size(159, 21)
        Me.drp_VisitorCompany.TabIndex = 69
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 61)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 13)
        Me.Label9.TabIndex = 68
        Me.Label9.Text = "Visitor Company"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 54
        Me.Label2.Text = "From Date"
        '
        'txt_Visitorname
        '
        Me.txt_Visitorname.Location = New System.Drawing.Point(95, 24)
        Me.txt_Visitorname.Name = "txt_Visitorname"
        Me.txt_Visitorname.Size = New System.Drawing.Size(159, 20)
        Me.txt_Visitorname.TabIndex = 67
        '
        'dtp_fromDate
        '
        Me.dtp_fromDate.CustomFormat = "dd-MMM-yyyy"
        Me.dtp_fromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_fromDate.Location = New System.Drawing.Point(69, 54)
        Me.dtp_fromDate.Name = "dtp_fromDate"
        Me.dtp_fromDate.Size = New System.Drawing.Size(93, 20)
        Me.dtp_fromDate.TabIndex = 55
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(37, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 13)
        Me.Label6.TabIndex = 64
        Me.Label6.Text = "To Meet"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(26, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 13)
        Me.Label7.TabIndex = 66
        Me.Label7.Text = "Visitor Name"
        '
        'dtp_todate
        '
        Me.dtp_todate.CustomFormat = "dd-MMM-yyyy"
        Me.dtp_todate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_todate.Location = New System.Drawing.Point(225, 54)
        Me.dtp_todate.Name = "dtp_todate"
        Me.dtp_todate.Size = New System.Drawing.Size(101, 20)
        Me.dtp_todate.TabIndex = 57
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(168, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 56
        Me.Label1.Text = "To Date"
        '
        'txt_EmployeeName
        '
        Me.txt_EmployeeName.Location = New System.Drawing.Point(91, 25)
        Me.txt_EmployeeName.Name = "txt_EmployeeName"
        Me.txt_EmployeeName.Size = New System.Drawing.Size(159, 20)
        Me.txt_EmployeeName.TabIndex = 65
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(332, 91)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 13)
        Me.Label5.TabIndex = 63
        Me.Label5.Text = "Purpose of Visit"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(177, 90)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(37, 13)
        Me.Label8.TabIndex = 59
        Me.Label8.Text = "Status"
        '
        'drp_GateNo
        '
        Me.drp_GateNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_GateNo.FormattingEnabled = True
        Me.drp_GateNo.Items.AddRange(New Object() {"Arrived", "Not Arrived", "Arrived &  Left"})
        Me.drp_GateNo.Location = New System.Drawing.Point(67, 89)
        Me.drp_GateNo.Name = "drp_GateNo"
        Me.drp_GateNo.Size = New System.Drawing.Size(95, 21)
        Me.drp_GateNo.TabIndex = 60
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 13)
        Me.Label4.TabIndex = 61
        Me.Label4.Text = "Gate No"
        '
        'drp_status
        '
        Me.drp_status.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_status.FormattingEnabled = True
        Me.drp_status.Items.AddRange(New Object() {"All", "Arrived", "Not Arrived", "Arrived & Left"})
        Me.drp_status.Location = New System.Drawing.Point(225, 87)
        Me.drp_status.Name = "drp_status"
        Me.drp_status.Size = New System.Drawing.Size(101, 21)
        Me.drp_status.TabIndex = 58
        '
        'drp_purpose
        '
        Me.drp_purpose.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_purpose.FormattingEnabled = True
        Me.drp_purpose.Location = New System.Drawing.Point(420, 87)
        Me.drp_purpose.Name = "drp_purpose"
        Me.drp_purpose.Size = New System.Drawing.Size(123, 21)
        Me.drp_purpose.TabIndex = 62
        '
        'drp_department
        '
        Me.drp_department.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_department.FormattingEnabled = True
        Me.drp_department.Items.AddRange(New Object() {"Arrived", "Not Arrived", "Arrived &  Left"})
        Me.drp_department.Location = New System.Drawing.Point(91, 94)
        Me.drp_department.Name = "drp_department"
        Me.drp_department.Size = New System.Drawing.Size(159, 21)
        Me.drp_department.TabIndex = 72
        '
        'grb_Tomeet
        '
        Me.grb_Tomeet.Controls.Add(Me.txt_EmployeeName)
        Me.grb_Tomeet.Controls.Add(Me.drp_department)
        Me.grb_Tomeet.Controls.Add(Me.Label11)
        Me.grb_Tomeet.Controls.Add(Me.Label6)
        Me.grb_Tomeet.Controls.Add(Me.drp_company)
        Me.grb_Tomeet.Controls.Add(Me.Label10)
        Me.grb_Tomeet.Enabled = False
        Me.grb_Tomeet.Location = New System.Drawing.Point(281, 124)
        Me.grb_Tomeet.Name = "grb_Tomeet"
        Me.grb_Tomeet.Size = New System.Drawing.Size(262, 136)
        Me.grb_Tomeet.TabIndex = 74
        Me.grb_Tomeet.TabStop = False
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
        Me.grb_Visitor.Location = New System.Drawing.Point(8, 123)
        Me.grb_Visitor.Name = "grb_Visitor"
        Me.grb_Visitor.Size = New System.Drawing.Size(263, 136)
        Me.grb_Visitor.TabIndex = 75
        Me.grb_Visitor.TabStop = False
        '
        'drp_VisitorType
        '
        Me.drp_VisitorType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_VisitorType.FormattingEnabled = True
        Me.drp_VisitorType.Location = New System.Drawing.Point(95, 94)
        Me.drp_VisitorType.Name = "drp_VisitorType"
        Me.drp_VisitorType.Size = New System.Drawing.Size(159, 21)
        Me.drp_VisitorType.TabIndex = 78
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(30, 98)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 77
        Me.Label3.Text = "Visitor Type"
        '
        'lbl_ReportType
        '
        Me.lbl_ReportType.AutoSize = True
        Me.lbl_ReportType.Location = New System.Drawing.Point(332, 58)
        Me.lbl_ReportType.Name = "lbl_ReportType"
        Me.lbl_ReportType.Size = New System.Drawing.Size(63, 13)
        Me.lbl_ReportType.TabIndex = 77
        Me.lbl_ReportType.Text = "ReportType"
        '
        'drp_ReportType
        '
        Me.drp_ReportType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_ReportType.FormattingEnabled = True
        Me.drp_ReportType.Items.AddRange(New Object() {"Date Wise", "Visitor Wise"})
        Me.drp_ReportType.Location = New System.Drawing.Point(420, 55)
        Me.drp_ReportType.Name = "drp_ReportType"
        Me.drp_ReportType.Size = New System.Drawing.Size(123, 21)
        Me.drp_ReportType.TabIndex = 76
        '
        'chk_FilterVisitor
        '
        Me.chk_FilterVisitor.AutoSize = True
        Me.chk_FilterVisitor.Location = New System.Drawing.Point(17, 119)
        Me.chk_FilterVisitor.Name = "chk_FilterVisitor"
        Me.chk_FilterVisitor.Size = New System.Drawing.Size(79, 17)
        Me.chk_FilterVisitor.TabIndex = 78
        Me.chk_FilterVisitor.Text = "Filter Visitor"
        Me.chk_FilterVisitor.UseVisualStyleBackColor = True
        '
        'chk_filterToMeet
        '
        Me.chk_filterToMeet.AutoSize = True
        Me.chk_filterToMeet.Location = New System.Drawing.Point(287, 119)
        Me.chk_filterToMeet.Name = "chk_filterToMeet"
        Me.chk_filterToMeet.Size = New System.Drawing.Size(91, 17)
        Me.chk_filterToMeet.TabIndex = 75
        Me.chk_filterToMeet.Text = "Filter To Meet"
        Me.chk_filterToMeet.UseVisualStyleBackColor = True
        '
        'frmReportFilterVisitors
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(550, 318)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.chk_filterToMeet)
        Me.Controls.Add(Me.chk_FilterVisitor)
        Me.Controls.Add(Me.lbl_ReportType)
        Me.Controls.Add(Me.drp_purpose)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.drp_ReportType)
        Me.Controls.Add(Me.grb_Visitor)
        Me.Controls.Add(Me.grb_Tomeet)
        Me.Controls.Add(Me.drp_status)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.drp_GateNo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.dtp_fromDate)
        Me.Controls.Add(Me.dtp_todate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReportFilterVisitors"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Generate Report"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.grb_Tomeet.ResumeLayout(False)
        Me.grb_Tomeet.PerformLayout()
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
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents drp_company As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents drp_VisitorCompany As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_Visitorname As System.Windows.Forms.TextBox
    Friend WithEvents dtp_fromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dtp_todate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_EmployeeName As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents drp_GateNo As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents drp_status As System.Windows.Forms.ComboBox
    Friend WithEvents drp_purpose As System.Windows.Forms.ComboBox
    Friend WithEvents drp_department As System.Windows.Forms.ComboBox
    Friend WithEvents grb_Tomeet As System.Windows.Forms.GroupBox
    Friend WithEvents grb_Visitor As System.Windows.Forms.GroupBox
    Friend WithEvents drp_VisitorType As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_ReportType As System.Windows.Forms.Label
    Friend WithEvents drp_ReportType As System.Windows.Forms.ComboBox
    Friend WithEvents chk_FilterVisitor As System.Windows.Forms.CheckBox
    Friend WithEvents chk_filterToMeet As System.Windows.Forms.CheckBox
End Class
