<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalculateAttendance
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
        Me.lnk_selectAllDepartment = New System.Windows.Forms.LinkLabel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lnk_DeselectAllDepartment = New System.Windows.Forms.LinkLabel()
        Me.dtp_ToDate = New System.Windows.Forms.DateTimePicker()
        Me.lnk_SelectAllCompanies = New System.Windows.Forms.LinkLabel()
        Me.lnk_DeselectAllCompanies = New System.Windows.Forms.LinkLabel()
        Me.lbl_FromDate = New System.Windows.Forms.Label()
        Me.dtp_FromDate = New System.Windows.Forms.DateTimePicker()
        Me.lst_Department = New System.Windows.Forms.ListBox()
        Me.lst_Company = New System.Windows.Forms.ListBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_Calculate = New System.Windows.Forms.Button()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.ProgressBar_Calculate = New System.Windows.Forms.ProgressBar()
        Me.lbl_percantage = New System.Windows.Forms.Label()
        Me.rdo_SelectAllCompanies = New System.Windows.Forms.RadioButton()
        Me.rdo_DeselectAllCompanies = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rdo_DeselectAllDepartments = New System.Windows.Forms.RadioButton()
        Me.rdo_SelectAllDepartments = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.dtp_ToDate)
        Me.GroupBox1.Controls.Add(Me.lbl_FromDate)
        Me.GroupBox1.Controls.Add(Me.dtp_FromDate)
        Me.GroupBox1.Controls.Add(Me.lst_Department)
        Me.GroupBox1.Controls.Add(Me.lst_Company)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(447, 299)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'lnk_selectAllDepartment
        '
        Me.lnk_selectAllDepartment.AutoSize = True
        Me.lnk_selectAllDepartment.Location = New System.Drawing.Point(242, 387)
        Me.lnk_selectAllDepartment.Name = "lnk_selectAllDepartment"
        Me.lnk_selectAllDepartment.Size = New System.Drawing.Size(51, 13)
        Me.lnk_selectAllDepartment.TabIndex = 7
        Me.lnk_selectAllDepartment.TabStop = True
        Me.lnk_selectAllDepartment.Text = "Select All"
        Me.lnk_selectAllDepartment.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(241, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 13)
        Me.Label7.TabIndex = 149
        Me.Label7.Text = "To Date "
        '
        'lnk_DeselectAllDepartment
        '
        Me.lnk_DeselectAllDepartment.AutoSize = True
        Me.lnk_DeselectAllDepartment.Location = New System.Drawing.Point(301, 387)
        Me.lnk_DeselectAllDepartment.Name = "lnk_DeselectAllDepartment"
        Me.lnk_DeselectAllDepartment.Size = New System.Drawing.Size(63, 13)
        Me.lnk_DeselectAllDepartment.TabIndex = 8
        Me.lnk_DeselectAllDepartment.TabStop = True
        Me.lnk_DeselectAllDepartment.Text = "Deselect All"
        Me.lnk_DeselectAllDepartment.Visible = False
        '
        'dtp_ToDate
        '
        Me.dtp_ToDate.CustomFormat = "dd MMM yyyy"
        Me.dtp_ToDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_ToDate.Location = New System.Drawing.Point(301, 15)
        Me.dtp_ToDate.Name = "dtp_ToDate"
        Me.dtp_ToDate.Size = New System.Drawing.Size(112, 20)
        Me.dtp_ToDate.TabIndex = 2
        '
        'lnk_SelectAllCompanies
        '
        Me.lnk_SelectAllCompanies.AutoSize = True
        Me.lnk_SelectAllCompanies.Location = New System.Drawing.Point(70, 387)
        Me.lnk_SelectAllCompanies.Name = "lnk_SelectAllCompanies"
        Me.lnk_SelectAllCompanies.Size = New System.Drawing.Size(51, 13)
        Me.lnk_SelectAllCompanies.TabIndex = 4
        Me.lnk_SelectAllCompanies.TabStop = True
        Me.lnk_SelectAllCompanies.Text = "Select All"
        Me.lnk_SelectAllCompanies.Visible = False
        '
        'lnk_DeselectAllCompanies
        '
        Me.lnk_DeselectAllCompanies.AutoSize = True
        Me.lnk_DeselectAllCompanies.Location = New System.Drawing.Point(126, 387)
        Me.lnk_DeselectAllCompanies.Name = "lnk_DeselectAllCompanies"
        Me.lnk_DeselectAllCompanies.Size = New System.Drawing.Size(63, 13)
        Me.lnk_DeselectAllCompanies.TabIndex = 5
        Me.lnk_DeselectAllCompanies.TabStop = True
        Me.lnk_DeselectAllCompanies.Text = "Deselect All"
        Me.lnk_DeselectAllCompanies.Visible = False
        '
        'lbl_FromDate
        '
        Me.lbl_FromDate.AutoSize = True
        Me.lbl_FromDate.Location = New System.Drawing.Point(21, 22)
        Me.lbl_FromDate.Name = "lbl_FromDate"
        Me.lbl_FromDate.Size = New System.Drawing.Size(59, 13)
        Me.lbl_FromDate.TabIndex = 147
        Me.lbl_FromDate.Text = "From Date "
        '
        'dtp_FromDate
        '
        Me.dtp_FromDate.CustomFormat = "dd MMM yyyy"
        Me.dtp_FromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_FromDate.Location = New System.Drawing.Point(91, 19)
        Me.dtp_FromDate.Name = "dtp_FromDate"
        Me.dtp_FromDate.Size = New System.Drawing.Size(104, 20)
        Me.dtp_FromDate.TabIndex = 1
        '
        'lst_Department
        '
        Me.lst_Department.FormattingEnabled = True
        Me.lst_Department.Location = New System.Drawing.Point(246, 62)
        Me.lst_Department.Name = "lst_Department"
        Me.lst_Department.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lst_Department.Size = New System.Drawing.Size(175, 199)
        Me.lst_Department.TabIndex = 6
        '
        'lst_Company
        '
        Me.lst_Company.FormattingEnabled = True
        Me.lst_Company.Location = New System.Drawing.Point(24, 62)
        Me.lst_Company.Name = "lst_Company"
        Me.lst_Company.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lst_Company.Size = New System.Drawing.Size(171, 199)
        Me.lst_Company.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(243, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(118, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Select Departments"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(21, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Select Companies"
        '
        'btn_Calculate
        '
        Me.btn_Calculate.Location = New System.Drawing.Point(304, 344)
        Me.btn_Calculate.Name = "btn_Calculate"
        Me.btn_Calculate.Size = New System.Drawing.Size(75, 23)
        Me.btn_Calculate.TabIndex = 9
        Me.btn_Calculate.Text = "Calculate"
        Me.btn_Calculate.UseVisualStyleBackColor = True
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(382, 344)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 10
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'ProgressBar_Calculate
        '
        Me.ProgressBar_Calculate.Location = New System.Drawing.Point(12, 317)
        Me.ProgressBar_Calculate.Name = "ProgressBar_Calculate"
        Me.ProgressBar_Calculate.Size = New System.Drawing.Size(395, 18)
        Me.ProgressBar_Calculate.TabIndex = 3
        '
        'lbl_percantage
        '
        Me.lbl_percantage.AutoSize = True
        Me.lbl_percantage.Location = New System.Drawing.Point(413, 320)
        Me.lbl_percantage.Name = "lbl_percantage"
        Me.lbl_percantage.Size = New System.Drawing.Size(24, 13)
        Me.lbl_percantage.TabIndex = 4
        Me.lbl_percantage.Text = "0 %"
        '
        'rdo_SelectAllCompanies
        '
        Me.rdo_SelectAllCompanies.AutoSize = True
        Me.rdo_SelectAllCompanies.Checked = True
        Me.rdo_SelectAllCompanies.Location = New System.Drawing.Point(0, 3)
        Me.rdo_SelectAllCompanies.Name = "rdo_SelectAllCompanies"
        Me.rdo_SelectAllCompanies.Size = New System.Drawing.Size(69, 17)
        Me.rdo_SelectAllCompanies.TabIndex = 150
        Me.rdo_SelectAllCompanies.TabStop = True
        Me.rdo_SelectAllCompanies.Text = "Select All"
        Me.rdo_SelectAllCompanies.UseVisualStyleBackColor = True
        '
        'rdo_DeselectAllCompanies
        '
        Me.rdo_DeselectAllCompanies.AutoSize = True
        Me.rdo_DeselectAllCompanies.Location = New System.Drawing.Point(72, 3)
        Me.rdo_DeselectAllCompanies.Name = "rdo_DeselectAllCompanies"
        Me.rdo_DeselectAllCompanies.Size = New System.Drawing.Size(81, 17)
        Me.rdo_DeselectAllCompanies.TabIndex = 151
        Me.rdo_DeselectAllCompanies.Text = "Deselect All"
        Me.rdo_DeselectAllCompanies.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rdo_DeselectAllCompanies)
        Me.Panel1.Controls.Add(Me.rdo_SelectAllCompanies)
        Me.Panel1.Location = New System.Drawing.Point(24, 267)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(171, 26)
        Me.Panel1.TabIndex = 154
        '
        'rdo_DeselectAllDepartments
        '
        Me.rdo_DeselectAllDepartments.AutoSize = True
        Me.rdo_DeselectAllDepartments.Location = New System.Drawing.Point(92, 3)
        Me.rdo_DeselectAllDepartments.Name = "rdo_DeselectAllDepartments"
        Me.rdo_DeselectAllDepartments.Size = New System.Drawing.Size(81, 17)
        Me.rdo_DeselectAllDepartments.TabIndex = 153
        Me.rdo_DeselectAllDepartments.Text = "Deselect All"
        Me.rdo_DeselectAllDepartments.UseVisualStyleBackColor = True
        '
        'rdo_SelectAllDepartments
        '
        Me.rdo_SelectAllDepartments.AutoSize = True
        Me.rdo_SelectAllDepartments.Checked = True
        Me.rdo_SelectAllDepartments.Location = New System.Drawing.Point(17, 3)
        Me.rdo_SelectAllDepartments.Name = "rdo_SelectAllDepartments"
        Me.rdo_SelectAllDepartments.Size = New System.Drawing.Size(69, 17)
        Me.rdo_SelectAllDepartments.TabIndex = 152
        Me.rdo_SelectAllDepartments.TabStop = True
        Me.rdo_SelectAllDepartments.Text = "Select All"
        Me.rdo_SelectAllDepartments.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rdo_SelectAllDepartments)
        Me.Panel2.Controls.Add(Me.rdo_DeselectAllDepartments)
        Me.Panel2.Location = New System.Drawing.Point(246, 270)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(175, 23)
        Me.Panel2.TabIndex = 155
        '
        'frmCalculateAttendance
        '
        Me.AcceptButton = Me.btn_Calculate
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(469, 418)
        Me.Controls.Add(Me.lbl_percantage)
        Me.Controls.Add(Me.ProgressBar_Calculate)
        Me.Controls.Add(Me.lnk_selectAllDepartment)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.btn_Calculate)
        Me.Controls.Add(Me.lnk_DeselectAllDepartment)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lnk_DeselectAllCompanies)
        Me.Controls.Add(Me.lnk_SelectAllCompanies)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCalculateAttendance"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Re Calculate Attendance"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_Calculate As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents ProgressBar_Calculate As System.Windows.Forms.ProgressBar
    Friend WithEvents lbl_percantage As System.Windows.Forms.Label
    Friend WithEvents lst_Department As System.Windows.Forms.ListBox
    Friend WithEvents lst_Company As System.Windows.Forms.ListBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dtp_ToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_FromDate As System.Windows.Forms.Label
    Friend WithEvents dtp_FromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lnk_selectAllDepartment As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_DeselectAllDepartment As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_SelectAllCompanies As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_DeselectAllCompanies As System.Windows.Forms.LinkLabel
    Friend WithEvents rdo_DeselectAllCompanies As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_SelectAllCompanies As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rdo_SelectAllDepartments As System.Windows.Forms.RadioButton
    Friend WithEvents rdo_DeselectAllDepartments As System.Windows.Forms.RadioButton
End Class
