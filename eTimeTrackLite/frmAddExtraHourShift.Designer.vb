<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddExtraHourShift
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_remarks = New System.Windows.Forms.TextBox()
        Me.dtp_date = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chk_IsCompensated = New System.Windows.Forms.CheckBox()
        Me.drp_OnBehalfEmployeeList = New System.Windows.Forms.ComboBox()
        Me.drp_EmployeeList = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.btn_add = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(154, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "By Employee "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "On Date"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Remaks"
        '
        'txt_remarks
        '
        Me.txt_remarks.Location = New System.Drawing.Point(64, 53)
        Me.txt_remarks.Multiline = True
        Me.txt_remarks.Name = "txt_remarks"
        Me.txt_remarks.Size = New System.Drawing.Size(442, 53)
        Me.txt_remarks.TabIndex = 4
        '
        'dtp_date
        '
        Me.dtp_date.CustomFormat = "dd MMM yyyy"
        Me.dtp_date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_date.Location = New System.Drawing.Point(61, 16)
        Me.dtp_date.Name = "dtp_date"
        Me.dtp_date.Size = New System.Drawing.Size(87, 20)
        Me.dtp_date.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.chk_IsCompensated)
        Me.GroupBox2.Controls.Add(Me.drp_OnBehalfEmployeeList)
        Me.GroupBox2.Controls.Add(Me.drp_EmployeeList)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txt_remarks)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.dtp_date)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(523, 137)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "dd MMM yyyy"
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(411, 108)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(95, 20)
        Me.DateTimePicker1.TabIndex = 6
        Me.DateTimePicker1.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(291, 112)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 13)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Compensated Date"
        Me.Label1.Visible = False
        '
        'chk_IsCompensated
        '
        Me.chk_IsCompensated.AutoSize = True
        Me.chk_IsCompensated.Location = New System.Drawing.Point(12, 110)
        Me.chk_IsCompensated.Name = "chk_IsCompensated"
        Me.chk_IsCompensated.Size = New System.Drawing.Size(168, 17)
        Me.chk_IsCompensated.TabIndex = 5
        Me.chk_IsCompensated.Text = "Do you want to compensate It"
        Me.chk_IsCompensated.UseVisualStyleBackColor = True
        Me.chk_IsCompensated.Visible = False
        '
        'drp_OnBehalfEmployeeList
        '
        Me.drp_OnBehalfEmployeeList.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.drp_OnBehalfEmployeeList.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.drp_OnBehalfEmployeeList.FormattingEnabled = True
        Me.drp_OnBehalfEmployeeList.Location = New System.Drawing.Point(411, 16)
        Me.drp_OnBehalfEmployeeList.Name = "drp_OnBehalfEmployeeList"
        Me.drp_OnBehalfEmployeeList.Size = New System.Drawing.Size(95, 21)
        Me.drp_OnBehalfEmployeeList.TabIndex = 3
        '
        'drp_EmployeeList
        '
        Me.drp_EmployeeList.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.drp_EmployeeList.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.drp_EmployeeList.FormattingEnabled = True
        Me.drp_EmployeeList.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.drp_EmployeeList.Location = New System.Drawing.Point(231, 15)
        Me.drp_EmployeeList.Name = "drp_EmployeeList"
        Me.drp_EmployeeList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.drp_EmployeeList.Size = New System.Drawing.Size(97, 21)
        Me.drp_EmployeeList.Sorted = True
        Me.drp_EmployeeList.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(334, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 13)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "On Behalf of"
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(467, 144)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(61, 23)
        Me.btn_Close.TabIndex = 8
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btn_add
        '
        Me.btn_add.Location = New System.Drawing.Point(392, 144)
        Me.btn_add.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn_add.Name = "btn_add"
        Me.btn_add.Size = New System.Drawing.Size(69, 23)
        Me.btn_add.TabIndex = 7
        Me.btn_add.Text = "Add"
        Me.btn_add.UseVisualStyleBackColor = True
        '
        'frmAddExtraHourShift
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ClientSize = New System.Drawing.Size(539, 170)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.btn_add)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddExtraHourShift"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Multi Shift"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_remarks As System.Windows.Forms.TextBox
    Friend WithEvents dtp_date As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_add As System.Windows.Forms.Button
    Friend WithEvents drp_OnBehalfEmployeeList As System.Windows.Forms.ComboBox
    Friend WithEvents drp_EmployeeList As System.Windows.Forms.ComboBox
    Friend WithEvents chk_IsCompensated As System.Windows.Forms.CheckBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
