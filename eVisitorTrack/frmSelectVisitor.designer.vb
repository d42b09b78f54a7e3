<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectVisitor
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.btn_select = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_VisitorCompany = New System.Windows.Forms.TextBox()
        Me.btn_filter = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_Visitorname = New System.Windows.Forms.TextBox()
        Me.txt_eMail = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_Phone = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.dg_VisitorList = New System.Windows.Forms.DataGridView()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VisitorName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VisitorType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VisitorCompany = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VisitorPhoneNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MobileNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VisitorEmail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.dg_VisitorList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btn_close)
        Me.Panel1.Controls.Add(Me.btn_select)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 552)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(815, 42)
        Me.Panel1.TabIndex = 65
        '
        'btn_close
        '
        Me.btn_close.Location = New System.Drawing.Point(748, 7)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(54, 23)
        Me.btn_close.TabIndex = 61
        Me.btn_close.Text = "Close"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'btn_select
        '
        Me.btn_select.Location = New System.Drawing.Point(688, 7)
        Me.btn_select.Name = "btn_select"
        Me.btn_select.Size = New System.Drawing.Size(54, 23)
        Me.btn_select.TabIndex = 60
        Me.btn_select.Text = "Select"
        Me.btn_select.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(2, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(66, 13)
        Me.Label9.TabIndex = 55
        Me.Label9.Text = "Visitor Name"
        '
        'txt_VisitorCompany
        '
        Me.txt_VisitorCompany.Location = New System.Drawing.Point(235, 6)
        Me.txt_VisitorCompany.Name = "txt_VisitorCompany"
        Me.txt_VisitorCompany.Size = New System.Drawing.Size(120, 20)
        Me.txt_VisitorCompany.TabIndex = 52
        '
        'btn_filter
        '
        Me.btn_filter.Location = New System.Drawing.Point(651, 5)
        Me.btn_filter.Name = "btn_filter"
        Me.btn_filter.Size = New System.Drawing.Size(54, 23)
        Me.btn_filter.TabIndex = 53
        Me.btn_filter.Text = "Filter"
        Me.btn_filter.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(178, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 13)
        Me.Label8.TabIndex = 54
        Me.Label8.Text = "Company"
        '
        'txt_Visitorname
        '
        Me.txt_Visitorname.Location = New System.Drawing.Point(74, 6)
        Me.txt_Visitorname.Name = "txt_Visitorname"
        Me.txt_Visitorname.Size = New System.Drawing.Size(99, 20)
        Me.txt_Visitorname.TabIndex = 51
        '
        'txt_eMail
        '
        Me.txt_eMail.Location = New System.Drawing.Point(549, 6)
        Me.txt_eMail.Name = "txt_eMail"
        Me.txt_eMail.Size = New System.Drawing.Size(96, 20)
        Me.txt_eMail.TabIndex = 56
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(513, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 57
        Me.Label1.Text = "Email"
        '
        'txt_Phone
        '
        Me.txt_Phone.Location = New System.Drawing.Point(401, 5)
        Me.txt_Phone.Name = "txt_Phone"
        Me.txt_Phone.Size = New System.Drawing.Size(107, 20)
        Me.txt_Phone.TabIndex = 58
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(357, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 59
        Me.Label2.Text = "Phone"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Controls.Add(Me.txt_Phone)
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Controls.Add(Me.txt_eMail)
        Me.Panel5.Controls.Add(Me.txt_Visitorname)
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.btn_filter)
        Me.Panel5.Controls.Add(Me.txt_VisitorCompany)
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(815, 40)
        Me.Panel5.TabIndex = 67
        '
        'dg_VisitorList
        '
        Me.dg_VisitorList.AllowUserToAddRows = False
        Me.dg_VisitorList.AllowUserToDeleteRows = False
        Me.dg_VisitorList.AllowUserToResizeColumns = False
        Me.dg_VisitorList.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.dg_VisitorList.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dg_VisitorList.BackgroundColor = System.Drawing.Color.White
        Me.dg_VisitorList.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.Menu
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dg_VisitorList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dg_VisitorList.ColumnHeadersHeight = 25
        Me.dg_VisitorList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dg_VisitorList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id, Me.VisitorName, Me.VisitorType, Me.VisitorCompany, Me.VisitorPhoneNo, Me.MobileNo, Me.VisitorEmail})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg_VisitorList.DefaultCellStyle = DataGridViewCellStyle6
        Me.dg_VisitorList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg_VisitorList.EnableHeadersVisualStyles = False
        Me.dg_VisitorList.GridColor = System.Drawing.SystemColors.ControlText
        Me.dg_VisitorList.Location = New System.Drawing.Point(0, 40)
        Me.dg_VisitorList.MultiSelect = False
        Me.dg_VisitorList.Name = "dg_VisitorList"
        Me.dg_VisitorList.ReadOnly = True
        Me.dg_VisitorList.RowHeadersVisible = False
        Me.dg_VisitorList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg_VisitorList.Size = New System.Drawing.Size(815, 512)
        Me.dg_VisitorList.TabIndex = 69
        '
        'Id
        '
        Me.Id.DataPropertyName = "VisitorId"
        Me.Id.HeaderText = "VisitorId"
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Visible = False
        '
        'VisitorName
        '
        Me.VisitorName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.VisitorName.DataPropertyName = "VisitorName"
        Me.VisitorName.HeaderText = "Visitor Name"
        Me.VisitorName.Name = "VisitorName"
        Me.VisitorName.ReadOnly = True
        '
        'VisitorType
        '
        Me.VisitorType.DataPropertyName = "VisitorType"
        Me.VisitorType.HeaderText = "Visitor Type"
        Me.VisitorType.Name = "VisitorType"
        Me.VisitorType.ReadOnly = True
        '
        'VisitorCompany
        '
        Me.VisitorCompany.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.VisitorCompany.DataPropertyName = "VisitorCompany"
        Me.VisitorCompany.HeaderText = "Company"
        Me.VisitorCompany.Name = "VisitorCompany"
        Me.VisitorCompany.ReadOnly = True
        Me.VisitorCompany.Width = 150
        '
        'VisitorPhoneNo
        '
        Me.VisitorPhoneNo.DataPropertyName = "VisitorPhoneNo"
        Me.VisitorPhoneNo.HeaderText = "Phone No"
        Me.VisitorPhoneNo.Name = "VisitorPhoneNo"
        Me.VisitorPhoneNo.ReadOnly = True
        Me.VisitorPhoneNo.Width = 120
        '
        'MobileNo
        '
        Me.MobileNo.DataPropertyName = "VisitorMobileNo"
        Me.MobileNo.HeaderText = "Mobile No"
        Me.MobileNo.Name = "MobileNo"
        Me.MobileNo.ReadOnly = True
        '
        'VisitorEmail
        '
        Me.VisitorEmail.DataPropertyName = "VisitorEmail"
        Me.VisitorEmail.HeaderText = "Email"
        Me.VisitorEmail.Name = "VisitorEmail"
        Me.VisitorEmail.ReadOnly = True
        Me.VisitorEmail.Width = 200
        '
        'frmSelectVisitor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(815, 594)
        Me.Controls.Add(Me.dg_VisitorList)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelectVisitor"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Visitor"
        Me.Panel1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.dg_VisitorList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_VisitorCompany As System.Windows.Forms.TextBox
    Friend WithEvents btn_filter As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_Visitorname As System.Windows.Forms.TextBox
    Friend WithEvents txt_eMail As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_Phone As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents dg_VisitorList As System.Windows.Forms.DataGridView
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents btn_select As System.Windows.Forms.Button
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VisitorName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VisitorType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VisitorCompany As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VisitorPhoneNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MobileNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VisitorEmail As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
