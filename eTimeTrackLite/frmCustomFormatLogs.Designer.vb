<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomFormatLogs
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
        Me.chk_UploadLogRecordtoTextFile = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.drp_Format9 = New System.Windows.Forms.ComboBox
        Me.txt_OutDirSymbol9 = New System.Windows.Forms.TextBox
        Me.lbl_Out_Dir9 = New System.Windows.Forms.Label
        Me.lbl_Format9 = New System.Windows.Forms.Label
        Me.drp_DataFieldNo9 = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.drp_Format8 = New System.Windows.Forms.ComboBox
        Me.txt_OutDirSymbol8 = New System.Windows.Forms.TextBox
        Me.lbl_Out_Dir8 = New System.Windows.Forms.Label
        Me.lbl_Format8 = New System.Windows.Forms.Label
        Me.drp_DataFieldNo8 = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txt_prefixText = New System.Windows.Forms.TextBox
        Me.chk_PrefixText = New System.Windows.Forms.CheckBox
        Me.drp_Format7 = New System.Windows.Forms.ComboBox
        Me.txt_OutDirSymbol7 = New System.Windows.Forms.TextBox
        Me.lbl_Out_Dir7 = New System.Windows.Forms.Label
        Me.lbl_Format7 = New System.Windows.Forms.Label
        Me.drp_DataFieldNo7 = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.drp_Format6 = New System.Windows.Forms.ComboBox
        Me.txt_OutDirSymbol6 = New System.Windows.Forms.TextBox
        Me.lbl_Out_Dir6 = New System.Windows.Forms.Label
        Me.lbl_Format6 = New System.Windows.Forms.Label
        Me.drp_DataFieldNo6 = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.drp_Format5 = New System.Windows.Forms.ComboBox
        Me.drp_Format4 = New System.Windows.Forms.ComboBox
        Me.drp_Format3 = New System.Windows.Forms.ComboBox
        Me.drp_Format2 = New System.Windows.Forms.ComboBox
        Me.drp_Format1 = New System.Windows.Forms.ComboBox
        Me.txt_OutDirSymbol5 = New System.Windows.Forms.TextBox
        Me.lbl_Out_Dir5 = New System.Windows.Forms.Label
        Me.lbl_Format5 = New System.Windows.Forms.Label
        Me.drp_DataFieldNo5 = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txt_OutDirSymbol4 = New System.Windows.Forms.TextBox
        Me.lbl_Out_Dir4 = New System.Windows.Forms.Label
        Me.lbl_Format4 = New System.Windows.Forms.Label
        Me.drp_DataFieldNo4 = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txt_OutDirSymbol3 = New System.Windows.Forms.TextBox
        Me.lbl_Out_Dir3 = New System.Windows.Forms.Label
        Me.lbl_Format3 = New System.Windows.Forms.Label
        Me.drp_DataFieldNo3 = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txt_OutDirSymbol2 = New System.Windows.Forms.TextBox
        Me.lbl_Out_Dir2 = New System.Windows.Forms.Label
        Me.lbl_Format2 = New System.Windows.Forms.Label
        Me.drp_DataFieldNo2 = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txt_OutDirSymbol1 = New System.Windows.Forms.TextBox
        Me.lbl_Out_Dir1 = New System.Windows.Forms.Label
        Me.lbl_Format1 = New System.Windows.Forms.Label
        Me.drp_DataFieldNo1 = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.drp_FieldSeperartor = New System.Windows.Forms.ComboBox
        Me.drp_FileNameFormat = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt_FileExtension = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.AdditionalDirection = New System.Windows.Forms.GroupBox
        Me.lbl_AdditionalDirectionField = New System.Windows.Forms.Label
        Me.txt_BreakIn = New System.Windows.Forms.TextBox
        Me.txt_BreakOut = New System.Windows.Forms.TextBox
        Me.lbl_BreakIn = New System.Windows.Forms.Label
        Me.lbl_BreakOut = New System.Windows.Forms.Label
        Me.btn_Save = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.btn_Close = New System.Windows.Forms.Button
        Me.dtp_Todate = New System.Windows.Forms.DateTimePicker
        Me.dtp_FromDate = New System.Windows.Forms.DateTimePicker
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.btn_Browse = New System.Windows.Forms.Button
        Me.txt_filepath = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.btn_SaveSettings = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.AdditionalDirection.SuspendLayout()
        Me.SuspendLayout()
        '
        'chk_UploadLogRecordtoTextFile
        '
        Me.chk_UploadLogRecordtoTextFile.AutoSize = True
        Me.chk_UploadLogRecordtoTextFile.Checked = True
        Me.chk_UploadLogRecordtoTextFile.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_UploadLogRecordtoTextFile.Enabled = False
        Me.chk_UploadLogRecordtoTextFile.Location = New System.Drawing.Point(10, -1)
        Me.chk_UploadLogRecordtoTextFile.Name = "chk_UploadLogRecordtoTextFile"
        Me.chk_UploadLogRecordtoTextFile.Size = New System.Drawing.Size(174, 17)
        Me.chk_UploadLogRecordtoTextFile.TabIndex = 0
        Me.chk_UploadLogRecordtoTextFile.Text = "Upload Log Record to Text File"
        Me.chk_UploadLogRecordtoTextFile.UseVisualStyleBackColor = True
        Me.chk_UploadLogRecordtoTextFile.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.drp_Format9)
        Me.GroupBox1.Controls.Add(Me.txt_OutDirSymbol9)
        Me.GroupBox1.Controls.Add(Me.lbl_Out_Dir9)
        Me.GroupBox1.Controls.Add(Me.lbl_Format9)
        Me.GroupBox1.Controls.Add(Me.drp_DataFieldNo9)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.drp_Format8)
        Me.GroupBox1.Controls.Add(Me.txt_OutDirSymbol8)
        Me.GroupBox1.Controls.Add(Me.lbl_Out_Dir8)
        Me.GroupBox1.Controls.Add(Me.lbl_Format8)
        Me.GroupBox1.Controls.Add(Me.drp_DataFieldNo8)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txt_prefixText)
        Me.GroupBox1.Controls.Add(Me.chk_PrefixText)
        Me.GroupBox1.Controls.Add(Me.drp_Format7)
        Me.GroupBox1.Controls.Add(Me.txt_OutDirSymbol7)
        Me.GroupBox1.Controls.Add(Me.lbl_Out_Dir7)
        Me.GroupBox1.Controls.Add(Me.lbl_Format7)
        Me.GroupBox1.Controls.Add(Me.drp_DataFieldNo7)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.drp_Format6)
        Me.GroupBox1.Controls.Add(Me.txt_OutDirSymbol6)
        Me.GroupBox1.Controls.Add(Me.lbl_Out_Dir6)
        Me.GroupBox1.Controls.Add(Me.lbl_Format6)
        Me.GroupBox1.Controls.Add(Me.drp_DataFieldNo6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.drp_Format5)
        Me.GroupBox1.Controls.Add(Me.drp_Format4)
        Me.GroupBox1.Controls.Add(Me.drp_Format3)
        Me.GroupBox1.Controls.Add(Me.drp_Format2)
        Me.GroupBox1.Controls.Add(Me.drp_Format1)
        Me.GroupBox1.Controls.Add(Me.txt_OutDirSymbol5)
        Me.GroupBox1.Controls.Add(Me.lbl_Out_Dir5)
        Me.GroupBox1.Controls.Add(Me.lbl_Format5)
        Me.GroupBox1.Controls.Add(Me.drp_DataFieldNo5)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.txt_OutDirSymbol4)
        Me.GroupBox1.Controls.Add(Me.lbl_Out_Dir4)
        Me.GroupBox1.Controls.Add(Me.lbl_Format4)
        Me.GroupBox1.Controls.Add(Me.drp_DataFieldNo4)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txt_OutDirSymbol3)
        Me.GroupBox1.Controls.Add(Me.lbl_Out_Dir3)
        Me.GroupBox1.Controls.Add(Me.lbl_Format3)
        Me.GroupBox1.Controls.Add(Me.drp_DataFieldNo3)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txt_OutDirSymbol2)
        Me.GroupBox1.Controls.Add(Me.lbl_Out_Dir2)
        Me.GroupBox1.Controls.Add(Me.lbl_Format2)
        Me.GroupBox1.Controls.Add(Me.drp_DataFieldNo2)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txt_OutDirSymbol1)
        Me.GroupBox1.Controls.Add(Me.lbl_Out_Dir1)
        Me.GroupBox1.Controls.Add(Me.lbl_Format1)
        Me.GroupBox1.Controls.Add(Me.drp_DataFieldNo1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.drp_FieldSeperartor)
        Me.GroupBox1.Controls.Add(Me.drp_FileNameFormat)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txt_FileExtension)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.chk_UploadLogRecordtoTextFile)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 47)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(659, 340)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'drp_Format9
        '
        Me.drp_Format9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.drp_Format9.FormattingEnabled = True
        Me.drp_Format9.Items.AddRange(New Object() {"DDMMYYYY", "MMDDYYYY", "YYYYMMDD", "DD-MM-YYYY", "MM-DD-YYYY", "DD/MM/YYYY", "DD-MM-YYYY", "YYYY-MM-DD", "YYYY/MM/DD", "", ""})
        Me.drp_Format9.Location = New System.Drawing.Point(335, 310)
        Me.drp_Format9.Name = "drp_Format9"
        Me.drp_Format9.Size = New System.Drawing.Size(146, 21)
        Me.drp_Format9.TabIndex = 134
        '
        'txt_OutDirSymbol9
        '
        Me.txt_OutDirSymbol9.Location = New System.Drawing.Point(574, 311)
        Me.txt_OutDirSymbol9.Name = "txt_OutDirSymbol9"
        Me.txt_OutDirSymbol9.Size = New System.Drawing.Size(72, 20)
        Me.txt_OutDirSymbol9.TabIndex = 133
        Me.txt_OutDirSymbol9.Visible = False
        '
        'lbl_Out_Dir9
        '
        Me.lbl_Out_Dir9.AutoSize = True
        Me.lbl_Out_Dir9.Location = New System.Drawing.Point(489, 313)
        Me.lbl_Out_Dir9.Name = "lbl_Out_Dir9"
        Me.lbl_Out_Dir9.Size = New System.Drawing.Size(77, 13)
        Me.lbl_Out_Dir9.TabIndex = 132
        Me.lbl_Out_Dir9.Text = "Out Dir Symbol"
        Me.lbl_Out_Dir9.Visible = False
        '
        'lbl_Format9
        '
        Me.lbl_Format9.AutoSize = True
        Me.lbl_Format9.Location = New System.Drawing.Point(258, 317)
        Me.lbl_Format9.Name = "lbl_Format9"
        Me.lbl_Format9.Size = New System.Drawing.Size(39, 13)
        Me.lbl_Format9.TabIndex = 131
        Me.lbl_Format9.Text = "Format"
        '
        'drp_DataFieldNo9
        '
        Me.drp_DataFieldNo9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_DataFieldNo9.FormattingEnabled = True
        Me.drp_DataFieldNo9.Items.AddRange(New Object() {"None", "Device Id", "Device Name", "Employee code", "Employee Device Code", "Punch DateTime", "Direction", "Time In Minutes", "Reserved Field", "AlternateInOut"})
        Me.drp_DataFieldNo9.Location = New System.Drawing.Point(107, 310)
        Me.drp_DataFieldNo9.Name = "drp_DataFieldNo9"
        Me.drp_DataFieldNo9.Size = New System.Drawing.Size(145, 21)
        Me.drp_DataFieldNo9.TabIndex = 130
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(15, 314)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(84, 13)
        Me.Label16.TabIndex = 129
        Me.Label16.Text = "Data Field No. 9"
        '
        'drp_Format8
        '
        Me.drp_Format8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.drp_Format8.FormattingEnabled = True
        Me.drp_Format8.Items.AddRange(New Object() {"DDMMYYYY", "MMDDYYYY", "YYYYMMDD", "DD-MM-YYYY", "MM-DD-YYYY", "DD/MM/YYYY", "DD-MM-YYYY", "YYYY-MM-DD", "YYYY/MM/DD", "", ""})
        Me.drp_Format8.Location = New System.Drawing.Point(336, 278)
        Me.drp_Format8.Name = "drp_Format8"
        Me.drp_Format8.Size = New System.Drawing.Size(146, 21)
        Me.drp_Format8.TabIndex = 128
        '
        'txt_OutDirSymbol8
        '
        Me.txt_OutDirSymbol8.Location = New System.Drawing.Point(575, 279)
        Me.txt_OutDirSymbol8.Name = "txt_OutDirSymbol8"
        Me.txt_OutDirSymbol8.Size = New System.Drawing.Size(72, 20)
        Me.txt_OutDirSymbol8.TabIndex = 127
        Me.txt_OutDirSymbol8.Visible = False
        '
        'lbl_Out_Dir8
        '
        Me.lbl_Out_Dir8.AutoSize = True
        Me.lbl_Out_Dir8.Location = New System.Drawing.Point(490, 281)
        Me.lbl_Out_Dir8.Name = "lbl_Out_Dir8"
        Me.lbl_Out_Dir8.Size = New System.Drawing.Size(77, 13)
        Me.lbl_Out_Dir8.TabIndex = 126
        Me.lbl_Out_Dir8.Text = "Out Dir Symbol"
        Me.lbl_Out_Dir8.Visible = False
        '
        'lbl_Format8
        '
        Me.lbl_Format8.AutoSize = True
        Me.lbl_Format8.Location = New System.Drawing.Point(259, 285)
        Me.lbl_Format8.Name = "lbl_Format8"
        Me.lbl_Format8.Size = New System.Drawing.Size(39, 13)
        Me.lbl_Format8.TabIndex = 125
        Me.lbl_Format8.Text = "Format"
        '
        'drp_DataFieldNo8
        '
        Me.drp_DataFieldNo8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_DataFieldNo8.FormattingEnabled = True
        Me.drp_DataFieldNo8.Items.AddRange(New Object() {"None", "Device Id", "Device Name", "Employee code", "Employee Device Code", "Punch DateTime", "Direction", "Time In Minutes", "Reserved Field", "AlternateInOut"})
        Me.drp_DataFieldNo8.Location = New System.Drawing.Point(108, 278)
        Me.drp_DataFieldNo8.Name = "drp_DataFieldNo8"
        Me.drp_DataFieldNo8.Size = New System.Drawing.Size(145, 21)
        Me.drp_DataFieldNo8.TabIndex = 124
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(16, 282)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 13)
        Me.Label8.TabIndex = 123
        Me.Label8.Text = "Data Field No. 8"
        '
        'txt_prefixText
        '
        Me.txt_prefixText.Enabled = False
        Me.txt_prefixText.Location = New System.Drawing.Point(287, 29)
        Me.txt_prefixText.Name = "txt_prefixText"
        Me.txt_prefixText.Size = New System.Drawing.Size(60, 20)
        Me.txt_prefixText.TabIndex = 122
        '
        'chk_PrefixText
        '
        Me.chk_PrefixText.AutoSize = True
        Me.chk_PrefixText.Location = New System.Drawing.Point(211, 32)
        Me.chk_PrefixText.Name = "chk_PrefixText"
        Me.chk_PrefixText.Size = New System.Drawing.Size(76, 17)
        Me.chk_PrefixText.TabIndex = 121
        Me.chk_PrefixText.Text = "Prefix Text"
        Me.chk_PrefixText.UseVisualStyleBackColor = True
        '
        'drp_Format7
        '
        Me.drp_Format7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.drp_Format7.FormattingEnabled = True
        Me.drp_Format7.Items.AddRange(New Object() {"DDMMYYYY", "MMDDYYYY", "YYYYMMDD", "DD-MM-YYYY", "MM-DD-YYYY", "DD/MM/YYYY", "DD-MM-YYYY", "YYYY-MM-DD", "YYYY/MM/DD", "", ""})
        Me.drp_Format7.Location = New System.Drawing.Point(336, 245)
        Me.drp_Format7.Name = "drp_Format7"
        Me.drp_Format7.Size = New System.Drawing.Size(146, 21)
        Me.drp_Format7.TabIndex = 120
        '
        'txt_OutDirSymbol7
        '
        Me.txt_OutDirSymbol7.Location = New System.Drawing.Point(575, 250)
        Me.txt_OutDirSymbol7.Name = "txt_OutDirSymbol7"
        Me.txt_OutDirSymbol7.Size = New System.Drawing.Size(72, 20)
        Me.txt_OutDirSymbol7.TabIndex = 119
        Me.txt_OutDirSymbol7.Visible = False
        '
        'lbl_Out_Dir7
        '
        Me.lbl_Out_Dir7.AutoSize = True
        Me.lbl_Out_Dir7.Location = New System.Drawing.Point(489, 252)
        Me.lbl_Out_Dir7.Name = "lbl_Out_Dir7"
        Me.lbl_Out_Dir7.Size = New System.Drawing.Size(77, 13)
        Me.lbl_Out_Dir7.TabIndex = 118
        Me.lbl_Out_Dir7.Text = "Out Dir Symbol"
        Me.lbl_Out_Dir7.Visible = False
        '
        'lbl_Format7
        '
        Me.lbl_Format7.AutoSize = True
        Me.lbl_Format7.Location = New System.Drawing.Point(258, 256)
        Me.lbl_Format7.Name = "lbl_Format7"
        Me.lbl_Format7.Size = New System.Drawing.Size(39, 13)
        Me.lbl_Format7.TabIndex = 117
        Me.lbl_Format7.Text = "Format"
        '
        'drp_DataFieldNo7
        '
        Me.drp_DataFieldNo7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_DataFieldNo7.FormattingEnabled = True
        Me.drp_DataFieldNo7.Items.AddRange(New Object() {"None", "Device Id", "Device Name", "Employee code", "Employee Device Code", "Punch DateTime", "Direction", "Time In Minutes", "Reserved Field", "AlternateInOut"})
        Me.drp_DataFieldNo7.Location = New System.Drawing.Point(107, 249)
        Me.drp_DataFieldNo7.Name = "drp_DataFieldNo7"
        Me.drp_DataFieldNo7.Size = New System.Drawing.Size(145, 21)
        Me.drp_DataFieldNo7.TabIndex = 116
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(15, 253)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(84, 13)
        Me.Label11.TabIndex = 115
        Me.Label11.Text = "Data Field No. 7"
        '
        'drp_Format6
        '
        Me.drp_Format6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.drp_Format6.FormattingEnabled = True
        Me.drp_Format6.Items.AddRange(New Object() {"DDMMYYYY", "MMDDYYYY", "YYYYMMDD", "DD-MM-YYYY", "MM-DD-YYYY", "DD/MM/YYYY", "DD-MM-YYYY", "YYYY-MM-DD", "YYYY/MM/DD", "", ""})
        Me.drp_Format6.Location = New System.Drawing.Point(336, 215)
        Me.drp_Format6.Name = "drp_Format6"
        Me.drp_Format6.Size = New System.Drawing.Size(146, 21)
        Me.drp_Format6.TabIndex = 114
        '
        'txt_OutDirSymbol6
        '
        Me.txt_OutDirSymbol6.Location = New System.Drawing.Point(576, 220)
        Me.txt_OutDirSymbol6.Name = "txt_OutDirSymbol6"
        Me.txt_OutDirSymbol6.Size = New System.Drawing.Size(72, 20)
        Me.txt_OutDirSymbol6.TabIndex = 113
        Me.txt_OutDirSymbol6.Visible = False
        '
        'lbl_Out_Dir6
        '
        Me.lbl_Out_Dir6.AutoSize = True
        Me.lbl_Out_Dir6.Location = New System.Drawing.Point(490, 222)
        Me.lbl_Out_Dir6.Name = "lbl_Out_Dir6"
        Me.lbl_Out_Dir6.Size = New System.Drawing.Size(77, 13)
        Me.lbl_Out_Dir6.TabIndex = 112
        Me.lbl_Out_Dir6.Text = "Out Dir Symbol"
        Me.lbl_Out_Dir6.Visible = False
        '
        'lbl_Format6
        '
        Me.lbl_Format6.AutoSize = True
        Me.lbl_Format6.Location = New System.Drawing.Point(259, 226)
        Me.lbl_Format6.Name = "lbl_Format6"
        Me.lbl_Format6.Size = New System.Drawing.Size(39, 13)
        Me.lbl_Format6.TabIndex = 111
        Me.lbl_Format6.Text = "Format"
        '
        'drp_DataFieldNo6
        '
        Me.drp_DataFieldNo6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_DataFieldNo6.FormattingEnabled = True
        Me.drp_DataFieldNo6.Items.AddRange(New Object() {"None", "Device Id", "Device Name", "Employee code", "Employee Device Code", "Punch DateTime", "Direction", "Time In Minutes", "Reserved Field", "AlternateInOut"})
        Me.drp_DataFieldNo6.Location = New System.Drawing.Point(108, 219)
        Me.drp_DataFieldNo6.Name = "drp_DataFieldNo6"
        Me.drp_DataFieldNo6.Size = New System.Drawing.Size(145, 21)
        Me.drp_DataFieldNo6.TabIndex = 110
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 223)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(84, 13)
        Me.Label7.TabIndex = 109
        Me.Label7.Text = "Data Field No. 6"
        '
        'drp_Format5
        '
        Me.drp_Format5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.drp_Format5.FormattingEnabled = True
        Me.drp_Format5.Items.AddRange(New Object() {"DDMMYYYY", "MMDDYYYY", "YYYYMMDD", "DD-MM-YYYY", "MM-DD-YYYY", "DD/MM/YYYY", "DD-MM-YYYY", "YYYY-MM-DD", "YYYY/MM/DD", "", ""})
        Me.drp_Format5.Location = New System.Drawing.Point(337, 186)
        Me.drp_Format5.Name = "drp_Format5"
        Me.drp_Format5.Size = New System.Drawing.Size(146, 21)
        Me.drp_Format5.TabIndex = 108
        '
        'drp_Format4
        '
        Me.drp_Format4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.drp_Format4.FormattingEnabled = True
        Me.drp_Format4.Items.AddRange(New Object() {"DDMMYYYY", "MMDDYYYY", "YYYYMMDD", "DD-MM-YYYY", "MM-DD-YYYY", "DD/MM/YYYY", "DD-MM-YYYY", "YYYY-MM-DD", "YYYY/MM/DD", "", ""})
        Me.drp_Format4.Location = New System.Drawing.Point(337, 153)
        Me.drp_Format4.Name = "drp_Format4"
        Me.drp_Format4.Size = New System.Drawing.Size(146, 21)
        Me.drp_Format4.TabIndex = 107
        '
        'drp_Format3
        '
        Me.drp_Format3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.drp_Format3.FormattingEnabled = True
        Me.drp_Format3.Items.AddRange(New Object() {"DDMMYYYY", "MMDDYYYY", "YYYYMMDD", "DD-MM-YYYY", "MM-DD-YYYY", "DD/MM/YYYY", "DD-MM-YYYY", "YYYY-MM-DD", "YYYY/MM/DD", "", ""})
        Me.drp_Format3.Location = New System.Drawing.Point(337, 120)
        Me.drp_Format3.Name = "drp_Format3"
        Me.drp_Format3.Size = New System.Drawing.Size(146, 21)
        Me.drp_Format3.TabIndex = 106
        '
        'drp_Format2
        '
        Me.drp_Format2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.drp_Format2.FormattingEnabled = True
        Me.drp_Format2.Items.AddRange(New Object() {"DDMMYYYY", "MMDDYYYY", "YYYYMMDD", "DD-MM-YYYY", "MM-DD-YYYY", "DD/MM/YYYY", "DD-MM-YYYY", "YYYY-MM-DD", "YYYY/MM/DD", "", ""})
        Me.drp_Format2.Location = New System.Drawing.Point(337, 86)
        Me.drp_Format2.Name = "drp_Format2"
        Me.drp_Format2.Size = New System.Drawing.Size(146, 21)
        Me.drp_Format2.TabIndex = 105
        '
        'drp_Format1
        '
        Me.drp_Format1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.drp_Format1.FormattingEnabled = True
        Me.drp_Format1.Items.AddRange(New Object() {"DDMMYYYY", "MMDDYYYY", "YYYYMMDD", "DD-MM-YYYY", "MM-DD-YYYY", "DD/MM/YYYY", "DD-MM-YYYY", "YYYY-MM-DD", "YYYY/MM/DD", "", ""})
        Me.drp_Format1.Location = New System.Drawing.Point(337, 57)
        Me.drp_Format1.Name = "drp_Format1"
        Me.drp_Format1.Size = New System.Drawing.Size(147, 21)
        Me.drp_Format1.TabIndex = 104
        '
        'txt_OutDirSymbol5
        '
        Me.txt_OutDirSymbol5.Location = New System.Drawing.Point(576, 188)
        Me.txt_OutDirSymbol5.Name = "txt_OutDirSymbol5"
        Me.txt_OutDirSymbol5.Size = New System.Drawing.Size(72, 20)
        Me.txt_OutDirSymbol5.TabIndex = 103
        Me.txt_OutDirSymbol5.Visible = False
        '
        'lbl_Out_Dir5
        '
        Me.lbl_Out_Dir5.AutoSize = True
        Me.lbl_Out_Dir5.Location = New System.Drawing.Point(490, 190)
        Me.lbl_Out_Dir5.Name = "lbl_Out_Dir5"
        Me.lbl_Out_Dir5.Size = New System.Drawing.Size(77, 13)
        Me.lbl_Out_Dir5.TabIndex = 102
        Me.lbl_Out_Dir5.Text = "Out Dir Symbol"
        Me.lbl_Out_Dir5.Visible = False
        '
        'lbl_Format5
        '
        Me.lbl_Format5.AutoSize = True
        Me.lbl_Format5.Location = New System.Drawing.Point(259, 194)
        Me.lbl_Format5.Name = "lbl_Format5"
        Me.lbl_Format5.Size = New System.Drawing.Size(39, 13)
        Me.lbl_Format5.TabIndex = 101
        Me.lbl_Format5.Text = "Format"
        '
        'drp_DataFieldNo5
        '
        Me.drp_DataFieldNo5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_DataFieldNo5.FormattingEnabled = True
        Me.drp_DataFieldNo5.Items.AddRange(New Object() {"None", "Device Id", "Device Name", "Employee code", "Employee Device Code", "Punch DateTime", "Direction", "Time In Minutes", "Reserved Field", "AlternateInOut"})
        Me.drp_DataFieldNo5.Location = New System.Drawing.Point(108, 187)
        Me.drp_DataFieldNo5.Name = "drp_DataFieldNo5"
        Me.drp_DataFieldNo5.Size = New System.Drawing.Size(145, 21)
        Me.drp_DataFieldNo5.TabIndex = 100
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(16, 191)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(84, 13)
        Me.Label18.TabIndex = 99
        Me.Label18.Text = "Data Field No. 5"
        '
        'txt_OutDirSymbol4
        '
        Me.txt_OutDirSymbol4.Location = New System.Drawing.Point(576, 154)
        Me.txt_OutDirSymbol4.Name = "txt_OutDirSymbol4"
        Me.txt_OutDirSymbol4.Size = New System.Drawing.Size(72, 20)
        Me.txt_OutDirSymbol4.TabIndex = 98
        Me.txt_OutDirSymbol4.Visible = False
        '
        'lbl_Out_Dir4
        '
        Me.lbl_Out_Dir4.AutoSize = True
        Me.lbl_Out_Dir4.Location = New System.Drawing.Point(490, 156)
        Me.lbl_Out_Dir4.Name = "lbl_Out_Dir4"
        Me.lbl_Out_Dir4.Size = New System.Drawing.Size(77, 13)
        Me.lbl_Out_Dir4.TabIndex = 97
        Me.lbl_Out_Dir4.Text = "Out Dir Symbol"
        Me.lbl_Out_Dir4.Visible = False
        '
        'lbl_Format4
        '
        Me.lbl_Format4.AutoSize = True
        Me.lbl_Format4.Location = New System.Drawing.Point(259, 160)
        Me.lbl_Format4.Name = "lbl_Format4"
        Me.lbl_Format4.Size = New System.Drawing.Size(39, 13)
        Me.lbl_Format4.TabIndex = 96
        Me.lbl_Format4.Text = "Format"
        '
        'drp_DataFieldNo4
        '
        Me.drp_DataFieldNo4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_DataFieldNo4.FormattingEnabled = True
        Me.drp_DataFieldNo4.Items.AddRange(New Object() {"None", "Device Id", "Device Name", "Employee code", "Employee Device Code", "Punch DateTime", "Direction", "Time In Minutes", "Reserved Field", "AlternateInOut"})
        Me.drp_DataFieldNo4.Location = New System.Drawing.Point(108, 153)
        Me.drp_DataFieldNo4.Name = "drp_DataFieldNo4"
        Me.drp_DataFieldNo4.Size = New System.Drawing.Size(145, 21)
        Me.drp_DataFieldNo4.TabIndex = 95
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(16, 158)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(84, 13)
        Me.Label15.TabIndex = 94
        Me.Label15.Text = "Data Field No. 4"
        '
        'txt_OutDirSymbol3
        '
        Me.txt_OutDirSymbol3.Location = New System.Drawing.Point(576, 121)
        Me.txt_OutDirSymbol3.Name = "txt_OutDirSymbol3"
        Me.txt_OutDirSymbol3.Size = New System.Drawing.Size(72, 20)
        Me.txt_OutDirSymbol3.TabIndex = 93
        Me.txt_OutDirSymbol3.Visible = False
        '
        'lbl_Out_Dir3
        '
        Me.lbl_Out_Dir3.AutoSize = True
        Me.lbl_Out_Dir3.Location = New System.Drawing.Point(490, 123)
        Me.lbl_Out_Dir3.Name = "lbl_Out_Dir3"
        Me.lbl_Out_Dir3.Size = New System.Drawing.Size(77, 13)
        Me.lbl_Out_Dir3.TabIndex = 92
        Me.lbl_Out_Dir3.Text = "Out Dir Symbol"
        Me.lbl_Out_Dir3.Visible = False
        '
        'lbl_Format3
        '
        Me.lbl_Format3.AutoSize = True
        Me.lbl_Format3.Location = New System.Drawing.Point(259, 127)
        Me.lbl_Format3.Name = "lbl_Format3"
        Me.lbl_Format3.Size = New System.Drawing.Size(39, 13)
        Me.lbl_Format3.TabIndex = 91
        Me.lbl_Format3.Text = "Format"
        '
        'drp_DataFieldNo3
        '
        Me.drp_DataFieldNo3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_DataFieldNo3.FormattingEnabled = True
        Me.drp_DataFieldNo3.Items.AddRange(New Object() {"None", "Device Id", "Device Name", "Employee code", "Employee Device Code", "Punch DateTime", "Direction", "Time In Minutes", "Reserved Field", "AlternateInOut"})
        Me.drp_DataFieldNo3.Location = New System.Drawing.Point(108, 120)
        Me.drp_DataFieldNo3.Name = "drp_DataFieldNo3"
        Me.drp_DataFieldNo3.Size = New System.Drawing.Size(145, 21)
        Me.drp_DataFieldNo3.TabIndex = 90
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(16, 124)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(84, 13)
        Me.Label12.TabIndex = 89
        Me.Label12.Text = "Data Field No. 3"
        '
        'txt_OutDirSymbol2
        '
        Me.txt_OutDirSymbol2.Location = New System.Drawing.Point(576, 88)
        Me.txt_OutDirSymbol2.Name = "txt_OutDirSymbol2"
        Me.txt_OutDirSymbol2.Size = New System.Drawing.Size(72, 20)
        Me.txt_OutDirSymbol2.TabIndex = 88
        Me.txt_OutDirSymbol2.Visible = False
        '
        'lbl_Out_Dir2
        '
        Me.lbl_Out_Dir2.AutoSize = True
        Me.lbl_Out_Dir2.Location = New System.Drawing.Point(490, 90)
        Me.lbl_Out_Dir2.Name = "lbl_Out_Dir2"
        Me.lbl_Out_Dir2.Size = New System.Drawing.Size(77, 13)
        Me.lbl_Out_Dir2.TabIndex = 87
        Me.lbl_Out_Dir2.Text = "Out Dir Symbol"
        Me.lbl_Out_Dir2.Visible = False
        '
        'lbl_Format2
        '
        Me.lbl_Format2.AutoSize = True
        Me.lbl_Format2.Location = New System.Drawing.Point(259, 94)
        Me.lbl_Format2.Name = "lbl_Format2"
        Me.lbl_Format2.Size = New System.Drawing.Size(39, 13)
        Me.lbl_Format2.TabIndex = 86
        Me.lbl_Format2.Text = "Format"
        '
        'drp_DataFieldNo2
        '
        Me.drp_DataFieldNo2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_DataFieldNo2.FormattingEnabled = True
        Me.drp_DataFieldNo2.Items.AddRange(New Object() {"None", "Device Id", "Device Name", "Employee code", "Employee Device Code", "Punch DateTime", "Direction", "Time In Minutes", "Reserved Field", "AlternateInOut"})
        Me.drp_DataFieldNo2.Location = New System.Drawing.Point(108, 87)
        Me.drp_DataFieldNo2.Name = "drp_DataFieldNo2"
        Me.drp_DataFieldNo2.Size = New System.Drawing.Size(145, 21)
        Me.drp_DataFieldNo2.TabIndex = 85
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(13, 91)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(87, 13)
        Me.Label9.TabIndex = 84
        Me.Label9.Text = "Data Field No. 2 "
        '
        'txt_OutDirSymbol1
        '
        Me.txt_OutDirSymbol1.Location = New System.Drawing.Point(576, 57)
        Me.txt_OutDirSymbol1.Name = "txt_OutDirSymbol1"
        Me.txt_OutDirSymbol1.Size = New System.Drawing.Size(72, 20)
        Me.txt_OutDirSymbol1.TabIndex = 83
        Me.txt_OutDirSymbol1.Visible = False
        '
        'lbl_Out_Dir1
        '
        Me.lbl_Out_Dir1.AutoSize = True
        Me.lbl_Out_Dir1.Location = New System.Drawing.Point(490, 59)
        Me.lbl_Out_Dir1.Name = "lbl_Out_Dir1"
        Me.lbl_Out_Dir1.Size = New System.Drawing.Size(77, 13)
        Me.lbl_Out_Dir1.TabIndex = 82
        Me.lbl_Out_Dir1.Text = "Out Dir Symbol"
        Me.lbl_Out_Dir1.Visible = False
        '
        'lbl_Format1
        '
        Me.lbl_Format1.AutoSize = True
        Me.lbl_Format1.Location = New System.Drawing.Point(259, 64)
        Me.lbl_Format1.Name = "lbl_Format1"
        Me.lbl_Format1.Size = New System.Drawing.Size(39, 13)
        Me.lbl_Format1.TabIndex = 81
        Me.lbl_Format1.Text = "Format"
        '
        'drp_DataFieldNo1
        '
        Me.drp_DataFieldNo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_DataFieldNo1.FormattingEnabled = True
        Me.drp_DataFieldNo1.Items.AddRange(New Object() {"None", "Device Id", "Device Name", "Employee code", "Employee Device Code", "Punch DateTime", "Direction", "Time In Minutes", "Reserved Field", "AlternateInOut"})
        Me.drp_DataFieldNo1.Location = New System.Drawing.Point(108, 56)
        Me.drp_DataFieldNo1.Name = "drp_DataFieldNo1"
        Me.drp_DataFieldNo1.Size = New System.Drawing.Size(145, 21)
        Me.drp_DataFieldNo1.TabIndex = 80
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(87, 13)
        Me.Label4.TabIndex = 79
        Me.Label4.Text = "Data Field No. 1 "
        '
        'drp_FieldSeperartor
        '
        Me.drp_FieldSeperartor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_FieldSeperartor.FormattingEnabled = True
        Me.drp_FieldSeperartor.Items.AddRange(New Object() {"None", "Comma", "Space", "Tab"})
        Me.drp_FieldSeperartor.Location = New System.Drawing.Point(575, 29)
        Me.drp_FieldSeperartor.Name = "drp_FieldSeperartor"
        Me.drp_FieldSeperartor.Size = New System.Drawing.Size(72, 21)
        Me.drp_FieldSeperartor.TabIndex = 78
        '
        'drp_FileNameFormat
        '
        Me.drp_FileNameFormat.FormattingEnabled = True
        Me.drp_FileNameFormat.Items.AddRange(New Object() {"dd-MM-yyyy", "MM-dd-yyyy", "dd-MM-yy", "MM-dd-yy", "yyyyMMdd", "dd-MMM-yyyy", "MMM-dd-yyyy", "dd-MMM-yy", "MMM-dd-yy", "dd MMM yyyy", "MMM dd yyyy", "yyyy MMM dd"})
        Me.drp_FileNameFormat.Location = New System.Drawing.Point(108, 29)
        Me.drp_FileNameFormat.Name = "drp_FileNameFormat"
        Me.drp_FileNameFormat.Size = New System.Drawing.Size(100, 21)
        Me.drp_FileNameFormat.TabIndex = 77
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(489, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 13)
        Me.Label3.TabIndex = 76
        Me.Label3.Text = "Field Seperator"
        '
        'txt_FileExtension
        '
        Me.txt_FileExtension.Location = New System.Drawing.Point(422, 29)
        Me.txt_FileExtension.Name = "txt_FileExtension"
        Me.txt_FileExtension.Size = New System.Drawing.Size(60, 20)
        Me.txt_FileExtension.TabIndex = 75
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 13)
        Me.Label2.TabIndex = 74
        Me.Label2.Text = "File Name Format"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(348, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 73
        Me.Label1.Text = "File Extension"
        '
        'AdditionalDirection
        '
        Me.AdditionalDirection.Controls.Add(Me.lbl_AdditionalDirectionField)
        Me.AdditionalDirection.Controls.Add(Me.txt_BreakIn)
        Me.AdditionalDirection.Controls.Add(Me.txt_BreakOut)
        Me.AdditionalDirection.Controls.Add(Me.lbl_BreakIn)
        Me.AdditionalDirection.Controls.Add(Me.lbl_BreakOut)
        Me.AdditionalDirection.Location = New System.Drawing.Point(9, 417)
        Me.AdditionalDirection.Name = "AdditionalDirection"
        Me.AdditionalDirection.Size = New System.Drawing.Size(648, 48)
        Me.AdditionalDirection.TabIndex = 52
        Me.AdditionalDirection.TabStop = False
        Me.AdditionalDirection.Visible = False
        '
        'lbl_AdditionalDirectionField
        '
        Me.lbl_AdditionalDirectionField.AutoSize = True
        Me.lbl_AdditionalDirectionField.Location = New System.Drawing.Point(100, 20)
        Me.lbl_AdditionalDirectionField.Name = "lbl_AdditionalDirectionField"
        Me.lbl_AdditionalDirectionField.Size = New System.Drawing.Size(128, 13)
        Me.lbl_AdditionalDirectionField.TabIndex = 52
        Me.lbl_AdditionalDirectionField.Text = "Additional Direction Value"
        '
        'txt_BreakIn
        '
        Me.txt_BreakIn.Location = New System.Drawing.Point(336, 17)
        Me.txt_BreakIn.Name = "txt_BreakIn"
        Me.txt_BreakIn.Size = New System.Drawing.Size(100, 20)
        Me.txt_BreakIn.TabIndex = 50
        '
        'txt_BreakOut
        '
        Me.txt_BreakOut.Location = New System.Drawing.Point(531, 17)
        Me.txt_BreakOut.Name = "txt_BreakOut"
        Me.txt_BreakOut.Size = New System.Drawing.Size(100, 20)
        Me.txt_BreakOut.TabIndex = 51
        '
        'lbl_BreakIn
        '
        Me.lbl_BreakIn.AutoSize = True
        Me.lbl_BreakIn.Enabled = False
        Me.lbl_BreakIn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_BreakIn.Location = New System.Drawing.Point(286, 20)
        Me.lbl_BreakIn.Name = "lbl_BreakIn"
        Me.lbl_BreakIn.Size = New System.Drawing.Size(44, 13)
        Me.lbl_BreakIn.TabIndex = 41
        Me.lbl_BreakIn.Text = "BreakIn"
        Me.lbl_BreakIn.Visible = False
        '
        'lbl_BreakOut
        '
        Me.lbl_BreakOut.AutoSize = True
        Me.lbl_BreakOut.Enabled = False
        Me.lbl_BreakOut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_BreakOut.Location = New System.Drawing.Point(473, 20)
        Me.lbl_BreakOut.Name = "lbl_BreakOut"
        Me.lbl_BreakOut.Size = New System.Drawing.Size(52, 13)
        Me.lbl_BreakOut.TabIndex = 43
        Me.lbl_BreakOut.Text = "BreakOut"
        Me.lbl_BreakOut.Visible = False
        '
        'btn_Save
        '
        Me.btn_Save.Location = New System.Drawing.Point(408, 393)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(91, 23)
        Me.btn_Save.TabIndex = 7
        Me.btn_Save.Text = "Generate"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(611, 393)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(51, 23)
        Me.btn_Close.TabIndex = 18
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'dtp_Todate
        '
        Me.dtp_Todate.CustomFormat = "dd MMM yyyy"
        Me.dtp_Todate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_Todate.Location = New System.Drawing.Point(222, 14)
        Me.dtp_Todate.Name = "dtp_Todate"
        Me.dtp_Todate.Size = New System.Drawing.Size(97, 20)
        Me.dtp_Todate.TabIndex = 49
        '
        'dtp_FromDate
        '
        Me.dtp_FromDate.CustomFormat = "dd MMM yyyy"
        Me.dtp_FromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_FromDate.Location = New System.Drawing.Point(63, 16)
        Me.dtp_FromDate.Name = "dtp_FromDate"
        Me.dtp_FromDate.Size = New System.Drawing.Size(101, 20)
        Me.dtp_FromDate.TabIndex = 48
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(170, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 13)
        Me.Label5.TabIndex = 51
        Me.Label5.Text = "To Date"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(1, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 13)
        Me.Label10.TabIndex = 50
        Me.Label10.Text = "From Date"
        '
        'btn_Browse
        '
        Me.btn_Browse.Location = New System.Drawing.Point(629, 15)
        Me.btn_Browse.Name = "btn_Browse"
        Me.btn_Browse.Size = New System.Drawing.Size(33, 23)
        Me.btn_Browse.TabIndex = 53
        Me.btn_Browse.Text = "..."
        Me.btn_Browse.UseVisualStyleBackColor = True
        '
        'txt_filepath
        '
        Me.txt_filepath.Location = New System.Drawing.Point(374, 17)
        Me.txt_filepath.Name = "txt_filepath"
        Me.txt_filepath.ReadOnly = True
        Me.txt_filepath.Size = New System.Drawing.Size(242, 20)
        Me.txt_filepath.TabIndex = 52
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(320, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 13)
        Me.Label6.TabIndex = 54
        Me.Label6.Text = "File Path"
        '
        'btn_SaveSettings
        '
        Me.btn_SaveSettings.Location = New System.Drawing.Point(515, 393)
        Me.btn_SaveSettings.Name = "btn_SaveSettings"
        Me.btn_SaveSettings.Size = New System.Drawing.Size(91, 23)
        Me.btn_SaveSettings.TabIndex = 55
        Me.btn_SaveSettings.Text = "Save"
        Me.btn_SaveSettings.UseVisualStyleBackColor = True
        '
        'frmCustomFormatLogs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(669, 417)
        Me.Controls.Add(Me.btn_SaveSettings)
        Me.Controls.Add(Me.AdditionalDirection)
        Me.Controls.Add(Me.btn_Browse)
        Me.Controls.Add(Me.txt_filepath)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.dtp_Todate)
        Me.Controls.Add(Me.dtp_FromDate)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.GroupBox1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomFormatLogs"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Export Logs in Custom Format"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.AdditionalDirection.ResumeLayout(False)
        Me.AdditionalDirection.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chk_UploadLogRecordtoTextFile As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_BreakOut As System.Windows.Forms.Label
    Friend WithEvents lbl_BreakIn As System.Windows.Forms.Label
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txt_BreakOut As System.Windows.Forms.TextBox
    Friend WithEvents txt_BreakIn As System.Windows.Forms.TextBox
    Friend WithEvents AdditionalDirection As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_AdditionalDirectionField As System.Windows.Forms.Label
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents dtp_Todate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_FromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btn_Browse As System.Windows.Forms.Button
    Friend WithEvents txt_filepath As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents drp_Format8 As System.Windows.Forms.ComboBox
    Friend WithEvents txt_OutDirSymbol8 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Out_Dir8 As System.Windows.Forms.Label
    Friend WithEvents lbl_Format8 As System.Windows.Forms.Label
    Friend WithEvents drp_DataFieldNo8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_prefixText As System.Windows.Forms.TextBox
    Friend WithEvents chk_PrefixText As System.Windows.Forms.CheckBox
    Friend WithEvents drp_Format7 As System.Windows.Forms.ComboBox
    Friend WithEvents txt_OutDirSymbol7 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Out_Dir7 As System.Windows.Forms.Label
    Friend WithEvents lbl_Format7 As System.Windows.Forms.Label
    Friend WithEvents drp_DataFieldNo7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents drp_Format6 As System.Windows.Forms.ComboBox
    Friend WithEvents txt_OutDirSymbol6 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Out_Dir6 As System.Windows.Forms.Label
    Friend WithEvents lbl_Format6 As System.Windows.Forms.Label
    Friend WithEvents drp_DataFieldNo6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents drp_Format5 As System.Windows.Forms.ComboBox
    Friend WithEvents drp_Format4 As System.Windows.Forms.ComboBox
    Friend WithEvents drp_Format3 As System.Windows.Forms.ComboBox
    Friend WithEvents drp_Format2 As System.Windows.Forms.ComboBox
    Friend WithEvents drp_Format1 As System.Windows.Forms.ComboBox
    Friend WithEvents txt_OutDirSymbol5 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Out_Dir5 As System.Windows.Forms.Label
    Friend WithEvents lbl_Format5 As System.Windows.Forms.Label
    Friend WithEvents drp_DataFieldNo5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txt_OutDirSymbol4 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Out_Dir4 As System.Windows.Forms.Label
    Friend WithEvents lbl_Format4 As System.Windows.Forms.Label
    Friend WithEvents drp_DataFieldNo4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txt_OutDirSymbol3 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Out_Dir3 As System.Windows.Forms.Label
    Friend WithEvents lbl_Format3 As System.Windows.Forms.Label
    Friend WithEvents drp_DataFieldNo3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txt_OutDirSymbol2 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Out_Dir2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Format2 As System.Windows.Forms.Label
    Friend WithEvents drp_DataFieldNo2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_OutDirSymbol1 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Out_Dir1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Format1 As System.Windows.Forms.Label
    Friend WithEvents drp_DataFieldNo1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents drp_FieldSeperartor As System.Windows.Forms.ComboBox
    Friend WithEvents drp_FileNameFormat As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_FileExtension As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents drp_Format9 As System.Windows.Forms.ComboBox
    Friend WithEvents txt_OutDirSymbol9 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Out_Dir9 As System.Windows.Forms.Label
    Friend WithEvents lbl_Format9 As System.Windows.Forms.Label
    Friend WithEvents drp_DataFieldNo9 As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btn_SaveSettings As System.Windows.Forms.Button
End Class
