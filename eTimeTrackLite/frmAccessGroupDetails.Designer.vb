<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAccessGroupDetails
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chklst_Doors = New System.Windows.Forms.CheckedListBox()
        Me.drp_TimeZone = New System.Windows.Forms.ComboBox()
        Me.txt_Description = New System.Windows.Forms.TextBox()
        Me.txt_AccessGroupName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Dg_AccessGroupMembers = New System.Windows.Forms.DataGridView()
        Me.EmployeeId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CardNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeCodeInDevice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ctxmn_AccessGroup = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_SelectEmployee = New System.Windows.Forms.Button()
        Me.lbl_TotalRecords = New System.Windows.Forms.Label()
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.btn_Cancel = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Dg_AccessGroupMembers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ctxmn_AccessGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chklst_Doors)
        Me.GroupBox1.Controls.Add(Me.drp_TimeZone)
        Me.GroupBox1.Controls.Add(Me.txt_Description)
        Me.GroupBox1.Controls.Add(Me.txt_AccessGroupName)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(4, -2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(560, 150)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'chklst_Doors
        '
        Me.chklst_Doors.CheckOnClick = True
        Me.chklst_Doors.FormattingEnabled = True
        Me.chklst_Doors.Location = New System.Drawing.Point(350, 24)
        Me.chklst_Doors.Name = "chklst_Doors"
        Me.chklst_Doors.Size = New System.Drawing.Size(200, 109)
        Me.chklst_Doors.TabIndex = 4
        '
        'drp_TimeZone
        '
        Me.drp_TimeZone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_TimeZone.FormattingEnabled = True
        Me.drp_TimeZone.Location = New System.Drawing.Point(80, 58)
        Me.drp_TimeZone.Name = "drp_TimeZone"
        Me.drp_TimeZone.Size = New System.Drawing.Size(200, 21)
        Me.drp_TimeZone.TabIndex = 2
        '
        'txt_Description
        '
        Me.txt_Description.Location = New System.Drawing.Point(80, 92)
        Me.txt_Description.Multiline = True
        Me.txt_Description.Name = "txt_Description"
        Me.txt_Description.Size = New System.Drawing.Size(220, 45)
        Me.txt_Description.TabIndex = 3
        '
        'txt_AccessGroupName
        '
        Me.txt_AccessGroupName.Location = New System.Drawing.Point(80, 24)
        Me.txt_AccessGroupName.Name = "txt_AccessGroupName"
        Me.txt_AccessGroupName.Size = New System.Drawing.Size(220, 20)
        Me.txt_AccessGroupName.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(308, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Doors"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 95)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Description"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Time Zone"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(36, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Name"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Dg_AccessGroupMembers)
        Me.GroupBox2.Controls.Add(Me.btn_SelectEmployee)
        Me.GroupBox2.Controls.Add(Me.lbl_TotalRecords)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 150)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(560, 230)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Members"
        '
        'Dg_AccessGroupMembers
        '
        Me.Dg_AccessGroupMembers.AllowUserToAddRows = False
        Me.Dg_AccessGroupMembers.AllowUserToDeleteRows = False
        Me.Dg_AccessGroupMembers.AllowUserToResizeRows = False
        Me.Dg_AccessGroupMembers.BackgroundColor = System.Drawing.Color.White
        Me.Dg_AccessGroupMembers.ColumnHeadersHeight = 25
        Me.Dg_AccessGroupMembers.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.EmployeeId, Me.EmployeeCode, Me.EmployeeName, Me.CardNumber, Me.EmployeeCodeInDevice})
        Me.Dg_AccessGroupMembers.ContextMenuStrip = Me.Ctxmn_AccessGroup
        Me.Dg_AccessGroupMembers.Location = New System.Drawing.Point(8, 48)
        Me.Dg_AccessGroupMembers.MultiSelect = False
        Me.Dg_AccessGroupMembers.Name = "Dg_AccessGroupMembers"
        Me.Dg_AccessGroupMembers.ReadOnly = True
        Me.Dg_AccessGroupMembers.RowHeadersVisible = False
        Me.Dg_AccessGroupMembers.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dg_AccessGroupMembers.Size = New System.Drawing.Size(544, 172)
        Me.Dg_AccessGroupMembers.TabIndex = 7
        '
        'EmployeeId
        '
        Me.EmployeeId.DataPropertyName = "EmployeeId"
        Me.EmployeeId.HeaderText = "EmployeeId"
        Me.EmployeeId.Name = "EmployeeId"
        Me.EmployeeId.ReadOnly = True
        Me.EmployeeId.Visible = False
        '
        'EmployeeCode
        '
        Me.EmployeeCode.DataPropertyName = "EmployeeCode"
        Me.EmployeeCode.HeaderText = "Employee Code"
        Me.EmployeeCode.Name = "EmployeeCode"
        Me.EmployeeCode.ReadOnly = True
        Me.EmployeeCode.Width = 100
        '
        'EmployeeName
        '
        Me.EmployeeName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.EmployeeName.DataPropertyName = "EmployeeName"
        Me.EmployeeName.HeaderText = "Employee Name"
        Me.EmployeeName.Name = "EmployeeName"
        Me.EmployeeName.ReadOnly = True
        '
        'CardNumber
        '
        Me.CardNumber.DataPropertyName = "EmployeeRFIDNumber"
        Me.CardNumber.HeaderText = "Card Number"
        Me.CardNumber.Name = "CardNumber"
        Me.CardNumber.ReadOnly = True
        Me.CardNumber.Width = 100
        '
        'EmployeeCodeInDevice
        '
        Me.EmployeeCodeInDevice.DataPropertyName = "EmployeeCodeInDevice"
        Me.EmployeeCodeInDevice.HeaderText = "Device Code"
        Me.EmployeeCodeInDevice.Name = "EmployeeCodeInDevice"
        Me.EmployeeCodeInDevice.ReadOnly = True
        Me.EmployeeCodeInDevice.Width = 90
        '
        'Ctxmn_AccessGroup
        '
        Me.Ctxmn_AccessGroup.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteToolStripMenuItem})
        Me.Ctxmn_AccessGroup.Name = "Ctxmn_AccessGroup"
        Me.Ctxmn_AccessGroup.Size = New System.Drawing.Size(108, 26)
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'btn_SelectEmployee
        '
        Me.btn_SelectEmployee.Location = New System.Drawing.Point(8, 19)
        Me.btn_SelectEmployee.Name = "btn_SelectEmployee"
        Me.btn_SelectEmployee.Size = New System.Drawing.Size(110, 23)
        Me.btn_SelectEmployee.TabIndex = 6
        Me.btn_SelectEmployee.Text = "Select Employees"
        Me.btn_SelectEmployee.UseVisualStyleBackColor = True
        '
        'lbl_TotalRecords
        '
        Me.lbl_TotalRecords.AutoSize = True
        Me.lbl_TotalRecords.Location = New System.Drawing.Point(420, 24)
        Me.lbl_TotalRecords.Name = "lbl_TotalRecords"
        Me.lbl_TotalRecords.Text = "Total Records :  0"
        '
        'btn_Save
        '
        Me.btn_Save.Location = New System.Drawing.Point(408, 386)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(75, 23)
        Me.btn_Save.TabIndex = 8
        Me.btn_Save.Text = "Add"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'btn_Cancel
        '
        Me.btn_Cancel.Location = New System.Drawing.Point(489, 386)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(75, 23)
        Me.btn_Cancel.TabIndex = 9
        Me.btn_Cancel.Text = "Close"
        Me.btn_Cancel.UseVisualStyleBackColor = True
        '
        'frmAccessGroupDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(568, 414)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.btn_Cancel)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAccessGroupDetails"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Access Group Details"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.Dg_AccessGroupMembers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ctxmn_AccessGroup.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chklst_Doors As System.Windows.Forms.CheckedListBox
    Friend WithEvents drp_TimeZone As System.Windows.Forms.ComboBox
    Friend WithEvents txt_Description As System.Windows.Forms.TextBox
    Friend WithEvents txt_AccessGroupName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Dg_AccessGroupMembers As System.Windows.Forms.DataGridView
    Friend WithEvents EmployeeId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CardNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeCodeInDevice As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ctxmn_AccessGroup As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_SelectEmployee As System.Windows.Forms.Button
    Friend WithEvents lbl_TotalRecords As System.Windows.Forms.Label
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
End Class
