<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShiftRotationMasterDetails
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbtn_Monthly = New System.Windows.Forms.RadioButton()
        Me.rbtn_Weekly = New System.Windows.Forms.RadioButton()
        Me.rbtn_Daily = New System.Windows.Forms.RadioButton()
        Me.drp_weeklyOff2 = New System.Windows.Forms.ComboBox()
        Me.drp_weeklyOff1 = New System.Windows.Forms.ComboBox()
        Me.drp_SaturdayWeeklyOff = New System.Windows.Forms.ComboBox()
        Me.chk_SaturdayWeeklyOff = New System.Windows.Forms.CheckBox()
        Me.chk_SundayweeklyOff = New System.Windows.Forms.CheckBox()
        Me.Grp_Monthly = New System.Windows.Forms.GroupBox()
        Me.DG_Day = New System.Windows.Forms.DataGridView()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SelectShiftToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtp_EndDay = New System.Windows.Forms.DateTimePicker()
        Me.dtp_BeginDay = New System.Windows.Forms.DateTimePicker()
        Me.txt_ShiftRotationName = New System.Windows.Forms.TextBox()
        Me.Grp_Daily = New System.Windows.Forms.GroupBox()
        Me.chk_7thDay = New System.Windows.Forms.CheckBox()
        Me.chk_6thDay = New System.Windows.Forms.CheckBox()
        Me.chk_5thDay = New System.Windows.Forms.CheckBox()
        Me.chk_4thDay = New System.Windows.Forms.CheckBox()
        Me.chk_3rdDay = New System.Windows.Forms.CheckBox()
        Me.chk_2ndDay = New System.Windows.Forms.CheckBox()
        Me.chk_1stDay = New System.Windows.Forms.CheckBox()
        Me.drp_DailyShift4 = New System.Windows.Forms.ComboBox()
        Me.drp_DailyShift3 = New System.Windows.Forms.ComboBox()
        Me.drp_DailyShift5 = New System.Windows.Forms.ComboBox()
        Me.drp_DailyShift2 = New System.Windows.Forms.ComboBox()
        Me.drp_DailyShift6 = New System.Windows.Forms.ComboBox()
        Me.drp_DailyShift1 = New System.Windows.Forms.ComboBox()
        Me.drp_DailyShift7 = New System.Windows.Forms.ComboBox()
        Me.Grp_Weekly = New System.Windows.Forms.GroupBox()
        Me.drp_WeeklyShift7 = New System.Windows.Forms.ComboBox()
        Me.drp_WeeklyShift6 = New System.Windows.Forms.ComboBox()
        Me.drp_WeeklyShift5 = New System.Windows.Forms.ComboBox()
        Me.drp_WeeklyShift4 = New System.Windows.Forms.ComboBox()
        Me.drp_WeeklyShift3 = New System.Windows.Forms.ComboBox()
        Me.drp_WeeklyShift2 = New System.Windows.Forms.ComboBox()
        Me.drp_WeeklyShift1 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.Grp_Monthly.SuspendLayout()
        CType(Me.DG_Day, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Grp_Daily.SuspendLayout()
        Me.Grp_Weekly.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbtn_Monthly)
        Me.GroupBox1.Controls.Add(Me.rbtn_Weekly)
        Me.GroupBox1.Controls.Add(Me.rbtn_Daily)
        Me.GroupBox1.Controls.Add(Me.drp_weeklyOff2)
        Me.GroupBox1.Controls.Add(Me.drp_weeklyOff1)
        Me.GroupBox1.Controls.Add(Me.drp_SaturdayWeeklyOff)
        Me.GroupBox1.Controls.Add(Me.chk_SaturdayWeeklyOff)
        Me.GroupBox1.Controls.Add(Me.chk_SundayweeklyOff)
        Me.GroupBox1.Controls.Add(Me.Grp_Monthly)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.dtp_EndDay)
        Me.GroupBox1.Controls.Add(Me.dtp_BeginDay)
        Me.GroupBox1.Controls.Add(Me.txt_ShiftRotationName)
        Me.GroupBox1.Controls.Add(Me.Grp_Daily)
        Me.GroupBox1.Controls.Add(Me.Grp_Weekly)
        Me.GroupBox1.Location = New System.Drawing.Point(4, -2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(731, 330)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'rbtn_Monthly
        '
        Me.rbtn_Monthly.AutoSize = True
        Me.rbtn_Monthly.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.rbtn_Monthly.Location = New System.Drawing.Point(454, 65)
        Me.rbtn_Monthly.Name = "rbtn_Monthly"
        Me.rbtn_Monthly.Size = New System.Drawing.Size(62, 17)
        Me.rbtn_Monthly.TabIndex = 13
        Me.rbtn_Monthly.Text = "Monthly"
        Me.rbtn_Monthly.UseVisualStyleBackColor = True
        '
        'rbtn_Weekly
        '
        Me.rbtn_Weekly.AutoSize = True
        Me.rbtn_Weekly.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.rbtn_Weekly.Location = New System.Drawing.Point(288, 63)
        Me.rbtn_Weekly.Name = "rbtn_Weekly"
        Me.rbtn_Weekly.Size = New System.Drawing.Size(61, 17)
        Me.rbtn_Weekly.TabIndex = 12
        Me.rbtn_Weekly.Text = "Weekly"
        Me.rbtn_Weekly.UseVisualStyleBackColor = True
        '
        'rbtn_Daily
        '
        Me.rbtn_Daily.AutoSize = True
        Me.rbtn_Daily.Checked = True
        Me.rbtn_Daily.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.rbtn_Daily.Location = New System.Drawing.Point(127, 65)
        Me.rbtn_Daily.Name = "rbtn_Daily"
        Me.rbtn_Daily.Size = New System.Drawing.Size(48, 17)
        Me.rbtn_Daily.TabIndex = 14
        Me.rbtn_Daily.TabStop = True
        Me.rbtn_Daily.Text = "Daily"
        Me.rbtn_Daily.UseVisualStyleBackColor = True
        '
        'drp_weeklyOff2
        '
        Me.drp_weeklyOff2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_weeklyOff2.FormattingEnabled = True
        Me.drp_weeklyOff2.Location = New System.Drawing.Point(420, 296)
        Me.drp_weeklyOff2.Name = "drp_weeklyOff2"
        Me.drp_weeklyOff2.Size = New System.Drawing.Size(91, 21)
        Me.drp_weeklyOff2.TabIndex = 76
        '
        'drp_weeklyOff1
        '
        Me.drp_weeklyOff1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_weeklyOff1.FormattingEnabled = True
        Me.drp_weeklyOff1.Location = New System.Drawing.Point(121, 294)
        Me.drp_weeklyOff1.Name = "drp_weeklyOff1"
        Me.drp_weeklyOff1.Size = New System.Drawing.Size(96, 21)
        Me.drp_weeklyOff1.TabIndex = 74
        '
        'drp_SaturdayWeeklyOff
        '
        Me.drp_SaturdayWeeklyOff.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_SaturdayWeeklyOff.FormattingEnabled = True
        Me.drp_SaturdayWeeklyOff.ItemHeight = 13
        Me.drp_SaturdayWeeklyOff.Location = New System.Drawing.Point(512, 296)
        Me.drp_SaturdayWeeklyOff.Name = "drp_SaturdayWeeklyOff"
        Me.drp_SaturdayWeeklyOff.Size = New System.Drawing.Size(64, 21)
        Me.drp_SaturdayWeeklyOff.TabIndex = 77
        '
        'chk_SaturdayWeeklyOff
        '
        Me.chk_SaturdayWeeklyOff.AutoSize = True
        Me.chk_SaturdayWeeklyOff.Checked = True
        Me.chk_SaturdayWeeklyOff.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_SaturdayWeeklyOff.Location = New System.Drawing.Point(335, 299)
        Me.chk_SaturdayWeeklyOff.Name = "chk_SaturdayWeeklyOff"
        Me.chk_SaturdayWeeklyOff.Size = New System.Drawing.Size(88, 17)
        Me.chk_SaturdayWeeklyOff.TabIndex = 75
        Me.chk_SaturdayWeeklyOff.Text = "Weekly Off 2"
        Me.chk_SaturdayWeeklyOff.UseVisualStyleBackColor = True
        '
        'chk_SundayweeklyOff
        '
        Me.chk_SundayweeklyOff.AutoSize = True
        Me.chk_SundayweeklyOff.Checked = True
        Me.chk_SundayweeklyOff.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_SundayweeklyOff.Location = New System.Drawing.Point(28, 296)
        Me.chk_SundayweeklyOff.Name = "chk_SundayweeklyOff"
        Me.chk_SundayweeklyOff.Size = New System.Drawing.Size(88, 17)
        Me.chk_SundayweeklyOff.TabIndex = 73
        Me.chk_SundayweeklyOff.Text = "Weekly Off 1"
        Me.chk_SundayweeklyOff.UseVisualStyleBackColor = True
        '
        'Grp_Monthly
        '
        Me.Grp_Monthly.Controls.Add(Me.DG_Day)
        Me.Grp_Monthly.Location = New System.Drawing.Point(454, 82)
        Me.Grp_Monthly.Name = "Grp_Monthly"
        Me.Grp_Monthly.Size = New System.Drawing.Size(271, 203)
        Me.Grp_Monthly.TabIndex = 26
        Me.Grp_Monthly.TabStop = False
        '
        'DG_Day
        '
        Me.DG_Day.AllowUserToAddRows = False
        Me.DG_Day.AllowUserToDeleteRows = False
        Me.DG_Day.AllowUserToResizeColumns = False
        Me.DG_Day.AllowUserToResizeRows = False
        Me.DG_Day.BackgroundColor = System.Drawing.Color.White
        Me.DG_Day.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_Day.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DG_Day.ColumnHeadersHeight = 22
        Me.DG_Day.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column1})
        Me.DG_Day.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_Day.DefaultCellStyle = DataGridViewCellStyle2
        Me.DG_Day.EnableHeadersVisualStyles = False
        Me.DG_Day.GridColor = System.Drawing.Color.Black
        Me.DG_Day.Location = New System.Drawing.Point(6, 25)
        Me.DG_Day.Name = "DG_Day"
        Me.DG_Day.ReadOnly = True
        Me.DG_Day.RowHeadersVisible = False
        Me.DG_Day.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DG_Day.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DG_Day.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DG_Day.RowTemplate.Height = 25
        Me.DG_Day.RowTemplate.ReadOnly = True
        Me.DG_Day.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DG_Day.Size = New System.Drawing.Size(259, 149)
        Me.DG_Day.TabIndex = 15
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column2.HeaderText = "Mon"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column3
        '
        Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column3.HeaderText = "Tue"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column4
        '
        Me.Column4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column4.HeaderText = "Wed"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column5
        '
        Me.Column5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column5.HeaderText = "Thu"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column6
        '
        Me.Column6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column6.HeaderText = "Fri"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column7
        '
        Me.Column7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column7.HeaderText = "Sat"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column1.HeaderText = "Sun"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectShiftToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(140, 26)
        '
        'SelectShiftToolStripMenuItem
        '
        Me.SelectShiftToolStripMenuItem.Name = "SelectShiftToolStripMenuItem"
        Me.SelectShiftToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.SelectShiftToolStripMenuItem.Text = "Select Shift"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 65)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(111, 13)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "Shift Rotation Pattern "
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(447, 27)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 13)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "End Day"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(280, 28)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 13)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Begin Day"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 13)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Rotation Master Name"
        '
        'dtp_EndDay
        '
        Me.dtp_EndDay.CustomFormat = "dd MMM yyyy"
        Me.dtp_EndDay.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_EndDay.Location = New System.Drawing.Point(501, 24)
        Me.dtp_EndDay.Name = "dtp_EndDay"
        Me.dtp_EndDay.Size = New System.Drawing.Size(102, 20)
        Me.dtp_EndDay.TabIndex = 11
        '
        'dtp_BeginDay
        '
        Me.dtp_BeginDay.CustomFormat = "dd MMM yyyy"
        Me.dtp_BeginDay.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_BeginDay.Location = New System.Drawing.Point(344, 23)
        Me.dtp_BeginDay.Name = "dtp_BeginDay"
        Me.dtp_BeginDay.Size = New System.Drawing.Size(102, 20)
        Me.dtp_BeginDay.TabIndex = 10
        '
        'txt_ShiftRotationName
        '
        Me.txt_ShiftRotationName.Location = New System.Drawing.Point(123, 23)
        Me.txt_ShiftRotationName.Name = "txt_ShiftRotationName"
        Me.txt_ShiftRotationName.Size = New System.Drawing.Size(152, 20)
        Me.txt_ShiftRotationName.TabIndex = 1
        '
        'Grp_Daily
        '
        Me.Grp_Daily.Controls.Add(Me.chk_7thDay)
        Me.Grp_Daily.Controls.Add(Me.chk_6thDay)
        Me.Grp_Daily.Controls.Add(Me.chk_5thDay)
        Me.Grp_Daily.Controls.Add(Me.chk_4thDay)
        Me.Grp_Daily.Controls.Add(Me.chk_3rdDay)
        Me.Grp_Daily.Controls.Add(Me.chk_2ndDay)
        Me.Grp_Daily.Controls.Add(Me.chk_1stDay)
        Me.Grp_Daily.Controls.Add(Me.drp_DailyShift4)
        Me.Grp_Daily.Controls.Add(Me.drp_DailyShift3)
        Me.Grp_Daily.Controls.Add(Me.drp_DailyShift5)
        Me.Grp_Daily.Controls.Add(Me.drp_DailyShift2)
        Me.Grp_Daily.Controls.Add(Me.drp_DailyShift6)
        Me.Grp_Daily.Controls.Add(Me.drp_DailyShift1)
        Me.Grp_Daily.Controls.Add(Me.drp_DailyShift7)
        Me.Grp_Daily.Location = New System.Drawing.Point(121, 82)
        Me.Grp_Daily.Name = "Grp_Daily"
        Me.Grp_Daily.Size = New System.Drawing.Size(164, 203)
        Me.Grp_Daily.TabIndex = 20
        Me.Grp_Daily.TabStop = False
        '
        'chk_7thDay
        '
        Me.chk_7thDay.AutoSize = True
        Me.chk_7thDay.Location = New System.Drawing.Point(21, 169)
        Me.chk_7thDay.Name = "chk_7thDay"
        Me.chk_7thDay.Size = New System.Drawing.Size(63, 17)
        Me.chk_7thDay.TabIndex = 21
        Me.chk_7thDay.Text = "7th Day"
        Me.chk_7thDay.UseVisualStyleBackColor = True
        '
        'chk_6thDay
        '
        Me.chk_6thDay.AutoSize = True
        Me.chk_6thDay.Location = New System.Drawing.Point(21, 145)
        Me.chk_6thDay.Name = "chk_6thDay"
        Me.chk_6thDay.Size = New System.Drawing.Size(63, 17)
        Me.chk_6thDay.TabIndex = 20
        Me.chk_6thDay.Text = "6th Day"
        Me.chk_6thDay.UseVisualStyleBackColor = True
        '
        'chk_5thDay
        '
        Me.chk_5thDay.AutoSize = True
        Me.chk_5thDay.Location = New System.Drawing.Point(21, 121)
        Me.chk_5thDay.Name = "chk_5thDay"
        Me.chk_5thDay.Size = New System.Drawing.Size(63, 17)
        Me.chk_5thDay.TabIndex = 19
        Me.chk_5thDay.Text = "5th Day"
        Me.chk_5thDay.UseVisualStyleBackColor = True
        '
        'chk_4thDay
        '
        Me.chk_4thDay.AutoSize = True
        Me.chk_4thDay.Location = New System.Drawing.Point(21, 97)
        Me.chk_4thDay.Name = "chk_4thDay"
        Me.chk_4thDay.Size = New System.Drawing.Size(63, 17)
        Me.chk_4thDay.TabIndex = 18
        Me.chk_4thDay.Text = "4th Day"
        Me.chk_4thDay.UseVisualStyleBackColor = True
        '
        'chk_3rdDay
        '
        Me.chk_3rdDay.AutoSize = True
        Me.chk_3rdDay.Location = New System.Drawing.Point(21, 73)
        Me.chk_3rdDay.Name = "chk_3rdDay"
        Me.chk_3rdDay.Size = New System.Drawing.Size(63, 17)
        Me.chk_3rdDay.TabIndex = 17
        Me.chk_3rdDay.Text = "3rd Day"
        Me.chk_3rdDay.UseVisualStyleBackColor = True
        '
        'chk_2ndDay
        '
        Me.chk_2ndDay.AutoSize = True
        Me.chk_2ndDay.Location = New System.Drawing.Point(21, 49)
        Me.chk_2ndDay.Name = "chk_2ndDay"
        Me.chk_2ndDay.Size = New System.Drawing.Size(66, 17)
        Me.chk_2ndDay.TabIndex = 16
        Me.chk_2ndDay.Text = "2nd Day"
        Me.chk_2ndDay.UseVisualStyleBackColor = True
        '
        'chk_1stDay
        '
        Me.chk_1stDay.AutoSize = True
        Me.chk_1stDay.Location = New System.Drawing.Point(21, 25)
        Me.chk_1stDay.Name = "chk_1stDay"
        Me.chk_1stDay.Size = New System.Drawing.Size(62, 17)
        Me.chk_1stDay.TabIndex = 15
        Me.chk_1stDay.Text = "1st Day"
        Me.chk_1stDay.UseVisualStyleBackColor = True
        '
        'drp_DailyShift4
        '
        Me.drp_DailyShift4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_DailyShift4.FormattingEnabled = True
        Me.drp_DailyShift4.Location = New System.Drawing.Point(87, 95)
        Me.drp_DailyShift4.Name = "drp_DailyShift4"
        Me.drp_DailyShift4.Size = New System.Drawing.Size(68, 21)
        Me.drp_DailyShift4.TabIndex = 10
        '
        'drp_DailyShift3
        '
        Me.drp_DailyShift3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_DailyShift3.FormattingEnabled = True
        Me.drp_DailyShift3.Location = New System.Drawing.Point(87, 71)
        Me.drp_DailyShift3.Name = "drp_DailyShift3"
        Me.drp_DailyShift3.Size = New System.Drawing.Size(68, 21)
        Me.drp_DailyShift3.TabIndex = 9
        '
        'drp_DailyShift5
        '
        Me.drp_DailyShift5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_DailyShift5.FormattingEnabled = True
        Me.drp_DailyShift5.Location = New System.Drawing.Point(87, 119)
        Me.drp_DailyShift5.Name = "drp_DailyShift5"
        Me.drp_DailyShift5.Size = New System.Drawing.Size(68, 21)
        Me.drp_DailyShift5.TabIndex = 11
        '
        'drp_DailyShift2
        '
        Me.drp_DailyShift2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_DailyShift2.FormattingEnabled = True
        Me.drp_DailyShift2.Location = New System.Drawing.Point(87, 47)
        Me.drp_DailyShift2.Name = "drp_DailyShift2"
        Me.drp_DailyShift2.Size = New System.Drawing.Size(68, 21)
        Me.drp_DailyShift2.TabIndex = 8
        '
        'drp_DailyShift6
        '
        Me.drp_DailyShift6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_DailyShift6.FormattingEnabled = True
        Me.drp_DailyShift6.Location = New System.Drawing.Point(87, 143)
        Me.drp_DailyShift6.Name = "drp_DailyShift6"
        Me.drp_DailyShift6.Size = New System.Drawing.Size(68, 21)
        Me.drp_DailyShift6.TabIndex = 12
        '
        'drp_DailyShift1
        '
        Me.drp_DailyShift1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_DailyShift1.FormattingEnabled = True
        Me.drp_DailyShift1.Location = New System.Drawing.Point(87, 23)
        Me.drp_DailyShift1.Name = "drp_DailyShift1"
        Me.drp_DailyShift1.Size = New System.Drawing.Size(68, 21)
        Me.drp_DailyShift1.TabIndex = 7
        '
        'drp_DailyShift7
        '
        Me.drp_DailyShift7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_DailyShift7.FormattingEnabled = True
        Me.drp_DailyShift7.Location = New System.Drawing.Point(87, 167)
        Me.drp_DailyShift7.Name = "drp_DailyShift7"
        Me.drp_DailyShift7.Size = New System.Drawing.Size(68, 21)
        Me.drp_DailyShift7.TabIndex = 13
        '
        'Grp_Weekly
        '
        Me.Grp_Weekly.Controls.Add(Me.drp_WeeklyShift7)
        Me.Grp_Weekly.Controls.Add(Me.drp_WeeklyShift6)
        Me.Grp_Weekly.Controls.Add(Me.drp_WeeklyShift5)
        Me.Grp_Weekly.Controls.Add(Me.drp_WeeklyShift4)
        Me.Grp_Weekly.Controls.Add(Me.drp_WeeklyShift3)
        Me.Grp_Weekly.Controls.Add(Me.drp_WeeklyShift2)
        Me.Grp_Weekly.Controls.Add(Me.drp_WeeklyShift1)
        Me.Grp_Weekly.Controls.Add(Me.Label9)
        Me.Grp_Weekly.Controls.Add(Me.Label8)
        Me.Grp_Weekly.Controls.Add(Me.Label7)
        Me.Grp_Weekly.Controls.Add(Me.Label6)
        Me.Grp_Weekly.Controls.Add(Me.Label5)
        Me.Grp_Weekly.Controls.Add(Me.Label4)
        Me.Grp_Weekly.Controls.Add(Me.Label3)
        Me.Grp_Weekly.Location = New System.Drawing.Point(290, 82)
        Me.Grp_Weekly.Name = "Grp_Weekly"
        Me.Grp_Weekly.Size = New System.Drawing.Size(156, 203)
        Me.Grp_Weekly.TabIndex = 19
        Me.Grp_Weekly.TabStop = False
        '
        'drp_WeeklyShift7
        '
        Me.drp_WeeklyShift7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_WeeklyShift7.FormattingEnabled = True
        Me.drp_WeeklyShift7.Location = New System.Drawing.Point(80, 167)
        Me.drp_WeeklyShift7.Name = "drp_WeeklyShift7"
        Me.drp_WeeklyShift7.Size = New System.Drawing.Size(69, 21)
        Me.drp_WeeklyShift7.TabIndex = 13
        '
        'drp_WeeklyShift6
        '
        Me.drp_WeeklyShift6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_WeeklyShift6.FormattingEnabled = True
        Me.drp_WeeklyShift6.Location = New System.Drawing.Point(80, 143)
        Me.drp_WeeklyShift6.Name = "drp_WeeklyShift6"
        Me.drp_WeeklyShift6.Size = New System.Drawing.Size(69, 21)
        Me.drp_WeeklyShift6.TabIndex = 12
        '
        'drp_WeeklyShift5
        '
        Me.drp_WeeklyShift5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_WeeklyShift5.FormattingEnabled = True
        Me.drp_WeeklyShift5.Location = New System.Drawing.Point(80, 119)
        Me.drp_WeeklyShift5.Name = "drp_WeeklyShift5"
        Me.drp_WeeklyShift5.Size = New System.Drawing.Size(69, 21)
        Me.drp_WeeklyShift5.TabIndex = 11
        '
        'drp_WeeklyShift4
        '
        Me.drp_WeeklyShift4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_WeeklyShift4.FormattingEnabled = True
        Me.drp_WeeklyShift4.Location = New System.Drawing.Point(80, 95)
        Me.drp_WeeklyShift4.Name = "drp_WeeklyShift4"
        Me.drp_WeeklyShift4.Size = New System.Drawing.Size(69, 21)
        Me.drp_WeeklyShift4.TabIndex = 10
        '
        'drp_WeeklyShift3
        '
        Me.drp_WeeklyShift3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_WeeklyShift3.FormattingEnabled = True
        Me.drp_WeeklyShift3.Location = New System.Drawing.Point(80, 71)
        Me.drp_WeeklyShift3.Name = "drp_WeeklyShift3"
        Me.drp_WeeklyShift3.Size = New System.Drawing.Size(69, 21)
        Me.drp_WeeklyShift3.TabIndex = 9
        '
        'drp_WeeklyShift2
        '
        Me.drp_WeeklyShift2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_WeeklyShift2.FormattingEnabled = True
        Me.drp_WeeklyShift2.Location = New System.Drawing.Point(80, 47)
        Me.drp_WeeklyShift2.Name = "drp_WeeklyShift2"
        Me.drp_WeeklyShift2.Size = New System.Drawing.Size(69, 21)
        Me.drp_WeeklyShift2.TabIndex = 8
        '
        'drp_WeeklyShift1
        '
        Me.drp_WeeklyShift1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_WeeklyShift1.FormattingEnabled = True
        Me.drp_WeeklyShift1.Location = New System.Drawing.Point(80, 23)
        Me.drp_WeeklyShift1.Name = "drp_WeeklyShift1"
        Me.drp_WeeklyShift1.Size = New System.Drawing.Size(69, 21)
        Me.drp_WeeklyShift1.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(16, 171)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(43, 13)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Sunday"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(16, 147)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 13)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Saturday"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 123)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Friday"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 99)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 13)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Thursday"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Wednesday"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Tuesday"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Monday"
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(660, 334)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 2
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btn_Save
        '
        Me.btn_Save.Location = New System.Drawing.Point(577, 334)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(75, 23)
        Me.btn_Save.TabIndex = 1
        Me.btn_Save.Text = "Save"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'frmShiftRotationMasterDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(739, 362)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.btn_Save)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmShiftRotationMasterDetails"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Shift Rotation Master"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Grp_Monthly.ResumeLayout(False)
        CType(Me.DG_Day, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Grp_Daily.ResumeLayout(False)
        Me.Grp_Daily.PerformLayout()
        Me.Grp_Weekly.ResumeLayout(False)
        Me.Grp_Weekly.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_ShiftRotationName As System.Windows.Forms.TextBox
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents dtp_BeginDay As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_EndDay As System.Windows.Forms.DateTimePicker
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SelectShiftToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rbtn_Daily As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_Monthly As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn_Weekly As System.Windows.Forms.RadioButton
    Friend WithEvents DG_Day As System.Windows.Forms.DataGridView
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents drp_WeeklyShift1 As System.Windows.Forms.ComboBox
    Friend WithEvents drp_WeeklyShift2 As System.Windows.Forms.ComboBox
    Friend WithEvents drp_WeeklyShift3 As System.Windows.Forms.ComboBox
    Friend WithEvents drp_WeeklyShift4 As System.Windows.Forms.ComboBox
    Friend WithEvents drp_WeeklyShift5 As System.Windows.Forms.ComboBox
    Friend WithEvents drp_WeeklyShift6 As System.Windows.Forms.ComboBox
    Friend WithEvents drp_WeeklyShift7 As System.Windows.Forms.ComboBox
    Friend WithEvents drp_DailyShift1 As System.Windows.Forms.ComboBox
    Friend WithEvents drp_DailyShift2 As System.Windows.Forms.ComboBox
    Friend WithEvents drp_DailyShift3 As System.Windows.Forms.ComboBox
    Friend WithEvents drp_DailyShift4 As System.Windows.Forms.ComboBox
    Friend WithEvents drp_DailyShift5 As System.Windows.Forms.ComboBox
    Friend WithEvents drp_DailyShift6 As System.Windows.Forms.ComboBox
    Friend WithEvents drp_DailyShift7 As System.Windows.Forms.ComboBox
    Friend WithEvents Grp_Weekly As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Grp_Daily As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Grp_Monthly As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents chk_1stDay As System.Windows.Forms.CheckBox
    Friend WithEvents chk_7thDay As System.Windows.Forms.CheckBox
    Friend WithEvents chk_6thDay As System.Windows.Forms.CheckBox
    Friend WithEvents chk_5thDay As System.Windows.Forms.CheckBox
    Friend WithEvents chk_4thDay As System.Windows.Forms.CheckBox
    Friend WithEvents chk_3rdDay As System.Windows.Forms.CheckBox
    Friend WithEvents chk_2ndDay As System.Windows.Forms.CheckBox
    Friend WithEvents drp_weeklyOff2 As System.Windows.Forms.ComboBox
    Friend WithEvents drp_weeklyOff1 As System.Windows.Forms.ComboBox
    Friend WithEvents drp_SaturdayWeeklyOff As System.Windows.Forms.ComboBox
    Friend WithEvents chk_SaturdayWeeklyOff As System.Windows.Forms.CheckBox
    Friend WithEvents chk_SundayweeklyOff As System.Windows.Forms.CheckBox
End Class
