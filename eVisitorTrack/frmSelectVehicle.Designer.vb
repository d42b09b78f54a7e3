<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectVehicle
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
        Me.btn_Select = New System.Windows.Forms.Button()
        Me.dg_VehicleList = New System.Windows.Forms.DataGridView()
        Me.VehicleId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VehicleNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VehicleType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VehicleBrand = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VehicleModel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VehicleEdition = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VehicleOwnerName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VehicleOwnerPhoneNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.drp_VehicleType = New System.Windows.Forms.ComboBox()
        Me.txt_VehicleNumber = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btn_filter = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btn_Cancel = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.dg_VehicleList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_Select
        '
        Me.btn_Select.Location = New System.Drawing.Point(708, 12)
        Me.btn_Select.Name = "btn_Select"
        Me.btn_Select.Size = New System.Drawing.Size(54, 23)
        Me.btn_Select.TabIndex = 54
        Me.btn_Select.Text = "Select"
        Me.btn_Select.UseVisualStyleBackColor = True
        '
        'dg_VehicleList
        '
        Me.dg_VehicleList.AllowUserToAddRows = False
        Me.dg_VehicleList.AllowUserToDeleteRows = False
        Me.dg_VehicleList.AllowUserToResizeColumns = False
        Me.dg_VehicleList.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.dg_VehicleList.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dg_VehicleList.BackgroundColor = System.Drawing.Color.White
        Me.dg_VehicleList.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.Menu
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dg_VehicleList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dg_VehicleList.ColumnHeadersHeight = 25
        Me.dg_VehicleList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dg_VehicleList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.VehicleId, Me.VehicleNumber, Me.VehicleType, Me.VehicleBrand, Me.VehicleModel, Me.VehicleEdition, Me.VehicleOwnerName, Me.VehicleOwnerPhoneNumber})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg_VehicleList.DefaultCellStyle = DataGridViewCellStyle3
        Me.dg_VehicleList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg_VehicleList.EnableHeadersVisualStyles = False
        Me.dg_VehicleList.GridColor = System.Drawing.SystemColors.ControlText
        Me.dg_VehicleList.Location = New System.Drawing.Point(0, 40)
        Me.dg_VehicleList.MultiSelect = False
        Me.dg_VehicleList.Name = "dg_VehicleList"
        Me.dg_VehicleList.ReadOnly = True
        Me.dg_VehicleList.RowHeadersVisible = False
        Me.dg_VehicleList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg_VehicleList.Size = New System.Drawing.Size(827, 360)
        Me.dg_VehicleList.TabIndex = 60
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
        Me.VehicleNumber.Width = 150
        '
        'VehicleType
        '
        Me.VehicleType.DataPropertyName = "VehicleType"
        Me.VehicleType.HeaderText = "Vehicle Type"
        Me.VehicleType.Name = "VehicleType"
        Me.VehicleType.ReadOnly = True
        '
        'VehicleBrand
        '
        Me.VehicleBrand.DataPropertyName = "VehicleBrand"
        Me.VehicleBrand.HeaderText = "Brand"
        Me.VehicleBrand.Name = "VehicleBrand"
        Me.VehicleBrand.ReadOnly = True
        '
        'VehicleModel
        '
        Me.VehicleModel.DataPropertyName = "VehicleModel"
        Me.VehicleModel.HeaderText = "Model"
        Me.VehicleModel.Name = "VehicleModel"
        Me.VehicleModel.ReadOnly = True
        '
        'VehicleEdition
        '
        Me.VehicleEdition.DataPropertyName = "VehicleEdition"
        Me.VehicleEdition.HeaderText = "Edition"
        Me.VehicleEdition.Name = "VehicleEdition"
        Me.VehicleEdition.ReadOnly = True
        '
        'VehicleOwnerName
        '
        Me.VehicleOwnerName.DataPropertyName = "VehicleOwnerName"
        Me.VehicleOwnerName.HeaderText = "Owner Name"
        Me.VehicleOwnerName.Name = "VehicleOwnerName"
        Me.VehicleOwnerName.ReadOnly = True
        Me.VehicleOwnerName.Width = 150
        '
        'VehicleOwnerPhoneNumber
        '
        Me.VehicleOwnerPhoneNumber.DataPropertyName = "VehicleOwnerPhoneNumber"
        Me.VehicleOwnerPhoneNumber.HeaderText = "Owner Phone No"
        Me.VehicleOwnerPhoneNumber.Name = "VehicleOwnerPhoneNumber"
        Me.VehicleOwnerPhoneNumber.ReadOnly = True
        Me.VehicleOwnerPhoneNumber.Width = 150
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.drp_VehicleType)
        Me.Panel5.Controls.Add(Me.txt_VehicleNumber)
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.btn_filter)
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(827, 40)
        Me.Panel5.TabIndex = 58
        '
        'drp_VehicleType
        '
        Me.drp_VehicleType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_VehicleType.FormattingEnabled = True
        Me.drp_VehicleType.Location = New System.Drawing.Point(254, 7)
        Me.drp_VehicleType.Name = "drp_VehicleType"
        Me.drp_VehicleType.Size = New System.Drawing.Size(111, 21)
        Me.drp_VehicleType.TabIndex = 56
        '
        'txt_VehicleNumber
        '
        Me.txt_VehicleNumber.Location = New System.Drawing.Point(88, 8)
        Me.txt_VehicleNumber.Name = "txt_VehicleNumber"
        Me.txt_VehicleNumber.Size = New System.Drawing.Size(89, 20)
        Me.txt_VehicleNumber.TabIndex = 51
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(179, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 13)
        Me.Label8.TabIndex = 54
        Me.Label8.Text = "Vehicle Type"
        '
        'btn_filter
        '
        Me.btn_filter.Location = New System.Drawing.Point(374, 6)
        Me.btn_filter.Name = "btn_filter"
        Me.btn_filter.Size = New System.Drawing.Size(54, 23)
        Me.btn_filter.TabIndex = 53
        Me.btn_filter.Text = "Filter"
        Me.btn_filter.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(2, 11)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 13)
        Me.Label9.TabIndex = 55
        Me.Label9.Text = "Vehicle Number"
        '
        'btn_Cancel
        '
        Me.btn_Cancel.Location = New System.Drawing.Point(768, 11)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(54, 23)
        Me.btn_Cancel.TabIndex = 55
        Me.btn_Cancel.Text = "Cancel"
        Me.btn_Cancel.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btn_Cancel)
        Me.Panel1.Controls.Add(Me.btn_Select)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 400)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(827, 47)
        Me.Panel1.TabIndex = 59
        '
        'frmSelectVehicle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(827, 447)
        Me.Controls.Add(Me.dg_VehicleList)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelectVehicle"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Select Vehicle"
        CType(Me.dg_VehicleList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_Select As System.Windows.Forms.Button
    Friend WithEvents dg_VehicleList As System.Windows.Forms.DataGridView
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents txt_VehicleNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btn_filter As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents drp_VehicleType As System.Windows.Forms.ComboBox
    Friend WithEvents VehicleId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VehicleNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VehicleType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VehicleBrand As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VehicleModel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VehicleEdition As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VehicleOwnerName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VehicleOwnerPhoneNumber As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
