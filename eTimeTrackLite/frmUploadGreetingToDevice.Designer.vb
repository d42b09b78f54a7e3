<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUploadGreetingToDevice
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUploadGreetingToDevice))
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chk_CheckAll = New System.Windows.Forms.CheckBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lbl_tolatSelectedEmployee = New System.Windows.Forms.Label()
        Me.lbl_TotalRecords = New System.Windows.Forms.Label()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.btn_AssignGreeting = New System.Windows.Forms.Button()
        Me.Dg_DeviceGreetings = New System.Windows.Forms.DataGridView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.DTP_StartTime = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.eDataTransFer = New Axzkemkeeper.AxCZKEM()
        Me.Check = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GreetingType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StartTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValidMinutes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeviceSName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Content = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.Dg_DeviceGreetings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.eDataTransFer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(3, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Greeting List"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chk_CheckAll)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Dg_DeviceGreetings)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 38)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(910, 332)
        Me.Panel1.TabIndex = 19
        '
        'chk_CheckAll
        '
        Me.chk_CheckAll.AutoSize = True
        Me.chk_CheckAll.Location = New System.Drawing.Point(8, 6)
        Me.chk_CheckAll.Name = "chk_CheckAll"
        Me.chk_CheckAll.Size = New System.Drawing.Size(15, 14)
        Me.chk_CheckAll.TabIndex = 4
        Me.chk_CheckAll.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.LightGray
        Me.Panel4.Controls.Add(Me.lbl_tolatSelectedEmployee)
        Me.Panel4.Controls.Add(Me.lbl_TotalRecords)
        Me.Panel4.Controls.Add(Me.btn_Close)
        Me.Panel4.Controls.Add(Me.btn_AssignGreeting)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 295)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(910, 37)
        Me.Panel4.TabIndex = 39
        '
        'lbl_tolatSelectedEmployee
        '
        Me.lbl_tolatSelectedEmployee.AutoSize = True
        Me.lbl_tolatSelectedEmployee.Location = New System.Drawing.Point(187, 12)
        Me.lbl_tolatSelectedEmployee.Name = "lbl_tolatSelectedEmployee"
        Me.lbl_tolatSelectedEmployee.Size = New System.Drawing.Size(45, 13)
        Me.lbl_tolatSelectedEmployee.TabIndex = 8
        Me.lbl_tolatSelectedEmployee.Text = "Label14"
        '
        'lbl_TotalRecords
        '
        Me.lbl_TotalRecords.AutoSize = True
        Me.lbl_TotalRecords.Location = New System.Drawing.Point(6, 12)
        Me.lbl_TotalRecords.Name = "lbl_TotalRecords"
        Me.lbl_TotalRecords.Size = New System.Drawing.Size(45, 13)
        Me.lbl_TotalRecords.TabIndex = 4
        Me.lbl_TotalRecords.Text = "Label14"
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(830, 7)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(61, 23)
        Me.btn_Close.TabIndex = 17
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btn_AssignGreeting
        '
        Me.btn_AssignGreeting.Location = New System.Drawing.Point(725, 7)
        Me.btn_AssignGreeting.Name = "btn_AssignGreeting"
        Me.btn_AssignGreeting.Size = New System.Drawing.Size(93, 23)
        Me.btn_AssignGreeting.TabIndex = 16
        Me.btn_AssignGreeting.Text = "Assign Greeting"
        Me.btn_AssignGreeting.UseVisualStyleBackColor = True
        '
        'Dg_DeviceGreetings
        '
        Me.Dg_DeviceGreetings.AllowUserToAddRows = False
        Me.Dg_DeviceGreetings.AllowUserToDeleteRows = False
        Me.Dg_DeviceGreetings.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.Dg_DeviceGreetings.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.Dg_DeviceGreetings.BackgroundColor = System.Drawing.Color.White
        Me.Dg_DeviceGreetings.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.Menu
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dg_DeviceGreetings.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.Dg_DeviceGreetings.ColumnHeadersHeight = 25
        Me.Dg_DeviceGreetings.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Dg_DeviceGreetings.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Check, Me.Id, Me.GreetingType, Me.StartTime, Me.ValidMinutes, Me.DeviceSName, Me.Content})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Dg_DeviceGreetings.DefaultCellStyle = DataGridViewCellStyle6
        Me.Dg_DeviceGreetings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dg_DeviceGreetings.EnableHeadersVisualStyles = False
        Me.Dg_DeviceGreetings.GridColor = System.Drawing.Color.Black
        Me.Dg_DeviceGreetings.Location = New System.Drawing.Point(0, 0)
        Me.Dg_DeviceGreetings.MultiSelect = False
        Me.Dg_DeviceGreetings.Name = "Dg_DeviceGreetings"
        Me.Dg_DeviceGreetings.RowHeadersVisible = False
        Me.Dg_DeviceGreetings.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dg_DeviceGreetings.Size = New System.Drawing.Size(910, 332)
        Me.Dg_DeviceGreetings.TabIndex = 40
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.eDataTransFer)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(910, 38)
        Me.Panel2.TabIndex = 16
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.DTP_StartTime)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(605, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(305, 38)
        Me.Panel3.TabIndex = 2
        '
        'DTP_StartTime
        '
        Me.DTP_StartTime.CustomFormat = "dd-MMM-yyyy hh:mm tt"
        Me.DTP_StartTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP_StartTime.Location = New System.Drawing.Point(93, 9)
        Me.DTP_StartTime.Name = "DTP_StartTime"
        Me.DTP_StartTime.Size = New System.Drawing.Size(200, 20)
        Me.DTP_StartTime.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(25, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Start Time"
        '
        'eDataTransFer
        '
        Me.eDataTransFer.Enabled = True
        Me.eDataTransFer.Location = New System.Drawing.Point(113, 14)
        Me.eDataTransFer.Name = "eDataTransFer"
        Me.eDataTransFer.OcxState = CType(resources.GetObject("eDataTransFer.OcxState"), System.Windows.Forms.AxHost.State)
        Me.eDataTransFer.Size = New System.Drawing.Size(192, 192)
        Me.eDataTransFer.TabIndex = 1
        Me.eDataTransFer.Visible = False
        '
        'Check
        '
        Me.Check.HeaderText = ""
        Me.Check.Name = "Check"
        Me.Check.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Check.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Check.Width = 30
        '
        'Id
        '
        Me.Id.DataPropertyName = "DeviceGreetingId"
        Me.Id.HeaderText = "DeviceGreetingId"
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Visible = False
        '
        'GreetingType
        '
        Me.GreetingType.DataPropertyName = "GreetingType"
        Me.GreetingType.HeaderText = "Greeting Type"
        Me.GreetingType.Name = "GreetingType"
        Me.GreetingType.ReadOnly = True
        Me.GreetingType.Width = 120
        '
        'StartTime
        '
        Me.StartTime.DataPropertyName = "StartTime"
        DataGridViewCellStyle7.Format = "dd-MMM-yyyy hh:mm tt"
        Me.StartTime.DefaultCellStyle = DataGridViewCellStyle7
        Me.StartTime.HeaderText = "Start Time"
        Me.StartTime.Name = "StartTime"
        Me.StartTime.ReadOnly = True
        Me.StartTime.Width = 130
        '
        'ValidMinutes
        '
        Me.ValidMinutes.DataPropertyName = "ValidMinutes"
        Me.ValidMinutes.HeaderText = "Valid Minutes"
        Me.ValidMinutes.Name = "ValidMinutes"
        Me.ValidMinutes.ReadOnly = True
        '
        'DeviceSName
        '
        Me.DeviceSName.DataPropertyName = "DeviceSName"
        Me.DeviceSName.HeaderText = "Device"
        Me.DeviceSName.Name = "DeviceSName"
        Me.DeviceSName.ReadOnly = True
        Me.DeviceSName.Width = 130
        '
        'Content
        '
        Me.Content.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Content.DataPropertyName = "Content"
        Me.Content.HeaderText = "Content"
        Me.Content.Name = "Content"
        Me.Content.ReadOnly = True
        '
        'frmUploadGreetingToDevice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(910, 370)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUploadGreetingToDevice"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Upload Greeting To Device"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.Dg_DeviceGreetings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.eDataTransFer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents eDataTransFer As Axzkemkeeper.AxCZKEM
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DTP_StartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk_CheckAll As System.Windows.Forms.CheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lbl_tolatSelectedEmployee As System.Windows.Forms.Label
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_AssignGreeting As System.Windows.Forms.Button
    Friend WithEvents Dg_DeviceGreetings As System.Windows.Forms.DataGridView
    Friend WithEvents lbl_TotalRecords As System.Windows.Forms.Label
    Friend WithEvents Check As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GreetingType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StartTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValidMinutes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeviceSName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Content As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
