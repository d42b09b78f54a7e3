<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHolidayDetails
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
        Me.lst_HolidayGroups = New System.Windows.Forms.ListBox()
        Me.chk_Restricted = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.drp_company = New System.Windows.Forms.ComboBox()
        Me.dtp_Holidaydate = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_Description = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_HolidayName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lst_HolidayGroups)
        Me.GroupBox1.Controls.Add(Me.chk_Restricted)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.drp_company)
        Me.GroupBox1.Controls.Add(Me.dtp_Holidaydate)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txt_Description)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txt_HolidayName)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(3, -3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(493, 144)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'lst_HolidayGroups
        '
        Me.lst_HolidayGroups.Enabled = False
        Me.lst_HolidayGroups.FormattingEnabled = True
        Me.lst_HolidayGroups.Items.AddRange(New Object() {"Holiday Group 1", "Holiday Group 2", "Holiday Group 3", "Holiday Group 4", "Holiday Group 5", "Holiday Group 6"})
        Me.lst_HolidayGroups.Location = New System.Drawing.Point(373, 50)
        Me.lst_HolidayGroups.Name = "lst_HolidayGroups"
        Me.lst_HolidayGroups.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lst_HolidayGroups.Size = New System.Drawing.Size(114, 82)
        Me.lst_HolidayGroups.TabIndex = 25
        '
        'chk_Restricted
        '
        Me.chk_Restricted.AutoSize = True
        Me.chk_Restricted.Location = New System.Drawing.Point(372, 23)
        Me.chk_Restricted.Name = "chk_Restricted"
        Me.chk_Restricted.Size = New System.Drawing.Size(118, 17)
        Me.chk_Restricted.TabIndex = 24
        Me.chk_Restricted.Text = "Restricted to Group"
        Me.chk_Restricted.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 54)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 13)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Company Name"
        '
        'drp_company
        '
        Me.drp_company.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_company.FormattingEnabled = True
        Me.drp_company.Location = New System.Drawing.Point(108, 50)
        Me.drp_company.Name = "drp_company"
        Me.drp_company.Size = New System.Drawing.Size(117, 21)
        Me.drp_company.TabIndex = 2
        '
        'dtp_Holidaydate
        '
        Me.dtp_Holidaydate.CustomFormat = "dd MMM yyyy"
        Me.dtp_Holidaydate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_Holidaydate.Location = New System.Drawing.Point(269, 50)
        Me.dtp_Holidaydate.Name = "dtp_Holidaydate"
        Me.dtp_Holidaydate.Size = New System.Drawing.Size(98, 20)
        Me.dtp_Holidaydate.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(231, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Date"
        '
        'txt_Description
        '
        Me.txt_Description.Location = New System.Drawing.Point(108, 77)
        Me.txt_Description.Multiline = True
        Me.txt_Description.Name = "txt_Description"
        Me.txt_Description.Size = New System.Drawing.Size(259, 57)
        Me.txt_Description.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(44, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Description"
        '
        'txt_HolidayName
        '
        Me.txt_HolidayName.Location = New System.Drawing.Point(108, 21)
        Me.txt_HolidayName.Name = "txt_HolidayName"
        Me.txt_HolidayName.Size = New System.Drawing.Size(259, 20)
        Me.txt_HolidayName.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(19, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Holiday Name"
        '
        'btn_save
        '
        Me.btn_save.Location = New System.Drawing.Point(337, 147)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(75, 23)
        Me.btn_save.TabIndex = 5
        Me.btn_save.Text = "Add"
        Me.btn_save.UseVisualStyleBackColor = True
        '
        'btn_close
        '
        Me.btn_close.Location = New System.Drawing.Point(418, 147)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(75, 23)
        Me.btn_close.TabIndex = 6
        Me.btn_close.Text = "Close"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'frmHolidayDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(508, 175)
        Me.Controls.Add(Me.btn_save)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.GroupBox1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHolidayDetails"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Holiday Details"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_Description As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_HolidayName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtp_Holidaydate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents drp_company As System.Windows.Forms.ComboBox
    Friend WithEvents lst_HolidayGroups As System.Windows.Forms.ListBox
    Friend WithEvents chk_Restricted As System.Windows.Forms.CheckBox
End Class
