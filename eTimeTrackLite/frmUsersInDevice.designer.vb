<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUsersInDevice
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUsersInDevice))
        Me.dgEmployeeBiometricDetails = New System.Windows.Forms.DataGridView
        Me.Check = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DeviceEmployeeCode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DeviceEmployeeName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Privilege = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CardNumber = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DevicePassword = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EmployeePassword = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DeviceFingerprint = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DeviceFingerprintId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cxtn_UserFp = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SynchronizeToDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ModifyPrivilegeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TransferToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UpdateNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.chk_AllUsers = New System.Windows.Forms.CheckBox
        Me.eDataTransfer = New Axzkemkeeper.AxCZKEM
        CType(Me.dgEmployeeBiometricDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cxtn_UserFp.SuspendLayout()
        CType(Me.eDataTransfer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgEmployeeBiometricDetails
        '
        Me.dgEmployeeBiometricDetails.AllowUserToAddRows = False
        Me.dgEmployeeBiometricDetails.AllowUserToDeleteRows = False
        Me.dgEmployeeBiometricDetails.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.dgEmployeeBiometricDetails.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgEmployeeBiometricDetails.BackgroundColor = System.Drawing.Color.White
        Me.dgEmployeeBiometricDetails.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgEmployeeBiometricDetails.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgEmployeeBiometricDetails.ColumnHeadersHeight = 25
        Me.dgEmployeeBiometricDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgEmployeeBiometricDetails.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Check, Me.DeviceEmployeeCode, Me.DeviceEmployeeName, Me.Privilege, Me.CardNumber, Me.DevicePassword, Me.EmployeePassword, Me.DeviceFingerprint, Me.DeviceFingerprintId})
        Me.dgEmployeeBiometricDetails.ContextMenuStrip = Me.cxtn_UserFp
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgEmployeeBiometricDetails.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgEmployeeBiometricDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgEmployeeBiometricDetails.EnableHeadersVisualStyles = False
        Me.dgEmployeeBiometricDetails.GridColor = System.Drawing.Color.Black
        Me.dgEmployeeBiometricDetails.Location = New System.Drawing.Point(0, 0)
        Me.dgEmployeeBiometricDetails.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.dgEmployeeBiometricDetails.MultiSelect = False
        Me.dgEmployeeBiometricDetails.Name = "dgEmployeeBiometricDetails"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgEmployeeBiometricDetails.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgEmployeeBiometricDetails.RowHeadersVisible = False
        Me.dgEmployeeBiometricDetails.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgEmployeeBiometricDetails.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgEmployeeBiometricDetails.ShowCellErrors = False
        Me.dgEmployeeBiometricDetails.ShowCellToolTips = False
        Me.dgEmployeeBiometricDetails.ShowEditingIcon = False
        Me.dgEmployeeBiometricDetails.ShowRowErrors = False
        Me.dgEmployeeBiometricDetails.Size = New System.Drawing.Size(733, 344)
        Me.dgEmployeeBiometricDetails.TabIndex = 0
        '
        'Check
        '
        Me.Check.DataPropertyName = "Check"
        Me.Check.HeaderText = ""
        Me.Check.Name = "check"
        Me.Check.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Check.Width = 30
        '
        'DeviceEmployeeCode
        '
        Me.DeviceEmployeeCode.DataPropertyName = "DeviceEmployeeCode"
        Me.DeviceEmployeeCode.HeaderText = "D.EmpCode"
        Me.DeviceEmployeeCode.Name = "DeviceEmployeeCode"
        Me.DeviceEmployeeCode.ReadOnly = True
        Me.DeviceEmployeeCode.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DeviceEmployeeCode.Width = 110
        '
        'DeviceEmployeeName
        '
        Me.DeviceEmployeeName.DataPropertyName = "DeviceEmployeeName"
        Me.DeviceEmployeeName.HeaderText = "D.Emp Name"
        Me.DeviceEmployeeName.Name = "DeviceEmployeeName"
        Me.DeviceEmployeeName.ReadOnly = True
        Me.DeviceEmployeeName.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DeviceEmployeeName.Width = 130
        '
        'Privilege
        '
        Me.Privilege.DataPropertyName = "DevicePrivilege"
        Me.Privilege.HeaderText = "D.Privilege"
        Me.Privilege.Name = "Privilege"
        Me.Privilege.ReadOnly = True
        Me.Privilege.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Privilege.Width = 90
        '
        'CardNumber
        '
        Me.CardNumber.DataPropertyName = "DeviceCardNumber"
        Me.CardNumber.HeaderText = "D.CardNumber"
        Me.CardNumber.Name = "CardNumber"
        Me.CardNumber.ReadOnly = True
        Me.CardNumber.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CardNumber.Width = 135
        '
        'DevicePassword
        '
        Me.DevicePassword.DataPropertyName = "DevicePassword"
        Me.DevicePassword.HeaderText = "D.Password"
        Me.DevicePassword.Name = "DevicePassword"
        Me.DevicePassword.ReadOnly = True
        Me.DevicePassword.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'EmployeePassword
        '
        Me.EmployeePassword.DataPropertyName = "EmployeePassword"
        Me.EmployeePassword.HeaderText = "EmployeePassword"
        Me.EmployeePassword.Name = "EmployeePassword"
        '
        'DeviceFingerprint
        '
        Me.DeviceFingerprint.DataPropertyName = "DeviceFingerprint"
        Me.DeviceFingerprint.HeaderText = "D.FingerprintsTemplate"
        Me.DeviceFingerprint.Name = "DeviceFingerprint"
        Me.DeviceFingerprint.ReadOnly = True
        Me.DeviceFingerprint.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DeviceFingerprint.Visible = False
        Me.DeviceFingerprint.Width = 110
        '
        'DeviceFingerprintId
        '
        Me.DeviceFingerprintId.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DeviceFingerprintId.DataPropertyName = "DeviceFingerprintId"
        Me.DeviceFingerprintId.HeaderText = "D.Fingerprints"
        Me.DeviceFingerprintId.Name = "DeviceFingerprintId"
        '
        'cxtn_UserFp
        '
        Me.cxtn_UserFp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SynchronizeToDatabaseToolStripMenuItem, Me.ModifyPrivilegeToolStripMenuItem, Me.DeleteToolStripMenuItem, Me.TransferToolStripMenuItem, Me.UpdateNameToolStripMenuItem})
        Me.cxtn_UserFp.Name = "cxtn_UserFp"
        Me.cxtn_UserFp.Size = New System.Drawing.Size(206, 114)
        '
        'SynchronizeToDatabaseToolStripMenuItem
        '
        Me.SynchronizeToDatabaseToolStripMenuItem.Name = "SynchronizeToDatabaseToolStripMenuItem"
        Me.SynchronizeToDatabaseToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.SynchronizeToDatabaseToolStripMenuItem.Text = "Synchronize to Server"
        '
        'ModifyPrivilegeToolStripMenuItem
        '
        Me.ModifyPrivilegeToolStripMenuItem.Name = "ModifyPrivilegeToolStripMenuItem"
        Me.ModifyPrivilegeToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.ModifyPrivilegeToolStripMenuItem.Text = "Modify Privilege"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'TransferToolStripMenuItem
        '
        Me.TransferToolStripMenuItem.Name = "TransferToolStripMenuItem"
        Me.TransferToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.TransferToolStripMenuItem.Text = "Transfer to Other Device"
        '
        'UpdateNameToolStripMenuItem
        '
        Me.UpdateNameToolStripMenuItem.Name = "UpdateNameToolStripMenuItem"
        Me.UpdateNameToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.UpdateNameToolStripMenuItem.Text = "Update Name"
        '
        'chk_AllUsers
        '
        Me.chk_AllUsers.AutoSize = True
        Me.chk_AllUsers.Location = New System.Drawing.Point(9, 5)
        Me.chk_AllUsers.Name = "chk_AllUsers"
        Me.chk_AllUsers.Size = New System.Drawing.Size(15, 14)
        Me.chk_AllUsers.TabIndex = 9
        Me.chk_AllUsers.UseVisualStyleBackColor = True
        '
        'eDataTransfer
        '
        Me.eDataTransfer.Enabled = True
        Me.eDataTransfer.Location = New System.Drawing.Point(248, 59)
        Me.eDataTransfer.Name = "eDataTransfer"
        Me.eDataTransfer.OcxState = CType(resources.GetObject("eDataTransfer.OcxState"), System.Windows.Forms.AxHost.State)
        Me.eDataTransfer.Size = New System.Drawing.Size(168, 171)
        Me.eDataTransfer.TabIndex = 10
        Me.eDataTransfer.Visible = False
        '
        'frmUsersInDevice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(733, 344)
        Me.Controls.Add(Me.chk_AllUsers)
        Me.Controls.Add(Me.eDataTransfer)
        Me.Controls.Add(Me.dgEmployeeBiometricDetails)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUsersInDevice"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Users In Device"
        CType(Me.dgEmployeeBiometricDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cxtn_UserFp.ResumeLayout(False)
        CType(Me.eDataTransfer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgEmployeeBiometricDetails As System.Windows.Forms.DataGridView
    Friend WithEvents chk_AllUsers As System.Windows.Forms.CheckBox
    Friend WithEvents eDataTransfer As Axzkemkeeper.AxCZKEM
    Friend WithEvents cxtn_UserFp As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SynchronizeToDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModifyPrivilegeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransferToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Check As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DeviceEmployeeCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeviceEmployeeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Privilege As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CardNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DevicePassword As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeePassword As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeviceFingerprint As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeviceFingerprintId As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
