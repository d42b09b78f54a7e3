<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportFilterDepartmentsummary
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
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.chk_RecaluculateAttendance = New System.Windows.Forms.CheckBox
        Me.ProgressBar_Calculate = New System.Windows.Forms.ProgressBar
        Me.btn_Close = New System.Windows.Forms.Button
        Me.btn_GenerateReport = New System.Windows.Forms.Button
        Me.lnk_SelectAllDepartments = New System.Windows.Forms.LinkLabel
        Me.lnk_DeSelectAllDepartments = New System.Windows.Forms.LinkLabel
        Me.Chk_Department = New System.Windows.Forms.CheckBox
        Me.lst_Department = New System.Windows.Forms.ListBox
        Me.Dtp_Todate = New System.Windows.Forms.DateTimePicker
        Me.lbl_todate = New System.Windows.Forms.Label
        Me.lst_Company = New System.Windows.Forms.ListBox
        Me.lnk_SelectAllCompanies = New System.Windows.Forms.LinkLabel
        Me.lnk_DeselectAllCompanies = New System.Windows.Forms.LinkLabel
        Me.Chk_Company = New System.Windows.Forms.CheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lbl_ReportName = New System.Windows.Forms.Label
        Me.Dtp_FromDate = New System.Windows.Forms.DateTimePicker
        Me.lbl_fromdate = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.rdo_SelectAllDepartments = New System.Windows.Forms.RadioButton
        Me.rdo_DeselectAllDepartments = New System.Windows.Forms.RadioButton
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.rdo_DeselectAllCompanies = New System.Windows.Forms.RadioButton
        Me.rdo_SelectAllCompanies = New System.Windows.Forms.RadioButton
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.chk_RecaluculateAttendance)
        Me.Panel2.Controls.Add(Me.ProgressBar_Calculate)
        Me.Panel2.Controls.Add(Me.btn_Close)
        Me.Panel2.Controls.Add(Me.btn_GenerateReport)
        Me.Panel2.Controls.Add(Me.lnk_DeselectAllCompanies)
        Me.Panel2.Controls.Add(Me.lnk_SelectAllCompanies)
        Me.Panel2.Controls.Add(Me.lnk_SelectAllDepartments)
        Me.Panel2.Controls.Add(Me.lnk_DeSelectAllDepartments)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 296)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(346, 50)
        Me.Panel2.TabIndex = 154
        '
        'chk_RecaluculateAttendance
        '
        Me.chk_RecaluculateAttendance.AutoSize = True
        Me.chk_RecaluculateAttendance.Location = New System.Drawing.Point(3, 3)
        Me.chk_RecaluculateAttendance.Name = "chk_RecaluculateAttendance"
        Me.chk_RecaluculateAttendance.Size = New System.Drawing.Size(141, 17)
        Me.chk_RecaluculateAttendance.TabIndex = 38
        Me.chk_RecaluculateAttendance.Text = "Recalculate Attendance"
        Me.chk_RecaluculateAttendance.UseVisualStyleBackColor = True
        '
        'ProgressBar_Calculate
        '
        Me.ProgressBar_Calculate.Location = New System.Drawing.Point(5, 25)
        Me.ProgressBar_Calculate.Name = "ProgressBar_Calculate"
        Me.ProgressBar_Calculate.Size = New System.Drawing.Size(99, 15)
        Me.ProgressBar_Calculate.TabIndex = 36
        Me.ProgressBar_Calculate.Visible = False
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(249, 14)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 35
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btn_GenerateReport
        '
        Me.btn_GenerateReport.Location = New System.Drawing.Point(169, 14)
        Me.btn_GenerateReport.Name = "btn_GenerateReport"
        Me.btn_GenerateReport.Size = New System.Drawing.Size(75, 23)
        Me.btn_GenerateReport.TabIndex = 34
        Me.btn_GenerateReport.Text = "Generate"
        Me.btn_GenerateReport.UseVisualStyleBackColor = True
        '
        'lnk_SelectAllDepartments
        '
        Me.lnk_SelectAllDepartments.AutoSize = True
        Me.lnk_SelectAllDepartments.Enabled = False
        Me.lnk_SelectAllDepartments.Location = New System.Drawing.Point(187, 1)
        Me.lnk_SelectAllDepartments.Name = "lnk_SelectAllDepartments"
        Me.lnk_SelectAllDepartments.Size = New System.Drawing.Size(51, 13)
        Me.lnk_SelectAllDepartments.TabIndex = 149
        Me.lnk_SelectAllDepartments.TabStop = True
        Me.lnk_SelectAllDepartments.Text = "Select All"
        Me.lnk_SelectAllDepartments.Visible = False
        '
        'lnk_DeSelectAllDepartments
        '
        Me.lnk_DeSelectAllDepartments.AutoSize = True
        Me.lnk_DeSelectAllDepartments.Enabled = False
        Me.lnk_DeSelectAllDepartments.Location = New System.Drawing.Point(244, 1)
        Me.lnk_DeSelectAllDepartments.Name = "lnk_DeSelectAllDepartments"
        Me.lnk_DeSelectAllDepartments.Size = New System.Drawing.Size(63, 13)
        Me.lnk_DeSelectAllDepartments.TabIndex = 150
        Me.lnk_DeSelectAllDepartments.TabStop = True
        Me.lnk_DeSelectAllDepartments.Text = "Deselect All"
        Me.lnk_DeSelectAllDepartments.Visible = False
        '
        'Chk_Department
        '
        Me.Chk_Department.AutoSize = True
        Me.Chk_Department.Location = New System.Drawing.Point(186, 90)
        Me.Chk_Department.Name = "Chk_Department"
        Me.Chk_Department.Size = New System.Drawing.Size(106, 17)
        Me.Chk_Department.TabIndex = 144
        Me.Chk_Department.Text = "Filter Department"
        Me.Chk_Department.UseVisualStyleBackColor = True
        '
        'lst_Department
        '
        Me.lst_Department.Enabled = False
        Me.lst_Department.FormattingEnabled = True
        Me.lst_Department.Location = New System.Drawing.Point(186, 113)
        Me.lst_Department.Name = "lst_Department"
        Me.lst_Department.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lst_Department.Size = New System.Drawing.Size(140, 147)
        Me.lst_Department.TabIndex = 148
        '
        'Dtp_Todate
        '
        Me.Dtp_Todate.CustomFormat = "dd MMM yyyy"
        Me.Dtp_Todate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp_Todate.Location = New System.Drawing.Point(242, 60)
        Me.Dtp_Todate.Name = "Dtp_Todate"
        Me.Dtp_Todate.Size = New System.Drawing.Size(88, 20)
        Me.Dtp_Todate.TabIndex = 140
        '
        'lbl_todate
        '
        Me.lbl_todate.AutoSize = True
        Me.lbl_todate.Location = New System.Drawing.Point(187, 64)
        Me.lbl_todate.Name = "lbl_todate"
        Me.lbl_todate.Size = New System.Drawing.Size(46, 13)
        Me.lbl_todate.TabIndex = 157
        Me.lbl_todate.Text = "To Date"
        '
        'lst_Company
        '
        Me.lst_Company.Enabled = False
        Me.lst_Company.FormattingEnabled = True
        Me.lst_Company.Location = New System.Drawing.Point(10, 113)
        Me.lst_Company.Name = "lst_Company"
        Me.lst_Company.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lst_Company.Size = New System.Drawing.Size(141, 147)
        Me.lst_Company.TabIndex = 145
        '
        'lnk_SelectAllCompanies
        '
        Me.lnk_SelectAllCompanies.AutoSize = True
        Me.lnk_SelectAllCompanies.Enabled = False
        Me.lnk_SelectAllCompanies.Location = New System.Drawing.Point(10, 2)
        Me.lnk_SelectAllCompanies.Name = "lnk_SelectAllCompanies"
        Me.lnk_SelectAllCompanies.Size = New System.Drawing.Size(51, 13)
        Me.lnk_SelectAllCompanies.TabIndex = 146
        Me.lnk_SelectAllCompanies.TabStop = True
        Me.lnk_SelectAllCompanies.Text = "Select All"
        Me.lnk_SelectAllCompanies.Visible = False
        '
        'lnk_DeselectAllCompanies
        '
        Me.lnk_DeselectAllCompanies.AutoSize = True
        Me.lnk_DeselectAllCompanies.Enabled = False
        Me.lnk_DeselectAllCompanies.Location = New System.Drawing.Point(67, 2)
        Me.lnk_DeselectAllCompanies.Name = "lnk_DeselectAllCompanies"
        Me.lnk_DeselectAllCompanies.Size = New System.Drawing.Size(63, 13)
        Me.lnk_DeselectAllCompanies.TabIndex = 147
        Me.lnk_DeselectAllCompanies.TabStop = True
        Me.lnk_DeselectAllCompanies.Text = "Deselect All"
        Me.lnk_DeselectAllCompanies.Visible = False
        '
        'Chk_Company
        '
        Me.Chk_Company.AutoSize = True
        Me.Chk_Company.Location = New System.Drawing.Point(10, 90)
        Me.Chk_Company.Name = "Chk_Company"
        Me.Chk_Company.Size = New System.Drawing.Size(95, 17)
        Me.Chk_Company.TabIndex = 143
        Me.Chk_Company.Text = "Filter Company"
        Me.Chk_Company.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.lbl_ReportName)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(346, 45)
        Me.Panel1.TabIndex = 153
        '
        'lbl_ReportName
        '
        Me.lbl_ReportName.AutoSize = True
        Me.lbl_ReportName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ReportName.Location = New System.Drawing.Point(6, 16)
        Me.lbl_ReportName.Name = "lbl_ReportName"
        Me.lbl_ReportName.Size = New System.Drawing.Size(126, 13)
        Me.lbl_ReportName.TabIndex = 0
        Me.lbl_ReportName.Text = "Department Summary"
        '
        'Dtp_FromDate
        '
        Me.Dtp_FromDate.CustomFormat = "dd MMM yyyy"
        Me.Dtp_FromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp_FromDate.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Dtp_FromDate.Location = New System.Drawing.Point(67, 60)
        Me.Dtp_FromDate.Name = "Dtp_FromDate"
        Me.Dtp_FromDate.Size = New System.Drawing.Size(90, 20)
        Me.Dtp_FromDate.TabIndex = 139
        '
        'lbl_fromdate
        '
        Me.lbl_fromdate.AutoSize = True
        Me.lbl_fromdate.Location = New System.Drawing.Point(3, 64)
        Me.lbl_fromdate.Name = "lbl_fromdate"
        Me.lbl_fromdate.Size = New System.Drawing.Size(56, 13)
        Me.lbl_fromdate.TabIndex = 156
        Me.lbl_fromdate.Text = "From Date"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.rdo_SelectAllDepartments)
        Me.Panel5.Controls.Add(Me.rdo_DeselectAllDepartments)
        Me.Panel5.Location = New System.Drawing.Point(169, 266)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(172, 23)
        Me.Panel5.TabIndex = 161
        '
        'rdo_SelectAllDepartments
        '
        Me.rdo_SelectAllDepartments.AutoSize = True
        Me.rdo_SelectAllDepartments.Checked = True
        Me.rdo_SelectAllDepartments.Location = New System.Drawing.Point(8, 3)
        Me.rdo_SelectAllDepartments.Name = "rdo_SelectAllDepartments"
        Me.rdo_SelectAllDepartments.Size = New System.Drawing.Size(69, 17)
        Me.rdo_SelectAllDepartments.TabIndex = 152
        Me.rdo_SelectAllDepartments.TabStop = True
        Me.rdo_SelectAllDepartments.Text = "Select All"
        Me.rdo_SelectAllDepartments.UseVisualStyleBackColor = True
        '
        'rdo_DeselectAllDepartments
        '
        Me.rdo_DeselectAllDepartments.AutoSize = True
        Me.rdo_DeselectAllDepartments.Location = New System.Drawing.Point(83, 3)
        Me.rdo_DeselectAllDepartments.Name = "rdo_DeselectAllDepartments"
        Me.rdo_DeselectAllDepartments.Size = New System.Drawing.Size(81, 17)
        Me.rdo_DeselectAllDepartments.TabIndex = 153
        Me.rdo_DeselectAllDepartments.Text = "Deselect All"
        Me.rdo_DeselectAllDepartments.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.rdo_DeselectAllCompanies)
        Me.Panel3.Controls.Add(Me.rdo_SelectAllCompanies)
        Me.Panel3.Location = New System.Drawing.Point(2, 265)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(164, 26)
        Me.Panel3.TabIndex = 160
        '
        'rdo_DeselectAllCompanies
        '
        Me.rdo_DeselectAllCompanies.AutoSize = True
        Me.rdo_DeselectAllCompanies.Location = New System.Drawing.Point(77, 5)
        Me.rdo_DeselectAllCompanies.Name = "rdo_DeselectAllCompanies"
        Me.rdo_DeselectAllCompanies.Size = New System.Drawing.Size(81, 17)
        Me.rdo_DeselectAllCompanies.TabIndex = 151
        Me.rdo_DeselectAllCompanies.Text = "Deselect All"
        Me.rdo_DeselectAllCompanies.UseVisualStyleBackColor = True
        '
        'rdo_SelectAllCompanies
        '
        Me.rdo_SelectAllCompanies.AutoSize = True
        Me.rdo_SelectAllCompanies.Checked = True
        Me.rdo_SelectAllCompanies.Location = New System.Drawing.Point(4, 5)
        Me.rdo_SelectAllCompanies.Name = "rdo_SelectAllCompanies"
        Me.rdo_SelectAllCompanies.Size = New System.Drawing.Size(69, 17)
        Me.rdo_SelectAllCompanies.TabIndex = 150
        Me.rdo_SelectAllCompanies.TabStop = True
        Me.rdo_SelectAllCompanies.Text = "Select All"
        Me.rdo_SelectAllCompanies.UseVisualStyleBackColor = True
        '
        'frmReportFilterDepartmentsummary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(346, 346)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Chk_Department)
        Me.Controls.Add(Me.lst_Department)
        Me.Controls.Add(Me.Dtp_Todate)
        Me.Controls.Add(Me.lbl_todate)
        Me.Controls.Add(Me.lst_Company)
        Me.Controls.Add(Me.Chk_Company)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Dtp_FromDate)
        Me.Controls.Add(Me.lbl_fromdate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReportFilterDepartmentsummary"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Generate Department Summary Report"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lnk_SelectAllDepartments As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_DeSelectAllDepartments As System.Windows.Forms.LinkLabel
    Friend WithEvents Chk_Department As System.Windows.Forms.CheckBox
    Friend WithEvents lst_Department As System.Windows.Forms.ListBox
    Friend WithEvents Dtp_Todate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_todate As System.Windows.Forms.Label
    Friend WithEvents lst_Company As System.Windows.Forms.ListBox
    Friend WithEvents lnk_SelectAllCompanies As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_DeselectAllCompanies As System.Windows.Forms.LinkLabel
    Friend WithEvents Chk_Company As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl_ReportName As System.Windows.Forms.Label
    Friend WithEvents Dtp_FromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_fromdate As System.Windows.Forms.Label
    Friend WithEvents chk_RecaluculateAttendance As System.Windows.Forms.CheckBox
    Friend WithEvents ProgressBar_Calculate As System.Windows.Forms.ProgressBar
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_GenerateReport As System.Windows.Forms.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents rdo_SelectAllDepartments As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_DeselectAllDepartments As System.Windows.Forms.RadioButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents rdo_DeselectAllCompanies As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_SelectAllCompanies As System.Windows.Forms.RadioButton

End Class
