<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAccessCardDevices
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Dg_AccessCard = New System.Windows.Forms.DataGridView()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AccessCardNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AccessCardName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FromDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Todate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BeginTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EndTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeviceSName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btn_Delete = New System.Windows.Forms.Button()
        Me.btn_Add = New System.Windows.Forms.Button()
        Me.lbl_TotalRecords = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.drp_Devices = New System.Windows.Forms.ComboBox()
        Me.btn_reset = New System.Windows.Forms.Button()
        Me.btn_filter = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_CardNumber = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_CardName = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        CType(Me.Dg_AccessCard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Dg_AccessCard
        '
        Me.Dg_AccessCard.AllowUserToAddRows = False
        Me.Dg_AccessCard.AllowUserToDeleteRows = False
        Me.Dg_AccessCard.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        Me.Dg_AccessCard.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.Dg_AccessCard.BackgroundColor = System.Drawing.Color.White
        Me.Dg_AccessCard.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.Menu
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dg_AccessCard.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Dg_AccessCard.ColumnHeadersHeight = 25
        Me.Dg_AccessCard.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Dg_AccessCard.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id, Me.AccessCardNumber, Me.AccessCardName, Me.FromDate, Me.Todate, Me.BeginTime, Me.EndTime, Me.DeviceSName})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Dg_AccessCard.DefaultCellStyle = DataGridViewCellStyle6
        Me.Dg_AccessCard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dg_AccessCard.EnableHeadersVisualStyles = False
        Me.Dg_AccessCard.GridColor = System.Drawing.Color.Black
        Me.Dg_AccessCard.Location = New System.Drawing.Point(0, 92)
        Me.Dg_AccessCard.Name = "Dg_AccessCard"
        Me.Dg_AccessCard.ReadOnly = True
        Me.Dg_AccessCard.RowHeadersVisible = False
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        Me.Dg_AccessCard.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.Dg_AccessCard.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dg_AccessCard.Size = New System.Drawing.Size(948, 387)
        Me.Dg_AccessCard.TabIndex = 0
        '
        'Id
        '
        Me.Id.DataPropertyName = "AccessCardDeviceId"
        Me.Id.HeaderText = "AccessCardDeviceId"
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Visible = False
        '
        'AccessCardNumber
        '
        Me.AccessCardNumber.DataPropertyName = "AccessCardNumber"
        Me.AccessCardNumber.HeaderText = "Card Number"
        Me.AccessCardNumber.Name = "AccessCardNumber"
        Me.AccessCardNumber.ReadOnly = True
        Me.AccessCardNumber.Width = 120
        '
        'AccessCardName
        '
        Me.AccessCardName.DataPropertyName = "AccessCardName"
        Me.AccessCardName.HeaderText = "Card Name"
        Me.AccessCardName.Name = "AccessCardName"
        Me.AccessCardName.ReadOnly = True
        Me.AccessCardName.Width = 120
        '
        'FromDate
        '
        Me.FromDate.DataPropertyName = "FromDate"
        DataGridViewCellStyle2.Format = "dd-MMM-yyyy"
        Me.FromDate.DefaultCellStyle = DataGridViewCellStyle2
        Me.FromDate.HeaderText = "FromDate"
        Me.FromDate.Name = "FromDate"
        Me.FromDate.ReadOnly = True
        Me.FromDate.Width = 120
        '
        'Todate
        '
        Me.Todate.DataPropertyName = "Todate"
        DataGridViewCellStyle3.Format = "dd-MMM-yyyy"
        Me.Todate.DefaultCellStyle = DataGridViewCellStyle3
        Me.Todate.HeaderText = "Todate"
        Me.Todate.Name = "Todate"
        Me.Todate.ReadOnly = True
        Me.Todate.Width = 120
        '
        'BeginTime
        '
        Me.BeginTime.DataPropertyName = "BeginTime"
        DataGridViewCellStyle4.Format = "hh:mm:ss tt"
        Me.BeginTime.DefaultCellStyle = DataGridViewCellStyle4
        Me.BeginTime.HeaderText = "BeginTime"
        Me.BeginTime.Name = "BeginTime"
        Me.BeginTime.ReadOnly = True
        Me.BeginTime.Width = 120
        '
        'EndTime
        '
        Me.EndTime.DataPropertyName = "EndTime"
        DataGridViewCellStyle8.Format = "hh:mm:ss tt"
        Me.EndTime.DefaultCellStyle = DataGridViewCellStyle8
        Me.EndTime.HeaderText = "EndTime"
        Me.EndTime.Name = "EndTime"
        Me.EndTime.ReadOnly = True
        Me.EndTime.Width = 120
        '
        'DeviceSName
        '
        Me.DeviceSName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DeviceSName.DataPropertyName = "DeviceSName"
        Me.DeviceSName.HeaderText = "Device"
        Me.DeviceSName.Name = "DeviceSName"
        Me.DeviceSName.ReadOnly = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.btn_Delete)
        Me.Panel4.Controls.Add(Me.btn_Add)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(948, 92)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(107, 387)
        Me.Panel4.TabIndex = 56
        '
        'btn_Delete
        '
        Me.btn_Delete.Location = New System.Drawing.Point(16, 66)
        Me.btn_Delete.Name = "btn_Delete"
        Me.btn_Delete.Size = New System.Drawing.Size(75, 23)
        Me.btn_Delete.TabIndex = 1
        Me.btn_Delete.Text = "Delete"
        Me.btn_Delete.UseVisualStyleBackColor = True
        '
        'btn_Add
        '
        Me.btn_Add.Location = New System.Drawing.Point(16, 27)
        Me.btn_Add.Name = "btn_Add"
        Me.btn_Add.Size = New System.Drawing.Size(75, 23)
        Me.btn_Add.TabIndex = 0
        Me.btn_Add.Text = "Assign"
        Me.btn_Add.UseVisualStyleBackColor = True
        '
        'lbl_TotalRecords
        '
        Me.lbl_TotalRecords.Name = "lbl_TotalRecords"
        Me.lbl_TotalRecords.Size = New System.Drawing.Size(111, 17)
        Me.lbl_TotalRecords.Text = "ToolStripStatusLabel1"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Dg_AccessCard)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1055, 479)
        Me.Panel1.TabIndex = 25
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel3.Controls.Add(Me.GroupBox1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 43)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1055, 49)
        Me.Panel3.TabIndex = 54
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.drp_Devices)
        Me.GroupBox1.Controls.Add(Me.btn_reset)
        Me.GroupBox1.Controls.Add(Me.btn_filter)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txt_CardNumber)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txt_CardName)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(717, 40)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(418, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 13)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "Device"
        '
        'drp_Devices
        '
        Me.drp_Devices.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Devices.FormattingEnabled = True
        Me.drp_Devices.Location = New System.Drawing.Point(463, 12)
        Me.drp_Devices.Name = "drp_Devices"
        Me.drp_Devices.Size = New System.Drawing.Size(104, 21)
        Me.drp_Devices.TabIndex = 46
        '
        'btn_reset
        '
        Me.btn_reset.Location = New System.Drawing.Point(653, 12)
        Me.btn_reset.Name = "btn_reset"
        Me.btn_reset.Size = New System.Drawing.Size(45, 23)
        Me.btn_reset.TabIndex = 12
        Me.btn_reset.Text = "Reset"
        Me.btn_reset.UseVisualStyleBackColor = True
        '
        'btn_filter
        '
        Me.btn_filter.Location = New System.Drawing.Point(599, 12)
        Me.btn_filter.Name = "btn_filter"
        Me.btn_filter.Size = New System.Drawing.Size(48, 23)
        Me.btn_filter.TabIndex = 11
        Me.btn_filter.Text = "Filter"
        Me.btn_filter.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Card Number"
        '
        'txt_CardNumber
        '
        Me.txt_CardNumber.Location = New System.Drawing.Point(79, 13)
        Me.txt_CardNumber.Name = "txt_CardNumber"
        Me.txt_CardNumber.Size = New System.Drawing.Size(105, 20)
        Me.txt_CardNumber.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(217, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Card Name"
        '
        'txt_CardName
        '
        Me.txt_CardName.Location = New System.Drawing.Point(280, 13)
        Me.txt_CardName.Name = "txt_CardName"
        Me.txt_CardName.Size = New System.Drawing.Size(105, 20)
        Me.txt_CardName.TabIndex = 14
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightSlateGray
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1055, 43)
        Me.Panel2.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(9, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(169, 18)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "Access Card Devices"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.LightGray
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbl_TotalRecords})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 479)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1055, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 24
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'frmAccessCardDevices
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1055, 501)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "frmAccessCardDevices"
        Me.Text = "Access Card Devices"
        CType(Me.Dg_AccessCard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Dg_AccessCard As System.Windows.Forms.DataGridView
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btn_Add As System.Windows.Forms.Button
    Friend WithEvents lbl_TotalRecords As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_reset As System.Windows.Forms.Button
    Friend WithEvents btn_filter As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_CardNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_CardName As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents btn_Delete As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents drp_Devices As System.Windows.Forms.ComboBox
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AccessCardNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AccessCardName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FromDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Todate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BeginTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EndTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeviceSName As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
