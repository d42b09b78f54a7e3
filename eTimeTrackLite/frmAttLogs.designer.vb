<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAttLogs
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim AttendanceDateCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim InTimeCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAttLogs))
        Me.fbd = New System.Windows.Forms.FolderBrowserDialog()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.drp_AttStatus = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtp_ToDate = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lbl_TotalRecords = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbl_tolatSelectedEmployee = New System.Windows.Forms.Label()
        Me.chk_CheckAll = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btn_UpdateRemarks = New System.Windows.Forms.Button()
        Me.btn_AddManualPunch = New System.Windows.Forms.Button()
        Me.btn_recalculate = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btn_reset = New System.Windows.Forms.Button()
        Me.btn_filter = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chk_IsEmpExact = New System.Windows.Forms.CheckBox()
        Me.txt_EmployeeName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_EmployeeCode = New System.Windows.Forms.TextBox()
        Me.dtp_FromDate = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.dg_EmployeeAttendeanceLogs = New System.Windows.Forms.DataGridView()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Check = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.AttendanceDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OutTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ShiftSName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Duration = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OverTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LateBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EarlyBy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IsOnLeave = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.IsonSpecialOff = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.PunchRecords = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Remarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dg_EmployeeAttendeanceLogs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1219, 45)
        Me.Panel2.TabIndex = 51
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Attendance Logs"
        '
        'drp_AttStatus
        '
        Me.drp_AttStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_AttStatus.FormattingEnabled = True
        Me.drp_AttStatus.Items.AddRange(New Object() {"All", "Present", "Absent", "Late Coming", "Early Going", "On Leave", "On OutDoor Duty", "Short Worked", "Extra Worked", "Missed Out Punch"})
        Me.drp_AttStatus.Location = New System.Drawing.Point(282, 15)
        Me.drp_AttStatus.Name = "drp_AttStatus"
        Me.drp_AttStatus.Size = New System.Drawing.Size(122, 21)
        Me.drp_AttStatus.TabIndex = 56
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(239, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 13)
        Me.Label3.TabIndex = 55
        Me.Label3.Text = "Status"
        '
        'dtp_ToDate
        '
        Me.dtp_ToDate.CustomFormat = "dd MMM yyyy"
        Me.dtp_ToDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_ToDate.Location = New System.Drawing.Point(132, 16)
        Me.dtp_ToDate.Name = "dtp_ToDate"
        Me.dtp_ToDate.Size = New System.Drawing.Size(91, 20)
        Me.dtp_ToDate.TabIndex = 52
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(18, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(107, 13)
        Me.Label11.TabIndex = 54
        Me.Label11.Text = "Attendance  Date"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.LightGray
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbl_TotalRecords})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 609)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1219, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 56
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lbl_TotalRecords
        '
        Me.lbl_TotalRecords.Name = "lbl_TotalRecords"
        Me.lbl_TotalRecords.Size = New System.Drawing.Size(121, 17)
        Me.lbl_TotalRecords.Text = "ToolStripStatusLabel1"
        '
        'lbl_tolatSelectedEmployee
        '
        Me.lbl_tolatSelectedEmployee.AutoSize = True
        Me.lbl_tolatSelectedEmployee.Location = New System.Drawing.Point(156, 615)
        Me.lbl_tolatSelectedEmployee.Name = "lbl_tolatSelectedEmployee"
        Me.lbl_tolatSelectedEmployee.Size = New System.Drawing.Size(45, 13)
        Me.lbl_tolatSelectedEmployee.TabIndex = 14
        Me.lbl_tolatSelectedEmployee.Text = "Label14"
        '
        'chk_CheckAll
        '
        Me.chk_CheckAll.AutoSize = True
        Me.chk_CheckAll.Location = New System.Drawing.Point(152, 97)
        Me.chk_CheckAll.Name = "chk_CheckAll"
        Me.chk_CheckAll.Size = New System.Drawing.Size(15, 14)
        Me.chk_CheckAll.TabIndex = 70
        Me.chk_CheckAll.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel3.Controls.Add(Me.Panel1)
        Me.Panel3.Controls.Add(Me.drp_AttStatus)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.dtp_ToDate)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 45)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1219, 46)
        Me.Panel3.TabIndex = 71
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btn_UpdateRemarks)
        Me.Panel1.Controls.Add(Me.btn_AddManualPunch)
        Me.Panel1.Controls.Add(Me.btn_recalculate)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(750, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(469, 46)
        Me.Panel1.TabIndex = 58
        '
        'btn_UpdateRemarks
        '
        Me.btn_UpdateRemarks.Location = New System.Drawing.Point(309, 11)
        Me.btn_UpdateRemarks.Name = "btn_UpdateRemarks"
        Me.btn_UpdateRemarks.Size = New System.Drawing.Size(138, 23)
        Me.btn_UpdateRemarks.TabIndex = 63
        Me.btn_UpdateRemarks.Text = "Update Remarks"
        Me.btn_UpdateRemarks.UseVisualStyleBackColor = True
        '
        'btn_AddManualPunch
        '
        Me.btn_AddManualPunch.Location = New System.Drawing.Point(21, 11)
        Me.btn_AddManualPunch.Name = "btn_AddManualPunch"
        Me.btn_AddManualPunch.Size = New System.Drawing.Size(138, 23)
        Me.btn_AddManualPunch.TabIndex = 62
        Me.btn_AddManualPunch.Text = "Add Manual Punch"
        Me.btn_AddManualPunch.UseVisualStyleBackColor = True
        '
        'btn_recalculate
        '
        Me.btn_recalculate.Location = New System.Drawing.Point(165, 11)
        Me.btn_recalculate.Name = "btn_recalculate"
        Me.btn_recalculate.Size = New System.Drawing.Size(138, 23)
        Me.btn_recalculate.TabIndex = 61
        Me.btn_recalculate.Text = "Recalculate Attenadance "
        Me.btn_recalculate.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.btn_reset)
        Me.Panel5.Controls.Add(Me.btn_filter)
        Me.Panel5.Controls.Add(Me.GroupBox1)
        Me.Panel5.Controls.Add(Me.dtp_FromDate)
        Me.Panel5.Controls.Add(Me.Label12)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(0, 91)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(146, 518)
        Me.Panel5.TabIndex = 73
        '
        'btn_reset
        '
        Me.btn_reset.Location = New System.Drawing.Point(82, 140)
        Me.btn_reset.Name = "btn_reset"
        Me.btn_reset.Size = New System.Drawing.Size(45, 23)
        Me.btn_reset.TabIndex = 12
        Me.btn_reset.Text = "Reset"
        Me.btn_reset.UseVisualStyleBackColor = True
        '
        'btn_filter
        '
        Me.btn_filter.Location = New System.Drawing.Point(28, 140)
        Me.btn_filter.Name = "btn_filter"
        Me.btn_filter.Size = New System.Drawing.Size(48, 23)
        Me.btn_filter.TabIndex = 11
        Me.btn_filter.Text = "Filter"
        Me.btn_filter.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chk_IsEmpExact)
        Me.GroupBox1.Controls.Add(Me.txt_EmployeeName)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txt_EmployeeCode)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(120, 132)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filter"
        '
        'chk_IsEmpExact
        '
        Me.chk_IsEmpExact.AutoSize = True
        Me.chk_IsEmpExact.Location = New System.Drawing.Point(24, 60)
        Me.chk_IsEmpExact.Name = "chk_IsEmpExact"
        Me.chk_IsEmpExact.Size = New System.Drawing.Size(89, 17)
        Me.chk_IsEmpExact.TabIndex = 16
        Me.chk_IsEmpExact.Text = "Is Exact Filter"
        Me.chk_IsEmpExact.UseVisualStyleBackColor = True
        '
        'txt_EmployeeName
        '
        Me.txt_EmployeeName.Location = New System.Drawing.Point(12, 100)
        Me.txt_EmployeeName.Name = "txt_EmployeeName"
        Me.txt_EmployeeName.Size = New System.Drawing.Size(102, 20)
        Me.txt_EmployeeName.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Employee Name"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(11, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Employee Code"
        '
        'txt_EmployeeCode
        '
        Me.txt_EmployeeCode.Location = New System.Drawing.Point(11, 34)
        Me.txt_EmployeeCode.Name = "txt_EmployeeCode"
        Me.txt_EmployeeCode.Size = New System.Drawing.Size(102, 20)
        Me.txt_EmployeeCode.TabIndex = 6
        '
        'dtp_FromDate
        '
        Me.dtp_FromDate.CustomFormat = "dd MMM yyyy"
        Me.dtp_FromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_FromDate.Location = New System.Drawing.Point(18, 213)
        Me.dtp_FromDate.Name = "dtp_FromDate"
        Me.dtp_FromDate.Size = New System.Drawing.Size(91, 20)
        Me.dtp_FromDate.TabIndex = 51
        Me.dtp_FromDate.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(15, 183)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 13)
        Me.Label12.TabIndex = 53
        Me.Label12.Text = "From Date"
        Me.Label12.Visible = False
        '
        'dg_EmployeeAttendeanceLogs
        '
        Me.dg_EmployeeAttendeanceLogs.AllowUserToAddRows = False
        Me.dg_EmployeeAttendeanceLogs.AllowUserToDeleteRows = False
        Me.dg_EmployeeAttendeanceLogs.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.dg_EmployeeAttendeanceLogs.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dg_EmployeeAttendeanceLogs.BackgroundColor = System.Drawing.Color.White
        Me.dg_EmployeeAttendeanceLogs.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dg_EmployeeAttendeanceLogs.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dg_EmployeeAttendeanceLogs.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dg_EmployeeAttendeanceLogs.ColumnHeadersHeight = 25
        Me.dg_EmployeeAttendeanceLogs.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id, Me.EmployeeId, Me.Check, Me.AttendanceDate, Me.EmployeeCode, Me.EmployeeName, Me.Status, Me.InTime, Me.OutTime, Me.ShiftSName, Me.Duration, Me.OverTime, Me.LateBy, Me.EarlyBy, Me.IsOnLeave, Me.IsonSpecialOff, Me.PunchRecords, Me.Remarks})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg_EmployeeAttendeanceLogs.DefaultCellStyle = DataGridViewCellStyle3
        Me.dg_EmployeeAttendeanceLogs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg_EmployeeAttendeanceLogs.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dg_EmployeeAttendeanceLogs.EnableHeadersVisualStyles = False
        Me.dg_EmployeeAttendeanceLogs.GridColor = System.Drawing.Color.Black
        Me.dg_EmployeeAttendeanceLogs.Location = New System.Drawing.Point(146, 91)
        Me.dg_EmployeeAttendeanceLogs.Name = "dg_EmployeeAttendeanceLogs"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dg_EmployeeAttendeanceLogs.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dg_EmployeeAttendeanceLogs.RowHeadersVisible = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        Me.dg_EmployeeAttendeanceLogs.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dg_EmployeeAttendeanceLogs.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dg_EmployeeAttendeanceLogs.RowTemplate.Height = 25
        Me.dg_EmployeeAttendeanceLogs.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg_EmployeeAttendeanceLogs.ShowCellErrors = False
        Me.dg_EmployeeAttendeanceLogs.Size = New System.Drawing.Size(1073, 518)
        Me.dg_EmployeeAttendeanceLogs.StandardTab = True
        Me.dg_EmployeeAttendeanceLogs.TabIndex = 74
        '
        'Id
        '
        Me.Id.DataPropertyName = "AttendanceLogId"
        Me.Id.HeaderText = "AttendenceLogId"
        Me.Id.Name = "Id"
        Me.Id.Visible = False
        '
        'EmployeeId
        '
        Me.EmployeeId.DataPropertyName = "EmployeeId"
        Me.EmployeeId.HeaderText = "EmployeeId"
        Me.EmployeeId.Name = "EmployeeId"
        Me.EmployeeId.Visible = False
        '
        'Check
        '
        Me.Check.FalseValue = "0"
        Me.Check.HeaderText = ""
        Me.Check.Name = "Check"
        Me.Check.ReadOnly = True
        Me.Check.TrueValue = "1"
        Me.Check.Width = 30
        '
        'AttendanceDate
        '
        Me.AttendanceDate.DataPropertyName = "AttendanceDate"
        AttendanceDateCellStyle.Format = "dd MMM yyyy"
        Me.AttendanceDate.DefaultCellStyle = AttendanceDateCellStyle
        Me.AttendanceDate.FillWeight = 90.0!
        Me.AttendanceDate.HeaderText = "Att Date"
        Me.AttendanceDate.Name = "AttendanceDate"
        Me.AttendanceDate.ReadOnly = True
        Me.AttendanceDate.Width = 75
        '
        'EmployeeCode
        '
        Me.EmployeeCode.DataPropertyName = "EmployeeCode"
        Me.EmployeeCode.HeaderText = "Emp Code"
        Me.EmployeeCode.Name = "EmployeeCode"
        Me.EmployeeCode.ReadOnly = True
        Me.EmployeeCode.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.EmployeeCode.Width = 90
        '
        'EmployeeName
        '
        Me.EmployeeName.DataPropertyName = "EmployeeName"
        Me.EmployeeName.HeaderText = "Emp Name"
        Me.EmployeeName.Name = "EmployeeName"
        Me.EmployeeName.ReadOnly = True
        '
        'Status
        '
        Me.Status.DataPropertyName = "StatusCode"
        Me.Status.FillWeight = 80.0!
        Me.Status.HeaderText = "Status"
        Me.Status.Name = "Status"
        Me.Status.ReadOnly = True
        Me.Status.Width = 55
        '
        'InTime
        '
        Me.InTime.DataPropertyName = "InTime"
        InTimeCellStyle.NullValue = Nothing
        Me.InTime.DefaultCellStyle = InTimeCellStyle
        Me.InTime.HeaderText = "InTime"
        Me.InTime.Name = "InTime"
        Me.InTime.ReadOnly = True
        Me.InTime.Width = 60
        '
        'OutTime
        '
        Me.OutTime.DataPropertyName = "OutTime"
        Me.OutTime.HeaderText = "OutTime"
        Me.OutTime.Name = "OutTime"
        Me.OutTime.ReadOnly = True
        Me.OutTime.Width = 70
        '
        'ShiftSName
        '
        Me.ShiftSName.DataPropertyName = "ShiftSName"
        Me.ShiftSName.HeaderText = "Shift "
        Me.ShiftSName.Name = "ShiftSName"
        Me.ShiftSName.Width = 50
        '
        'Duration
        '
        Me.Duration.DataPropertyName = "Duration"
        Me.Duration.HeaderText = "Duration"
        Me.Duration.Name = "Duration"
        Me.Duration.ReadOnly = True
        Me.Duration.Width = 70
        '
        'OverTime
        '
        Me.OverTime.DataPropertyName = "OverTime"
        Me.OverTime.HeaderText = "OT"
        Me.OverTime.Name = "OverTime"
        Me.OverTime.ReadOnly = True
        Me.OverTime.Width = 40
        '
        'LateBy
        '
        Me.LateBy.DataPropertyName = "LateBy"
        Me.LateBy.HeaderText = "LateBy"
        Me.LateBy.Name = "LateBy"
        Me.LateBy.ReadOnly = True
        Me.LateBy.Width = 65
        '
        'EarlyBy
        '
        Me.EarlyBy.DataPropertyName = "EarlyBy"
        Me.EarlyBy.HeaderText = "EarlyBy"
        Me.EarlyBy.Name = "EarlyBy"
        Me.EarlyBy.ReadOnly = True
        Me.EarlyBy.Width = 70
        '
        'IsOnLeave
        '
        Me.IsOnLeave.DataPropertyName = "IsOnLeave"
        Me.IsOnLeave.HeaderText = "On Leave"
        Me.IsOnLeave.Name = "IsOnLeave"
        Me.IsOnLeave.ReadOnly = True
        Me.IsOnLeave.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IsOnLeave.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.IsOnLeave.Width = 90
        '
        'IsonSpecialOff
        '
        Me.IsonSpecialOff.DataPropertyName = "IsonSpecialOff"
        Me.IsonSpecialOff.HeaderText = "On OD"
        Me.IsonSpecialOff.Name = "IsonSpecialOff"
        Me.IsonSpecialOff.ReadOnly = True
        Me.IsonSpecialOff.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IsonSpecialOff.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.IsonSpecialOff.Width = 70
        '
        'PunchRecords
        '
        Me.PunchRecords.DataPropertyName = "PunchRecords"
        Me.PunchRecords.HeaderText = "PunchRecords"
        Me.PunchRecords.Name = "PunchRecords"
        Me.PunchRecords.ReadOnly = True
        Me.PunchRecords.Width = 150
        '
        'Remarks
        '
        Me.Remarks.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Remarks.DataPropertyName = "Remarks"
        Me.Remarks.HeaderText = "Remarks"
        Me.Remarks.Name = "Remarks"
        Me.Remarks.ReadOnly = True
        '
        'frmAttLogs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1219, 631)
        Me.Controls.Add(Me.chk_CheckAll)
        Me.Controls.Add(Me.dg_EmployeeAttendeanceLogs)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.lbl_tolatSelectedEmployee)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Panel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAttLogs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Attendance Logs"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dg_EmployeeAttendeanceLogs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fbd As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents dtp_ToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lbl_TotalRecords As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents drp_AttStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_tolatSelectedEmployee As System.Windows.Forms.Label
    Friend WithEvents chk_CheckAll As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btn_UpdateRemarks As System.Windows.Forms.Button
    Friend WithEvents btn_AddManualPunch As System.Windows.Forms.Button
    Friend WithEvents btn_recalculate As System.Windows.Forms.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btn_reset As System.Windows.Forms.Button
    Friend WithEvents btn_filter As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chk_IsEmpExact As System.Windows.Forms.CheckBox
    Friend WithEvents txt_EmployeeName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_EmployeeCode As System.Windows.Forms.TextBox
    Friend WithEvents dtp_FromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents dg_EmployeeAttendeanceLogs As System.Windows.Forms.DataGridView
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Check As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents AttendanceDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OutTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ShiftSName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Duration As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OverTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LateBy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EarlyBy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IsOnLeave As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents IsonSpecialOff As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents PunchRecords As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Remarks As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
