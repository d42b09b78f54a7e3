<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVehicleList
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVehicleList))
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lbl_TotalRecords = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btn_Delete = New System.Windows.Forms.Button()
        Me.btn_Edit = New System.Windows.Forms.Button()
        Me.btn_Add = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btn_reset = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btn_filter = New System.Windows.Forms.Button()
        Me.drp_VehicleType = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_VehicleNumber = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_VehicleOwnerName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.VehicleOwnerPhoneNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VehicleOwnerName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VehicleType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VehicleEdition = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VehicleModel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VehicleBrand = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VehicleNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Dg_Vehicle = New System.Windows.Forms.DataGridView()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.Dg_Vehicle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SerialPort1
        '
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.LightGray
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbl_TotalRecords})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 479)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1055, 22)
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
        Me.Panel1.Controls.Add(Me.Dg_Vehicle)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1055, 479)
        Me.Panel1.TabIndex = 21
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.btn_Delete)
        Me.Panel4.Controls.Add(Me.btn_Edit)
        Me.Panel4.Controls.Add(Me.btn_Add)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(948, 92)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(107, 387)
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
        Me.Panel3.Controls.Add(Me.GroupBox1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 43)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1055, 49)
        Me.Panel3.TabIndex = 54
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn_reset)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.btn_filter)
        Me.GroupBox1.Controls.Add(Me.drp_VehicleType)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txt_VehicleNumber)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txt_VehicleOwnerName)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(743, 40)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        '
        'btn_reset
        '
        Me.btn_reset.Location = New System.Drawing.Point(678, 10)
        Me.btn_reset.Name = "btn_reset"
        Me.btn_reset.Size = New System.Drawing.Size(45, 23)
        Me.btn_reset.TabIndex = 12
        Me.btn_reset.Text = "Reset"
        Me.btn_reset.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(429, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 13)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "Vehicle Type"
        '
        'btn_filter
        '
        Me.btn_filter.Location = New System.Drawing.Point(624, 10)
        Me.btn_filter.Name = "btn_filter"
        Me.btn_filter.Size = New System.Drawing.Size(48, 23)
        Me.btn_filter.TabIndex = 11
        Me.btn_filter.Text = "Filter"
        Me.btn_filter.UseVisualStyleBackColor = True
        '
        'drp_VehicleType
        '
        Me.drp_VehicleType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_VehicleType.FormattingEnabled = True
        Me.drp_VehicleType.Location = New System.Drawing.Point(504, 12)
        Me.drp_VehicleType.Name = "drp_VehicleType"
        Me.drp_VehicleType.Size = New System.Drawing.Size(104, 21)
        Me.drp_VehicleType.TabIndex = 44
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Vehicle Number"
        '
        'txt_VehicleNumber
        '
        Me.txt_VehicleNumber.Location = New System.Drawing.Point(94, 13)
        Me.txt_VehicleNumber.Name = "txt_VehicleNumber"
        Me.txt_VehicleNumber.Size = New System.Drawing.Size(105, 20)
        Me.txt_VehicleNumber.TabIndex = 6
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
        Me.Label1.Size = New System.Drawing.Size(94, 18)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "Vehicle List"
        '
        'txt_VehicleOwnerName
        '
        Me.txt_VehicleOwnerName.Location = New System.Drawing.Point(318, 13)
        Me.txt_VehicleOwnerName.Name = "txt_VehicleOwnerName"
        Me.txt_VehicleOwnerName.Size = New System.Drawing.Size(105, 20)
        Me.txt_VehicleOwnerName.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(205, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Vehicle Owner Name"
        '
        'VehicleOwnerPhoneNumber
        '
        Me.VehicleOwnerPhoneNumber.DataPropertyName = "VehicleOwnerPhoneNumber"
        Me.VehicleOwnerPhoneNumber.HeaderText = "Vehicle Owner Ph No."
        Me.VehicleOwnerPhoneNumber.Name = "VehicleOwnerPhoneNumber"
        Me.VehicleOwnerPhoneNumber.ReadOnly = True
        Me.VehicleOwnerPhoneNumber.Width = 180
        '
        'VehicleOwnerName
        '
        Me.VehicleOwnerName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.VehicleOwnerName.DataPropertyName = "VehicleOwnerName"
        Me.VehicleOwnerName.HeaderText = "Vehicle Owner Name"
        Me.VehicleOwnerName.Name = "VehicleOwnerName"
        Me.VehicleOwnerName.ReadOnly = True
        '
        'VehicleType
        '
        Me.VehicleType.DataPropertyName = "VehicleType"
        Me.VehicleType.HeaderText = "Vehicle Type"
        Me.VehicleType.Name = "VehicleType"
        Me.VehicleType.ReadOnly = True
        Me.VehicleType.Width = 120
        '
        'VehicleEdition
        '
        Me.VehicleEdition.DataPropertyName = "VehicleEdition"
        Me.VehicleEdition.HeaderText = " Edition"
        Me.VehicleEdition.Name = "VehicleEdition"
        Me.VehicleEdition.ReadOnly = True
        '
        'VehicleModel
        '
        Me.VehicleModel.DataPropertyName = "VehicleModel"
        Me.VehicleModel.HeaderText = " Model"
        Me.VehicleModel.Name = "VehicleModel"
        Me.VehicleModel.ReadOnly = True
        '
        'VehicleBrand
        '
        Me.VehicleBrand.DataPropertyName = "VehicleBrand"
        Me.VehicleBrand.HeaderText = " Brand"
        Me.VehicleBrand.Name = "VehicleBrand"
        Me.VehicleBrand.ReadOnly = True
        '
        'VehicleNumber
        '
        Me.VehicleNumber.DataPropertyName = "VehicleNumber"
        Me.VehicleNumber.HeaderText = "Vehicle Number"
        Me.VehicleNumber.Name = "VehicleNumber"
        Me.VehicleNumber.ReadOnly = True
        Me.VehicleNumber.Width = 150
        '
        'Id
        '
        Me.Id.DataPropertyName = "VehicleId"
        Me.Id.HeaderText = "VehicleId"
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Visible = False
        '
        'Dg_Vehicle
        '
        Me.Dg_Vehicle.AllowUserToAddRows = False
        Me.Dg_Vehicle.AllowUserToDeleteRows = False
        Me.Dg_Vehicle.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.Dg_Vehicle.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Dg_Vehicle.BackgroundColor = System.Drawing.Color.White
        Me.Dg_Vehicle.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.Menu
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dg_Vehicle.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.Dg_Vehicle.ColumnHeadersHeight = 25
        Me.Dg_Vehicle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Dg_Vehicle.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id, Me.VehicleNumber, Me.VehicleBrand, Me.VehicleModel, Me.VehicleEdition, Me.VehicleType, Me.VehicleOwnerName, Me.VehicleOwnerPhoneNumber})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Dg_Vehicle.DefaultCellStyle = DataGridViewCellStyle3
        Me.Dg_Vehicle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dg_Vehicle.EnableHeadersVisualStyles = False
        Me.Dg_Vehicle.GridColor = System.Drawing.Color.Black
        Me.Dg_Vehicle.Location = New System.Drawing.Point(0, 92)
        Me.Dg_Vehicle.MultiSelect = False
        Me.Dg_Vehicle.Name = "Dg_Vehicle"
        Me.Dg_Vehicle.ReadOnly = True
        Me.Dg_Vehicle.RowHeadersVisible = False
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.Dg_Vehicle.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.Dg_Vehicle.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dg_Vehicle.Size = New System.Drawing.Size(948, 387)
        Me.Dg_Vehicle.TabIndex = 0
        '
        'frmVehicleList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1055, 501)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Name = "frmVehicleList"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vehicle List"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.Dg_Vehicle, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_VehicleNumber As System.Windows.Forms.TextBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btn_Delete As System.Windows.Forms.Button
    Friend WithEvents btn_Edit As System.Windows.Forms.Button
    Friend WithEvents btn_Add As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents drp_VehicleType As System.Windows.Forms.ComboBox
    Friend WithEvents Dg_Vehicle As System.Windows.Forms.DataGridView
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VehicleNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VehicleBrand As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VehicleModel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VehicleEdition As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VehicleType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VehicleOwnerName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VehicleOwnerPhoneNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_VehicleOwnerName As System.Windows.Forms.TextBox
End Class
