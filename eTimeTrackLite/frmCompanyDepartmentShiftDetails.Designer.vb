<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompanyDepartmentShiftDetails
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.drp_Department = New System.Windows.Forms.ComboBox
        Me.dtp_FromDate = New System.Windows.Forms.DateTimePicker
        Me.dtp_ToDate = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.drp_Shift = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.drp_company = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.rbtn_ShiftCalendar = New System.Windows.Forms.RadioButton
        Me.rbt_Shift = New System.Windows.Forms.RadioButton
        Me.btn_Add = New System.Windows.Forms.Button
        Me.btn_close = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(23, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Department"
        '
        'drp_Department
        '
        Me.drp_Department.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Department.FormattingEnabled = True
        Me.drp_Department.Location = New System.Drawing.Point(113, 52)
        Me.drp_Department.Name = "drp_Department"
        Me.drp_Department.Size = New System.Drawing.Size(143, 21)
        Me.drp_Department.TabIndex = 2
        '
        'dtp_FromDate
        '
        Me.dtp_FromDate.CustomFormat = "dd MMM yyyy"
        Me.dtp_FromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_FromDate.Location = New System.Drawing.Point(112, 138)
        Me.dtp_FromDate.Name = "dtp_FromDate"
        Me.dtp_FromDate.Size = New System.Drawing.Size(143, 20)
        Me.dtp_FromDate.TabIndex = 6
        '
        'dtp_ToDate
        '
        Me.dtp_ToDate.CustomFormat = "dd MMM yyyy"
        Me.dtp_ToDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_ToDate.Location = New System.Drawing.Point(112, 168)
        Me.dtp_ToDate.Name = "dtp_ToDate"
        Me.dtp_ToDate.Size = New System.Drawing.Size(143, 20)
        Me.dtp_ToDate.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 142)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "From Date"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(23, 171)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "To Date"
        '
        'drp_Shift
        '
        Me.drp_Shift.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Shift.FormattingEnabled = True
        Me.drp_Shift.Location = New System.Drawing.Point(112, 107)
        Me.drp_Shift.Name = "drp_Shift"
        Me.drp_Shift.Size = New System.Drawing.Size(143, 21)
        Me.drp_Shift.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(23, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Shift"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.drp_company)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.rbtn_ShiftCalendar)
        Me.GroupBox1.Controls.Add(Me.rbt_Shift)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.dtp_FromDate)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.drp_Shift)
        Me.GroupBox1.Controls.Add(Me.drp_Department)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.dtp_ToDate)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(11, -4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(269, 200)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'drp_company
        '
        Me.drp_company.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_company.FormattingEnabled = True
        Me.drp_company.Location = New System.Drawing.Point(111, 16)
        Me.drp_company.Name = "drp_company"
        Me.drp_company.Size = New System.Drawing.Size(144, 21)
        Me.drp_company.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(23, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 13)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Company"
        '
        'rbtn_ShiftCalendar
        '
        Me.rbtn_ShiftCalendar.AutoSize = True
        Me.rbtn_ShiftCalendar.Location = New System.Drawing.Point(165, 81)
        Me.rbtn_ShiftCalendar.Name = "rbtn_ShiftCalendar"
        Me.rbtn_ShiftCalendar.Size = New System.Drawing.Size(91, 17)
        Me.rbtn_ShiftCalendar.TabIndex = 4
        Me.rbtn_ShiftCalendar.TabStop = True
        Me.rbtn_ShiftCalendar.Text = "Shift Calendar"
        Me.rbtn_ShiftCalendar.UseVisualStyleBackColor = True
        '
        'rbt_Shift
        '
        Me.rbt_Shift.AutoSize = True
        Me.rbt_Shift.Checked = True
        Me.rbt_Shift.Location = New System.Drawing.Point(113, 81)
        Me.rbt_Shift.Name = "rbt_Shift"
        Me.rbt_Shift.Size = New System.Drawing.Size(46, 17)
        Me.rbt_Shift.TabIndex = 3
        Me.rbt_Shift.TabStop = True
        Me.rbt_Shift.Text = "Shift"
        Me.rbt_Shift.UseVisualStyleBackColor = True
        '
        'btn_Add
        '
        Me.btn_Add.Location = New System.Drawing.Point(118, 202)
        Me.btn_Add.Name = "btn_Add"
        Me.btn_Add.Size = New System.Drawing.Size(75, 23)
        Me.btn_Add.TabIndex = 8
        Me.btn_Add.Text = "Add"
        Me.btn_Add.UseVisualStyleBackColor = True
        '
        'btn_close
        '
        Me.btn_close.Location = New System.Drawing.Point(201, 202)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(75, 23)
        Me.btn_close.TabIndex = 9
        Me.btn_close.Text = "Close"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'frmCompanyDepartmentShiftDetails
        '
        Me.AcceptButton = Me.btn_Add
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(288, 233)
        Me.Controls.Add(Me.btn_Add)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.GroupBox1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCompanyDepartmentShiftDetails"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Department Shift Details"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents drp_Department As System.Windows.Forms.ComboBox
    Friend WithEvents dtp_FromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_ToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents drp_Shift As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Add As System.Windows.Forms.Button
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents rbtn_ShiftCalendar As System.Windows.Forms.RadioButton
    Friend WithEvents rbt_Shift As System.Windows.Forms.RadioButton
    Friend WithEvents drp_company As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
