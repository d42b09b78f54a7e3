<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpadeLeaveEntry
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
        Me.btn_update = New System.Windows.Forms.Button
        Me.btn_Close = New System.Windows.Forms.Button
        Me.txt_EmployeeName = New System.Windows.Forms.TextBox
        Me.Txt_Remarks = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txt_ApprovedBy = New System.Windows.Forms.TextBox
        Me.chk_IsApproved = New System.Windows.Forms.CheckBox
        Me.drp_LeaveType = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt_ModifiedDate = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt_CreatedDate = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.rbtn_FullDay = New System.Windows.Forms.RadioButton
        Me.rbtn_threeFourhDay = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker
        Me.rbtn_QuaterDay = New System.Windows.Forms.RadioButton
        Me.rbtn_HalfDay = New System.Windows.Forms.RadioButton
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.btn_update)
        Me.Panel2.Controls.Add(Me.btn_Close)
        Me.Panel2.Controls.Add(Me.txt_EmployeeName)
        Me.Panel2.Controls.Add(Me.Txt_Remarks)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.txt_ApprovedBy)
        Me.Panel2.Controls.Add(Me.chk_IsApproved)
        Me.Panel2.Controls.Add(Me.drp_LeaveType)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.dtpFromDate)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(499, 338)
        Me.Panel2.TabIndex = 24
        '
        'btn_update
        '
        Me.btn_update.Location = New System.Drawing.Point(336, 302)
        Me.btn_update.Name = "btn_update"
        Me.btn_update.Size = New System.Drawing.Size(75, 23)
        Me.btn_update.TabIndex = 12
        Me.btn_update.Text = "Update"
        Me.btn_update.UseVisualStyleBackColor = True
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(417, 302)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 13
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'txt_EmployeeName
        '
        Me.txt_EmployeeName.Enabled = False
        Me.txt_EmployeeName.Location = New System.Drawing.Point(115, 26)
        Me.txt_EmployeeName.Name = "txt_EmployeeName"
        Me.txt_EmployeeName.Size = New System.Drawing.Size(367, 20)
        Me.txt_EmployeeName.TabIndex = 1
        '
        'Txt_Remarks
        '
        Me.Txt_Remarks.Location = New System.Drawing.Point(113, 152)
        Me.Txt_Remarks.Multiline = True
        Me.Txt_Remarks.Name = "Txt_Remarks"
        Me.Txt_Remarks.Size = New System.Drawing.Size(368, 80)
        Me.Txt_Remarks.TabIndex = 11
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(26, 155)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 13)
        Me.Label9.TabIndex = 36
        Me.Label9.Text = "Remarks"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(274, 87)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(68, 13)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = "Approved By"
        '
        'txt_ApprovedBy
        '
        Me.txt_ApprovedBy.Location = New System.Drawing.Point(342, 85)
        Me.txt_ApprovedBy.Name = "txt_ApprovedBy"
        Me.txt_ApprovedBy.Size = New System.Drawing.Size(139, 20)
        Me.txt_ApprovedBy.TabIndex = 9
        '
        'chk_IsApproved
        '
        Me.chk_IsApproved.AutoSize = True
        Me.chk_IsApproved.Checked = True
        Me.chk_IsApproved.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_IsApproved.Location = New System.Drawing.Point(342, 61)
        Me.chk_IsApproved.Name = "chk_IsApproved"
        Me.chk_IsApproved.Size = New System.Drawing.Size(83, 17)
        Me.chk_IsApproved.TabIndex = 8
        Me.chk_IsApproved.Text = "Is Approved"
        Me.chk_IsApproved.UseVisualStyleBackColor = True
        '
        'drp_LeaveType
        '
        Me.drp_LeaveType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_LeaveType.Enabled = False
        Me.drp_LeaveType.FormattingEnabled = True
        Me.drp_LeaveType.Location = New System.Drawing.Point(343, 114)
        Me.drp_LeaveType.Name = "drp_LeaveType"
        Me.drp_LeaveType.Size = New System.Drawing.Size(139, 21)
        Me.drp_LeaveType.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(260, 118)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Leave Type"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(23, 117)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 13)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "To Date"
        '
        'dtpFromDate
        '
        Me.dtpFromDate.CustomFormat = "dd MMM yyyy"
        Me.dtpFromDate.Enabled = False
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFromDate.Location = New System.Drawing.Point(114, 83)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.Size = New System.Drawing.Size(138, 20)
        Me.dtpFromDate.TabIndex = 6
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(23, 87)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 13)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "From Date"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txt_ModifiedDate)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txt_CreatedDate)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.rbtn_FullDay)
        Me.GroupBox1.Controls.Add(Me.rbtn_threeFourhDay)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.dtpToDate)
        Me.GroupBox1.Controls.Add(Me.rbtn_QuaterDay)
        Me.GroupBox1.Controls.Add(Me.rbtn_HalfDay)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(12, 11)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(480, 280)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(234, 246)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 13)
        Me.Label5.TabIndex = 47
        Me.Label5.Text = "Last Modified Date"
        '
        'txt_ModifiedDate
        '
        Me.txt_ModifiedDate.Location = New System.Drawing.Point(332, 242)
        Me.txt_ModifiedDate.Name = "txt_ModifiedDate"
        Me.txt_ModifiedDate.ReadOnly = True
        Me.txt_ModifiedDate.Size = New System.Drawing.Size(115, 20)
        Me.txt_ModifiedDate.TabIndex = 46
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 246)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 13)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "Created Date"
        '
        'txt_CreatedDate
        '
        Me.txt_CreatedDate.Location = New System.Drawing.Point(102, 242)
        Me.txt_CreatedDate.Name = "txt_CreatedDate"
        Me.txt_CreatedDate.ReadOnly = True
        Me.txt_CreatedDate.Size = New System.Drawing.Size(115, 20)
        Me.txt_CreatedDate.TabIndex = 44
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(127, 196)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 13)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "Approved By"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(215, 194)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(139, 20)
        Me.TextBox2.TabIndex = 42
        '
        'rbtn_FullDay
        '
        Me.rbtn_FullDay.AutoSize = True
        Me.rbtn_FullDay.Checked = True
        Me.rbtn_FullDay.Enabled = False
        Me.rbtn_FullDay.Location = New System.Drawing.Point(9, 44)
        Me.rbtn_FullDay.Name = "rbtn_FullDay"
        Me.rbtn_FullDay.Size = New System.Drawing.Size(63, 17)
        Me.rbtn_FullDay.TabIndex = 2
        Me.rbtn_FullDay.TabStop = True
        Me.rbtn_FullDay.Text = "Full Day"
        Me.rbtn_FullDay.UseVisualStyleBackColor = True
        '
        'rbtn_threeFourhDay
        '
        Me.rbtn_threeFourhDay.AutoSize = True
        Me.rbtn_threeFourhDay.Enabled = False
        Me.rbtn_threeFourhDay.Location = New System.Drawing.Point(80, 45)
        Me.rbtn_threeFourhDay.Name = "rbtn_threeFourhDay"
        Me.rbtn_threeFourhDay.Size = New System.Drawing.Size(64, 17)
        Me.rbtn_threeFourhDay.TabIndex = 3
        Me.rbtn_threeFourhDay.Text = "3/4 Day"
        Me.rbtn_threeFourhDay.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 13)
        Me.Label2.TabIndex = 39
        Me.Label2.Text = "Employee Name"
        '
        'dtpToDate
        '
        Me.dtpToDate.CustomFormat = "dd MMM yyyy"
        Me.dtpToDate.Enabled = False
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToDate.Location = New System.Drawing.Point(103, 101)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.Size = New System.Drawing.Size(138, 20)
        Me.dtpToDate.TabIndex = 7
        '
        'rbtn_QuaterDay
        '
        Me.rbtn_QuaterDay.AutoSize = True
        Me.rbtn_QuaterDay.Enabled = False
        Me.rbtn_QuaterDay.Location = New System.Drawing.Point(226, 45)
        Me.rbtn_QuaterDay.Name = "rbtn_QuaterDay"
        Me.rbtn_QuaterDay.Size = New System.Drawing.Size(67, 17)
        Me.rbtn_QuaterDay.TabIndex = 5
        Me.rbtn_QuaterDay.Text = "1/4  Day"
        Me.rbtn_QuaterDay.UseVisualStyleBackColor = True
        '
        'rbtn_HalfDay
        '
        Me.rbtn_HalfDay.AutoSize = True
        Me.rbtn_HalfDay.Enabled = False
        Me.rbtn_HalfDay.Location = New System.Drawing.Point(154, 44)
        Me.rbtn_HalfDay.Name = "rbtn_HalfDay"
        Me.rbtn_HalfDay.Size = New System.Drawing.Size(64, 17)
        Me.rbtn_HalfDay.TabIndex = 4
        Me.rbtn_HalfDay.Text = "1/2 Day"
        Me.rbtn_HalfDay.UseVisualStyleBackColor = True
        '
        'frmUpadeLeaveEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ClientSize = New System.Drawing.Size(499, 338)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUpadeLeaveEntry"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Update Leave Entry"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txt_ApprovedBy As System.Windows.Forms.TextBox
    Friend WithEvents drp_LeaveType As System.Windows.Forms.ComboBox
    Friend WithEvents dtpFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_EmployeeName As System.Windows.Forms.TextBox
    Friend WithEvents btn_update As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Txt_Remarks As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chk_IsApproved As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtn_FullDay As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_threeFourhDay As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents rbtn_QuaterDay As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_HalfDay As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_ModifiedDate As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_CreatedDate As System.Windows.Forms.TextBox
End Class
