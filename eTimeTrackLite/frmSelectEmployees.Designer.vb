<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectEmployees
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt_Company = New System.Windows.Forms.TextBox
        Me.txt_Employeecode = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.btn_filter = New System.Windows.Forms.Button
        Me.txt_employeeName = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btn_Cancel = New System.Windows.Forms.Button
        Me.btn_Select = New System.Windows.Forms.Button
        Me.lbl_TotalRecords = New System.Windows.Forms.Label
        Me.dg_EmployeeList = New System.Windows.Forms.DataGridView
        Me.chk_SelectAllEmployees = New System.Windows.Forms.CheckBox
        Me.Check = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EmployeeCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EmployeeCodeInDevice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EmployeeName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CompanySName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DepartmentSName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Designation = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContactNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.eMail = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EmployeeRFIDNumber = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DOJ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DOR = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dg_EmployeeList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Controls.Add(Me.txt_Company)
        Me.Panel5.Controls.Add(Me.txt_Employeecode)
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.btn_filter)
        Me.Panel5.Controls.Add(Me.txt_employeeName)
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(774, 40)
        Me.Panel5.TabIndex = 58
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(357, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 59
        Me.Label2.Text = "Company"
        '
        'txt_Company
        '
        Me.txt_Company.Location = New System.Drawing.Point(414, 8)
        Me.txt_Company.Name = "txt_Company"
        Me.txt_Company.Size = New System.Drawing.Size(128, 20)
        Me.txt_Company.TabIndex = 58
        '
        'txt_Employeecode
        '
        Me.txt_Employeecode.Location = New System.Drawing.Point(59, 8)
        Me.txt_Employeecode.Name = "txt_Employeecode"
        Me.txt_Employeecode.Size = New System.Drawing.Size(89, 20)
        Me.txt_Employeecode.TabIndex = 51
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(154, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 13)
        Me.Label8.TabIndex = 54
        Me.Label8.Text = "Emp Name"
        '
        'btn_filter
        '
        Me.btn_filter.Location = New System.Drawing.Point(687, 8)
        Me.btn_filter.Name = "btn_filter"
        Me.btn_filter.Size = New System.Drawing.Size(54, 23)
        Me.btn_filter.TabIndex = 53
        Me.btn_filter.Text = "Filter"
        Me.btn_filter.UseVisualStyleBackColor = True
        '
        'txt_employeeName
        '
        Me.txt_employeeName.Location = New System.Drawing.Point(214, 8)
        Me.txt_employeeName.Name = "txt_employeeName"
        Me.txt_employeeName.Size = New System.Drawing.Size(137, 20)
        Me.txt_employeeName.TabIndex = 52
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(2, 11)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 13)
        Me.Label9.TabIndex = 55
        Me.Label9.Text = "Emp Code"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.lbl_TotalRecords)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 415)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(774, 32)
        Me.Panel1.TabIndex = 59
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btn_Cancel)
        Me.Panel2.Controls.Add(Me.btn_Select)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(447, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(325, 30)
        Me.Panel2.TabIndex = 57
        '
        'btn_Cancel
        '
        Me.btn_Cancel.Location = New System.Drawing.Point(260, 4)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(54, 23)
        Me.btn_Cancel.TabIndex = 57
        Me.btn_Cancel.Text = "Cancel"
        Me.btn_Cancel.UseVisualStyleBackColor = True
        '
        'btn_Select
        '
        Me.btn_Select.Location = New System.Drawing.Point(200, 5)
        Me.btn_Select.Name = "btn_Select"
        Me.btn_Select.Size = New System.Drawing.Size(54, 23)
        Me.btn_Select.TabIndex = 56
        Me.btn_Select.Text = "Select"
        Me.btn_Select.UseVisualStyleBackColor = True
        '
        'lbl_TotalRecords
        '
        Me.lbl_TotalRecords.AutoSize = True
        Me.lbl_TotalRecords.Location = New System.Drawing.Point(7, 7)
        Me.lbl_TotalRecords.Name = "lbl_TotalRecords"
        Me.lbl_TotalRecords.Size = New System.Drawing.Size(0, 13)
        Me.lbl_TotalRecords.TabIndex = 56
        '
        'dg_EmployeeList
        '
        Me.dg_EmployeeList.AllowUserToAddRows = False
        Me.dg_EmployeeList.AllowUserToDeleteRows = False
        Me.dg_EmployeeList.AllowUserToResizeColumns = False
        Me.dg_EmployeeList.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.dg_EmployeeList.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dg_EmployeeList.BackgroundColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.dg_EmployeeList.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.Menu
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dg_EmployeeList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dg_EmployeeList.ColumnHeadersHeight = 25
        Me.dg_EmployeeList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dg_EmployeeList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Check, Me.Id, Me.EmployeeCode, Me.EmployeeCodeInDevice, Me.EmployeeName, Me.CompanySName, Me.DepartmentSName, Me.Designation, Me.ContactNo, Me.eMail, Me.EmployeeRFIDNumber, Me.DOJ, Me.DOR})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg_EmployeeList.DefaultCellStyle = DataGridViewCellStyle6
        Me.dg_EmployeeList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg_EmployeeList.EnableHeadersVisualStyles = False
        Me.dg_EmployeeList.GridColor = System.Drawing.SystemColors.ControlText
        Me.dg_EmployeeList.Location = New System.Drawing.Point(0, 40)
        Me.dg_EmployeeList.MultiSelect = False
        Me.dg_EmployeeList.Name = "dg_EmployeeList"
        Me.dg_EmployeeList.RowHeadersVisible = False
        Me.dg_EmployeeList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg_EmployeeList.Size = New System.Drawing.Size(774, 375)
        Me.dg_EmployeeList.TabIndex = 61
        '
        'chk_SelectAllEmployees
        '
        Me.chk_SelectAllEmployees.AutoSize = True
        Me.chk_SelectAllEmployees.Location = New System.Drawing.Point(12, 46)
        Me.chk_SelectAllEmployees.Name = "chk_SelectAllEmployees"
        Me.chk_SelectAllEmployees.Size = New System.Drawing.Size(15, 14)
        Me.chk_SelectAllEmployees.TabIndex = 62
        Me.chk_SelectAllEmployees.UseVisualStyleBackColor = True
        '
        'Check
        '
        Me.Check.DataPropertyName = "Check"
        Me.Check.HeaderText = ""
        Me.Check.Name = "check"
        Me.Check.Width = 35
        '
        'Id
        '
        Me.Id.DataPropertyName = "EmployeeId"
        Me.Id.HeaderText = "EmployeeId"
        Me.Id.Name = "Id"
        Me.Id.Visible = False
        '
        'EmployeeCode
        '
        Me.EmployeeCode.DataPropertyName = "EmployeeCode"
        Me.EmployeeCode.HeaderText = "Emp Code"
        Me.EmployeeCode.Name = "EmployeeCode"
        Me.EmployeeCode.ReadOnly = True
        Me.EmployeeCode.Width = 135
        '
        'EmployeeCodeInDevice
        '
        Me.EmployeeCodeInDevice.DataPropertyName = "EmployeeCodeInDevice"
        Me.EmployeeCodeInDevice.HeaderText = "EmployeeCodeInDevice"
        Me.EmployeeCodeInDevice.Name = "EmployeeCodeInDevice"
        Me.EmployeeCodeInDevice.Visible = False
        '
        'EmployeeName
        '
        Me.EmployeeName.DataPropertyName = "EmployeeName"
        Me.EmployeeName.HeaderText = "Emp Name"
        Me.EmployeeName.Name = "EmployeeName"
        Me.EmployeeName.ReadOnly = True
        Me.EmployeeName.Width = 165
        '
        'CompanySName
        '
        Me.CompanySName.DataPropertyName = "CompanySName"
        Me.CompanySName.HeaderText = "Company"
        Me.CompanySName.Name = "CompanySName"
        Me.CompanySName.ReadOnly = True
        Me.CompanySName.Width = 135
        '
        'DepartmentSName
        '
        Me.DepartmentSName.DataPropertyName = "DepartmentSName"
        Me.DepartmentSName.HeaderText = "Department"
        Me.DepartmentSName.Name = "DepartmentSName"
        Me.DepartmentSName.ReadOnly = True
        '
        'Designation
        '
        Me.Designation.DataPropertyName = "Designation"
        Me.Designation.HeaderText = "Designation"
        Me.Designation.Name = "Designation"
        Me.Designation.ReadOnly = True
        '
        'ContactNo
        '
        Me.ContactNo.DataPropertyName = "ContactNo"
        Me.ContactNo.HeaderText = "Contact No"
        Me.ContactNo.Name = "ContactNo"
        Me.ContactNo.ReadOnly = True
        '
        'eMail
        '
        Me.eMail.DataPropertyName = "Email"
        Me.eMail.HeaderText = "eMail"
        Me.eMail.Name = "eMail"
        Me.eMail.Visible = False
        Me.eMail.Width = 120
        '
        'EmployeeRFIDNumber
        '
        Me.EmployeeRFIDNumber.DataPropertyName = "EmployeeRFIDNumber"
        Me.EmployeeRFIDNumber.HeaderText = "EmployeeRFIDNumber"
        Me.EmployeeRFIDNumber.Name = "EmployeeRFIDNumber"
        Me.EmployeeRFIDNumber.Visible = False
        '
        'DOJ
        '
        Me.DOJ.DataPropertyName = "DOJ"
        Me.DOJ.HeaderText = "DOJ"
        Me.DOJ.Name = "DOJ"
        Me.DOJ.Visible = False
        '
        'DOR
        '
        Me.DOR.DataPropertyName = "DOR"
        Me.DOR.HeaderText = "DOR"
        Me.DOR.Name = "DOR"
        Me.DOR.Visible = False
        '
        'frmSelectEmployees
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(774, 447)
        Me.Controls.Add(Me.chk_SelectAllEmployees)
        Me.Controls.Add(Me.dg_EmployeeList)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelectEmployees"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Select Employee"
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.dg_EmployeeList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_Company As System.Windows.Forms.TextBox
    Friend WithEvents txt_Employeecode As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btn_filter As System.Windows.Forms.Button
    Friend WithEvents txt_employeeName As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl_TotalRecords As System.Windows.Forms.Label

    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents btn_Select As System.Windows.Forms.Button
    Friend WithEvents dg_EmployeeList As System.Windows.Forms.DataGridView
    Friend WithEvents chk_SelectAllEmployees As System.Windows.Forms.CheckBox
    Friend WithEvents Check As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeCodeInDevice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CompanySName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DepartmentSName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Designation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContactNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents eMail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeRFIDNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DOJ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DOR As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
