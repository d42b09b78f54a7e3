<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVehicleLogList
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ComponentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVehicleLogList))
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lbl_TotalRecords = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Dg_VehicleLogList = New System.Windows.Forms.DataGridView()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VehicleId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VehicleNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VehicleInTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VehicleOutTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Purpose = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GateNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ConcernPerson = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BadgeValidity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BadgeRemarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MaterialCarriedInside = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btn_Delete = New System.Windows.Forms.Button()
        Me.btn_Edit = New System.Windows.Forms.Button()
        Me.btn_Add = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btn_reset = New System.Windows.Forms.Button()
        Me.drp_GateNumber = New System.Windows.Forms.ComboBox()
        Me.btn_filter = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.drp_Status = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_VehicleNumber = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtp_todate = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtp_fromDate = New System.Windows.Forms.DateTimePicker()
        Me.txt_concernPerson = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Dg_VehicleLogList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'SerialPort1
        '
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.LightGray
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbl_TotalRecords})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 580)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1241, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 13
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lbl_TotalRecords
        '
        Me.lbl_TotalRecords.Name = "lbl_TotalRecords"
        Me.lbl_TotalRecords.Size = New System.Drawing.Size(111, 17)
        Me.lbl_TotalRecords.Text = "ToolStripStatusLabel1"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Dg_VehicleLogList)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1241, 580)
        Me.Panel1.TabIndex = 21
        '
        'Dg_VehicleLogList
        '
        Me.Dg_VehicleLogList.AllowUserToAddRows = False
        Me.Dg_VehicleLogList.AllowUserToDeleteRows = False
        Me.Dg_VehicleLogList.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.Dg_VehicleLogList.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Dg_VehicleLogList.BackgroundColor = System.Drawing.Color.White
        Me.Dg_VehicleLogList.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.Menu
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dg_VehicleLogList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.Dg_VehicleLogList.ColumnHeadersHeight = 25
        Me.Dg_VehicleLogList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Dg_VehicleLogList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id, Me.VehicleId, Me.VehicleNumber, Me.Status, Me.VehicleInTime, Me.VehicleOutTime, Me.Purpose, Me.GateNumber, Me.ConcernPerson, Me.BadgeValidity, Me.BadgeRemarks, Me.MaterialCarriedInside})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Dg_VehicleLogList.DefaultCellStyle = DataGridViewCellStyle5
        Me.Dg_VehicleLogList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dg_VehicleLogList.EnableHeadersVisualStyles = False
        Me.Dg_VehicleLogList.GridColor = System.Drawing.Color.Black
        Me.Dg_VehicleLogList.Location = New System.Drawing.Point(0, 138)
        Me.Dg_VehicleLogList.MultiSelect = False
        Me.Dg_VehicleLogList.Name = "Dg_VehicleLogList"
        Me.Dg_VehicleLogList.ReadOnly = True
        Me.Dg_VehicleLogList.RowHeadersVisible = False
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        Me.Dg_VehicleLogList.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.Dg_VehicleLogList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dg_VehicleLogList.Size = New System.Drawing.Size(1134, 442)
        Me.Dg_VehicleLogList.TabIndex = 0
        '
        'Id
        '
        Me.Id.DataPropertyName = "Id"
        Me.Id.HeaderText = "VehicleLogId"
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Visible = False
        '
        'VehicleId
        '
        Me.VehicleId.DataPropertyName = "VehicleId"
        Me.VehicleId.HeaderText = "VehicleId"
        Me.VehicleId.Name = "VehicleId"
        Me.VehicleId.ReadOnly = True
        Me.VehicleId.Visible = False
        '
        'VehicleNumber
        '
        Me.VehicleNumber.DataPropertyName = "VehicleNumber"
        Me.VehicleNumber.HeaderText = "Vehicle Number"
        Me.VehicleNumber.Name = "VehicleNumber"
        Me.VehicleNumber.ReadOnly = True
        Me.VehicleNumber.Width = 120
        '
        'Status
        '
        Me.Status.DataPropertyName = "Status"
        Me.Status.HeaderText = "Status"
        Me.Status.Name = "Status"
        Me.Status.ReadOnly = True
        Me.Status.Width = 90
        '
        'VehicleInTime
        '
        Me.VehicleInTime.DataPropertyName = "VehicleInTime"
        DataGridViewCellStyle3.Format = "dd MMM yyyy HH:mm:ss"
        Me.VehicleInTime.DefaultCellStyle = DataGridViewCellStyle3
        Me.VehicleInTime.HeaderText = "In Time"
        Me.VehicleInTime.Name = "VehicleInTime"
        Me.VehicleInTime.ReadOnly = True
        Me.VehicleInTime.Width = 120
        '
        'VehicleOutTime
        '
        Me.VehicleOutTime.DataPropertyName = "VehicleOutTime"
        DataGridViewCellStyle8.Format = "dd MMM yyyy HH:mm:ss"
        Me.VehicleOutTime.DefaultCellStyle = DataGridViewCellStyle8
        Me.VehicleOutTime.HeaderText = "Out Time"
        Me.VehicleOutTime.Name = "VehicleOutTime"
        Me.VehicleOutTime.ReadOnly = True
        Me.VehicleOutTime.Width = 120
        '
        'Purpose
        '
        Me.Purpose.DataPropertyName = "PurposeOfEntry"
        Me.Purpose.HeaderText = "Purpose"
        Me.Purpose.Name = "Purpose"
        Me.Purpose.ReadOnly = True
        Me.Purpose.Width = 110
        '
        'GateNumber
        '
        Me.GateNumber.DataPropertyName = "GateNumber"
        Me.GateNumber.HeaderText = "Gate No"
        Me.GateNumber.Name = "GateNumber"
        Me.GateNumber.ReadOnly = True
        Me.GateNumber.Width = 85
        '
        'ConcernPerson
        '
        Me.ConcernPerson.DataPropertyName = "EmployeeName"
        Me.ConcernPerson.HeaderText = "Concern Person"
        Me.ConcernPerson.Name = "ConcernPerson"
        Me.ConcernPerson.ReadOnly = True
        Me.ConcernPerson.Width = 120
        '
        'BadgeValidity
        '
        Me.BadgeValidity.DataPropertyName = "BadgeValidity"
        Me.BadgeValidity.HeaderText = "Badge Validity"
        Me.BadgeValidity.Name = "BadgeValidity"
        Me.BadgeValidity.ReadOnly = True
        Me.BadgeValidity.Width = 120
        '
        'BadgeRemarks
        '
        Me.BadgeRemarks.DataPropertyName = "BadgeRemarks"
        Me.BadgeRemarks.HeaderText = "Badge Remarks"
        Me.BadgeRemarks.Name = "BadgeRemarks"
        Me.BadgeRemarks.ReadOnly = True
        Me.BadgeRemarks.Width = 120
        '
        'MaterialCarriedInside
        '
        Me.MaterialCarriedInside.DataPropertyName = "MaterialCarriedInside"
        Me.MaterialCarriedInside.HeaderText = "Material Carried "
        Me.MaterialCarriedInside.Name = "MaterialCarriedInside"
        Me.MaterialCarriedInside.ReadOnly = True
        Me.MaterialCarriedInside.Width = 130
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.btn_Delete)
        Me.Panel4.Controls.Add(Me.btn_Edit)
        Me.Panel4.Controls.Add(Me.btn_Add)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(1134, 138)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(107, 442)
        Me.Panel4.TabIndex = 56
        '
        'btn_Delete
        '
        Me.btn_Delete.Location = New System.Drawing.Point(16, 85)
        Me.btn_Delete.Name = "btn_Delete"
        Me.btn_Delete.Size = New System.Drawing.Size(75, 23)
        Me.btn_Delete.TabIndex = 2
        Me.btn_Delete.Text = "Delete"
        Me.btn_Delete.UseVisualStyleBackColor = True
        '
        'btn_Edit
        '
        Me.btn_Edit.Location = New System.Drawing.Point(16, 56)
        Me.btn_Edit.Name = "btn_Edit"
        Me.btn_Edit.Size = New System.Drawing.Size(75, 23)
        Me.btn_Edit.TabIndex = 1
        Me.btn_Edit.Text = "Edit"
        Me.btn_Edit.UseVisualStyleBackColor = True
        '
        'btn_Add
        '
        Me.btn_Add.Location = New System.Drawing.Point(16, 27)
        Me.btn_Add.Name = "btn_Add"
        Me.btn_Add.Size = New System.Drawing.Size(75, 23)
        Me.btn_Add.TabIndex = 0
        Me.btn_Add.Text = "Add"
        Me.btn_Add.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.GroupBox2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 43)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1241, 95)
        Me.Panel3.TabIndex = 54
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(181, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 13)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "Status"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btn_reset)
        Me.GroupBox2.Controls.Add(Me.drp_GateNumber)
        Me.GroupBox2.Controls.Add(Me.btn_filter)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.drp_Status)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txt_VehicleNumber)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.dtp_todate)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.dtp_fromDate)
        Me.GroupBox2.Controls.Add(Me.txt_concernPerson)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(594, 80)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Filter"
        '
        'btn_reset
        '
        Me.btn_reset.Location = New System.Drawing.Point(529, 47)
        Me.btn_reset.Name = "btn_reset"
        Me.btn_reset.Size = New System.Drawing.Size(48, 23)
        Me.btn_reset.TabIndex = 12
        Me.btn_reset.Text = "Reset"
        Me.btn_reset.UseVisualStyleBackColor = True
        '
        'drp_GateNumber
        '
        Me.drp_GateNumber.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_GateNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_GateNumber.FormattingEnabled = True
        Me.drp_GateNumber.Location = New System.Drawing.Point(63, 47)
        Me.drp_GateNumber.Name = "drp_GateNumber"
        Me.drp_GateNumber.Size = New System.Drawing.Size(106, 21)
        Me.drp_GateNumber.TabIndex = 80
        '
        'btn_filter
        '
        Me.btn_filter.Location = New System.Drawing.Point(529, 16)
        Me.btn_filter.Name = "btn_filter"
        Me.btn_filter.Size = New System.Drawing.Size(48, 23)
        Me.btn_filter.TabIndex = 11
        Me.btn_filter.Text = "Filter"
        Me.btn_filter.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(330, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Vehicle Number"
        '
        'drp_Status
        '
        Me.drp_Status.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Status.FormattingEnabled = True
        Me.drp_Status.Items.AddRange(New Object() {"All", "Arrived", "Not Arrived", "Arrived & Left"})
        Me.drp_Status.Location = New System.Drawing.Point(220, 47)
        Me.drp_Status.Name = "drp_Status"
        Me.drp_Status.Size = New System.Drawing.Size(104, 21)
        Me.drp_Status.TabIndex = 44
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(171, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "ToDate"
        '
        'txt_VehicleNumber
        '
        Me.txt_VehicleNumber.Location = New System.Drawing.Point(418, 16)
        Me.txt_VehicleNumber.Name = "txt_VehicleNumber"
        Me.txt_VehicleNumber.Size = New System.Drawing.Size(105, 20)
        Me.txt_VehicleNumber.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Gate No."
        '
        'dtp_todate
        '
        Me.dtp_todate.CustomFormat = "dd-MMM-yyyy"
        Me.dtp_todate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_todate.Location = New System.Drawing.Point(220, 16)
        Me.dtp_todate.Name = "dtp_todate"
        Me.dtp_todate.Size = New System.Drawing.Size(104, 20)
        Me.dtp_todate.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(330, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 13)
        Me.Label4.TabIndex = 46
        Me.Label4.Text = "Concern Person"
        '
        'dtp_fromDate
        '
        Me.dtp_fromDate.CustomFormat = "dd-MMM-yyyy"
        Me.dtp_fromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_fromDate.Location = New System.Drawing.Point(64, 16)
        Me.dtp_fromDate.Name = "dtp_fromDate"
        Me.dtp_fromDate.Size = New System.Drawing.Size(103, 20)
        Me.dtp_fromDate.TabIndex = 5
        '
        'txt_concernPerson
        '
        Me.txt_concernPerson.Location = New System.Drawing.Point(418, 47)
        Me.txt_concernPerson.Name = "txt_concernPerson"
        Me.txt_concernPerson.Size = New System.Drawing.Size(105, 20)
        Me.txt_concernPerson.TabIndex = 47
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "From Date"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightSlateGray
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1241, 43)
        Me.Panel2.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(6, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(127, 18)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "Vehicle Log List"
        '
        'frmVehicleLogList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1241, 602)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(ComponentResourceManager.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Name = "frmVehicleLogList"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Vehicle Logs"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.Dg_VehicleLogList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lbl_TotalRecords As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_reset As System.Windows.Forms.Button
    Friend WithEvents btn_filter As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_VehicleNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btn_Delete As System.Windows.Forms.Button
    Friend WithEvents btn_Edit As System.Windows.Forms.Button
    Friend WithEvents btn_Add As System.Windows.Forms.Button
    Friend WithEvents Dg_VehicleLogList As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents drp_Status As System.Windows.Forms.ComboBox
    Friend WithEvents txt_concernPerson As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtp_todate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtp_fromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents drp_GateNumber As System.Windows.Forms.ComboBox
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VehicleId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VehicleNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VehicleInTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VehicleOutTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Purpose As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GateNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ConcernPerson As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BadgeValidity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BadgeRemarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MaterialCarriedInside As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
End Class
