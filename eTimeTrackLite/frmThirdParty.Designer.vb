<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmThirdParty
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lbl_ReportName = New System.Windows.Forms.Label
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.btn_save = New System.Windows.Forms.Button
        Me.btn_close = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txt_ReservedField2 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.drp_separator = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Txt_fileextn = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.drp_LogDateFormat = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txt_ReservedField1 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.btn_Remove = New System.Windows.Forms.Button
        Me.btn_add = New System.Windows.Forms.Button
        Me.btn_RemoveAll = New System.Windows.Forms.Button
        Me.btn_addAll = New System.Windows.Forms.Button
        Me.lst_exportToCsv = New System.Windows.Forms.ListBox
        Me.lst_AvailableField = New System.Windows.Forms.ListBox
        Me.chk_prefixZero = New System.Windows.Forms.CheckBox
        Me.txt_EmployeeCodeDigits = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txt_OutSymbol = New System.Windows.Forms.TextBox
        Me.txt_InSymbol = New System.Windows.Forms.TextBox
        Me.drp_FileFormat = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.btn_Browse = New System.Windows.Forms.Button
        Me.txt_filepath = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtp_Todate = New System.Windows.Forms.DateTimePicker
        Me.dtp_FromDate = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lbl_message = New System.Windows.Forms.Label
        Me.ProgressBar_Calculate = New System.Windows.Forms.ProgressBar
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.lbl_ReportName)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(375, 37)
        Me.Panel1.TabIndex = 37
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(340, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(35, 37)
        Me.Panel3.TabIndex = 5
        '
        'lbl_ReportName
        '
        Me.lbl_ReportName.AutoSize = True
        Me.lbl_ReportName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ReportName.Location = New System.Drawing.Point(8, 12)
        Me.lbl_ReportName.Name = "lbl_ReportName"
        Me.lbl_ReportName.Size = New System.Drawing.Size(252, 13)
        Me.lbl_ReportName.TabIndex = 0
        Me.lbl_ReportName.Text = "CSV Export for Third Party Payroll Software"
        '
        'btn_save
        '
        Me.btn_save.Location = New System.Drawing.Point(219, 459)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(75, 23)
        Me.btn_save.TabIndex = 40
        Me.btn_save.Text = "Save"
        Me.btn_save.UseVisualStyleBackColor = True
        '
        'btn_close
        '
        Me.btn_close.Location = New System.Drawing.Point(301, 459)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(69, 23)
        Me.btn_close.TabIndex = 41
        Me.btn_close.Text = "Close"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txt_ReservedField2)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.drp_separator)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Txt_fileextn)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.drp_LogDateFormat)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txt_ReservedField1)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.btn_Remove)
        Me.GroupBox1.Controls.Add(Me.btn_add)
        Me.GroupBox1.Controls.Add(Me.btn_RemoveAll)
        Me.GroupBox1.Controls.Add(Me.btn_addAll)
        Me.GroupBox1.Controls.Add(Me.lst_exportToCsv)
        Me.GroupBox1.Controls.Add(Me.lst_AvailableField)
        Me.GroupBox1.Controls.Add(Me.chk_prefixZero)
        Me.GroupBox1.Controls.Add(Me.txt_EmployeeCodeDigits)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txt_OutSymbol)
        Me.GroupBox1.Controls.Add(Me.txt_InSymbol)
        Me.GroupBox1.Controls.Add(Me.drp_FileFormat)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.btn_Browse)
        Me.GroupBox1.Controls.Add(Me.txt_filepath)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.dtp_Todate)
        Me.GroupBox1.Controls.Add(Me.dtp_FromDate)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 45)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(367, 412)
        Me.GroupBox1.TabIndex = 42
        Me.GroupBox1.TabStop = False
        '
        'txt_ReservedField2
        '
        Me.txt_ReservedField2.Location = New System.Drawing.Point(173, 235)
        Me.txt_ReservedField2.Name = "txt_ReservedField2"
        Me.txt_ReservedField2.Size = New System.Drawing.Size(78, 20)
        Me.txt_ReservedField2.TabIndex = 134
        Me.txt_ReservedField2.Text = "R2"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(11, 238)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(155, 13)
        Me.Label14.TabIndex = 133
        Me.Label14.Text = "Custom Fixed/Reserved Field 2"
        '
        'drp_separator
        '
        Me.drp_separator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_separator.FormattingEnabled = True
        Me.drp_separator.Items.AddRange(New Object() {"Space", "TAB", "Comma", "Semicolon"})
        Me.drp_separator.Location = New System.Drawing.Point(274, 114)
        Me.drp_separator.Name = "drp_separator"
        Me.drp_separator.Size = New System.Drawing.Size(80, 21)
        Me.drp_separator.TabIndex = 132
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(221, 119)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 13)
        Me.Label13.TabIndex = 131
        Me.Label13.Text = "Separator"
        '
        'Txt_fileextn
        '
        Me.Txt_fileextn.Location = New System.Drawing.Point(274, 88)
        Me.Txt_fileextn.Name = "Txt_fileextn"
        Me.Txt_fileextn.Size = New System.Drawing.Size(79, 20)
        Me.Txt_fileextn.TabIndex = 130
        Me.Txt_fileextn.Text = "dat"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(221, 90)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(47, 13)
        Me.Label12.TabIndex = 129
        Me.Label12.Text = "File Extn"
        '
        'drp_LogDateFormat
        '
        Me.drp_LogDateFormat.FormattingEnabled = True
        Me.drp_LogDateFormat.Items.AddRange(New Object() {"dd-MM-yyyy HH:mm", "MM-dd-yyyy HH:mm", "MM-yyyy HH:mm", "HH:mm", "dd MM yyyy HH:mm", "MM dd yyyy HH:mm", "MM yyyy HH:mm", "ddMMyyyy HH:mm", "MMddyyyy HH:mm", "MMyyyy HH:mm"})
        Me.drp_LogDateFormat.Location = New System.Drawing.Point(97, 117)
        Me.drp_LogDateFormat.Name = "drp_LogDateFormat"
        Me.drp_LogDateFormat.Size = New System.Drawing.Size(121, 21)
        Me.drp_LogDateFormat.TabIndex = 128
        Me.drp_LogDateFormat.Text = "dd-MM-yyyy HH:mm"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(11, 122)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(83, 13)
        Me.Label11.TabIndex = 127
        Me.Label11.Text = "LogDate Format"
        '
        'txt_ReservedField1
        '
        Me.txt_ReservedField1.Location = New System.Drawing.Point(173, 212)
        Me.txt_ReservedField1.Name = "txt_ReservedField1"
        Me.txt_ReservedField1.Size = New System.Drawing.Size(78, 20)
        Me.txt_ReservedField1.TabIndex = 126
        Me.txt_ReservedField1.Text = "R1"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(11, 215)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(155, 13)
        Me.Label9.TabIndex = 125
        Me.Label9.Text = "Custom Fixed/Reserved Field 1"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(214, 265)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(78, 13)
        Me.Label7.TabIndex = 124
        Me.Label7.Text = "Export to Excel"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(11, 265)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 13)
        Me.Label8.TabIndex = 123
        Me.Label8.Text = "Availalbe Field"
        '
        'btn_Remove
        '
        Me.btn_Remove.Location = New System.Drawing.Point(164, 346)
        Me.btn_Remove.Name = "btn_Remove"
        Me.btn_Remove.Size = New System.Drawing.Size(42, 23)
        Me.btn_Remove.TabIndex = 122
        Me.btn_Remove.Text = "<"
        Me.btn_Remove.UseVisualStyleBackColor = True
        '
        'btn_add
        '
        Me.btn_add.Location = New System.Drawing.Point(164, 288)
        Me.btn_add.Name = "btn_add"
        Me.btn_add.Size = New System.Drawing.Size(42, 23)
        Me.btn_add.TabIndex = 121
        Me.btn_add.Text = ">"
        Me.btn_add.UseVisualStyleBackColor = True
        '
        'btn_RemoveAll
        '
        Me.btn_RemoveAll.Location = New System.Drawing.Point(164, 372)
        Me.btn_RemoveAll.Name = "btn_RemoveAll"
        Me.btn_RemoveAll.Size = New System.Drawing.Size(42, 23)
        Me.btn_RemoveAll.TabIndex = 120
        Me.btn_RemoveAll.Text = "<<"
        Me.btn_RemoveAll.UseVisualStyleBackColor = True
        '
        'btn_addAll
        '
        Me.btn_addAll.Location = New System.Drawing.Point(164, 316)
        Me.btn_addAll.Name = "btn_addAll"
        Me.btn_addAll.Size = New System.Drawing.Size(42, 23)
        Me.btn_addAll.TabIndex = 119
        Me.btn_addAll.Text = ">>"
        Me.btn_addAll.UseVisualStyleBackColor = True
        '
        'lst_exportToCsv
        '
        Me.lst_exportToCsv.FormattingEnabled = True
        Me.lst_exportToCsv.Location = New System.Drawing.Point(215, 284)
        Me.lst_exportToCsv.Name = "lst_exportToCsv"
        Me.lst_exportToCsv.Size = New System.Drawing.Size(138, 121)
        Me.lst_exportToCsv.TabIndex = 118
        '
        'lst_AvailableField
        '
        Me.lst_AvailableField.FormattingEnabled = True
        Me.lst_AvailableField.Location = New System.Drawing.Point(14, 284)
        Me.lst_AvailableField.Name = "lst_AvailableField"
        Me.lst_AvailableField.Size = New System.Drawing.Size(137, 121)
        Me.lst_AvailableField.TabIndex = 117
        '
        'chk_prefixZero
        '
        Me.chk_prefixZero.AutoSize = True
        Me.chk_prefixZero.Checked = True
        Me.chk_prefixZero.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_prefixZero.Location = New System.Drawing.Point(257, 178)
        Me.chk_prefixZero.Name = "chk_prefixZero"
        Me.chk_prefixZero.Size = New System.Drawing.Size(77, 17)
        Me.chk_prefixZero.TabIndex = 60
        Me.chk_prefixZero.Text = "Prefix Zero"
        Me.chk_prefixZero.UseVisualStyleBackColor = True
        '
        'txt_EmployeeCodeDigits
        '
        Me.txt_EmployeeCodeDigits.Location = New System.Drawing.Point(172, 179)
        Me.txt_EmployeeCodeDigits.Name = "txt_EmployeeCodeDigits"
        Me.txt_EmployeeCodeDigits.Size = New System.Drawing.Size(78, 20)
        Me.txt_EmployeeCodeDigits.TabIndex = 59
        Me.txt_EmployeeCodeDigits.Text = "9"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(11, 181)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(153, 13)
        Me.Label6.TabIndex = 58
        Me.Label6.Text = "No. of Digits in Employee Code"
        '
        'txt_OutSymbol
        '
        Me.txt_OutSymbol.Location = New System.Drawing.Point(225, 144)
        Me.txt_OutSymbol.Name = "txt_OutSymbol"
        Me.txt_OutSymbol.Size = New System.Drawing.Size(55, 20)
        Me.txt_OutSymbol.TabIndex = 57
        Me.txt_OutSymbol.Text = "O"
        '
        'txt_InSymbol
        '
        Me.txt_InSymbol.Location = New System.Drawing.Point(97, 147)
        Me.txt_InSymbol.Name = "txt_InSymbol"
        Me.txt_InSymbol.Size = New System.Drawing.Size(57, 20)
        Me.txt_InSymbol.TabIndex = 56
        Me.txt_InSymbol.Text = "I"
        '
        'drp_FileFormat
        '
        Me.drp_FileFormat.FormattingEnabled = True
        Me.drp_FileFormat.Items.AddRange(New Object() {"dd-MM-yyyy", "MM-dd-yyyy", "dd_MM_yyyy", "MM_dd_yyyy", "ddMMyyyy", "MMddyyyy"})
        Me.drp_FileFormat.Location = New System.Drawing.Point(97, 87)
        Me.drp_FileFormat.Name = "drp_FileFormat"
        Me.drp_FileFormat.Size = New System.Drawing.Size(121, 21)
        Me.drp_FileFormat.TabIndex = 55
        Me.drp_FileFormat.Text = "dd-MM-yyyy"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(157, 149)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 13)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "Out Symbol"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 149)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 53
        Me.Label4.Text = "In Symbol"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "File Format"
        '
        'btn_Browse
        '
        Me.btn_Browse.Location = New System.Drawing.Point(320, 49)
        Me.btn_Browse.Name = "btn_Browse"
        Me.btn_Browse.Size = New System.Drawing.Size(33, 23)
        Me.btn_Browse.TabIndex = 49
        Me.btn_Browse.Text = "..."
        Me.btn_Browse.UseVisualStyleBackColor = True
        '
        'txt_filepath
        '
        Me.txt_filepath.Location = New System.Drawing.Point(97, 51)
        Me.txt_filepath.Name = "txt_filepath"
        Me.txt_filepath.ReadOnly = True
        Me.txt_filepath.Size = New System.Drawing.Size(210, 20)
        Me.txt_filepath.TabIndex = 48
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "File Path"
        '
        'dtp_Todate
        '
        Me.dtp_Todate.CustomFormat = "dd MMM yyyy"
        Me.dtp_Todate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_Todate.Location = New System.Drawing.Point(257, 15)
        Me.dtp_Todate.Name = "dtp_Todate"
        Me.dtp_Todate.Size = New System.Drawing.Size(97, 20)
        Me.dtp_Todate.TabIndex = 45
        '
        'dtp_FromDate
        '
        Me.dtp_FromDate.CustomFormat = "dd MMM yyyy"
        Me.dtp_FromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_FromDate.Location = New System.Drawing.Point(97, 15)
        Me.dtp_FromDate.Name = "dtp_FromDate"
        Me.dtp_FromDate.Size = New System.Drawing.Size(101, 20)
        Me.dtp_FromDate.TabIndex = 44
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(204, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "To Date"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(11, 17)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 13)
        Me.Label10.TabIndex = 46
        Me.Label10.Text = "From Date"
        '
        'lbl_message
        '
        Me.lbl_message.AutoSize = True
        Me.lbl_message.Location = New System.Drawing.Point(167, 464)
        Me.lbl_message.Name = "lbl_message"
        Me.lbl_message.Size = New System.Drawing.Size(21, 13)
        Me.lbl_message.TabIndex = 44
        Me.lbl_message.Text = "0%"
        '
        'ProgressBar_Calculate
        '
        Me.ProgressBar_Calculate.Location = New System.Drawing.Point(15, 463)
        Me.ProgressBar_Calculate.Name = "ProgressBar_Calculate"
        Me.ProgressBar_Calculate.Size = New System.Drawing.Size(139, 14)
        Me.ProgressBar_Calculate.TabIndex = 43
        '
        'frmThirdParty
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(375, 490)
        Me.Controls.Add(Me.lbl_message)
        Me.Controls.Add(Me.ProgressBar_Calculate)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn_save)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.Panel1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmThirdParty"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CSV Export for Third Party Payroll Software"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lbl_ReportName As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Browse As System.Windows.Forms.Button
    Friend WithEvents txt_filepath As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtp_Todate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_FromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbl_message As System.Windows.Forms.Label
    Friend WithEvents ProgressBar_Calculate As System.Windows.Forms.ProgressBar
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_EmployeeCodeDigits As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_OutSymbol As System.Windows.Forms.TextBox
    Friend WithEvents txt_InSymbol As System.Windows.Forms.TextBox
    Friend WithEvents drp_FileFormat As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chk_prefixZero As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btn_Remove As System.Windows.Forms.Button
    Friend WithEvents btn_add As System.Windows.Forms.Button
    Friend WithEvents btn_RemoveAll As System.Windows.Forms.Button
    Friend WithEvents btn_addAll As System.Windows.Forms.Button
    Friend WithEvents lst_exportToCsv As System.Windows.Forms.ListBox
    Friend WithEvents lst_AvailableField As System.Windows.Forms.ListBox
    Friend WithEvents txt_ReservedField1 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents drp_LogDateFormat As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Txt_fileextn As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents drp_separator As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txt_ReservedField2 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
End Class
