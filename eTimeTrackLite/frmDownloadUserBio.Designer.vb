<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDownloadUserBio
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
        Me.dg_DeviceUsers = New System.Windows.Forms.DataGridView()
        Me.check = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DeviceEmployeeCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Privilege = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CardNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.chk_All = New System.Windows.Forms.CheckBox()
        Me.lbl_TotalRecords = New System.Windows.Forms.Label()
        Me.ProgressBar_Calculate = New System.Windows.Forms.ProgressBar()
        Me.btn_Download = New System.Windows.Forms.Button()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.eDataTransfer = New Axzkemkeeper.AxCZKEM()
        CType(Me.dg_DeviceUsers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.eDataTransfer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dg_DeviceUsers
        '
        Me.dg_DeviceUsers.AllowUserToAddRows = False
        Me.dg_DeviceUsers.AllowUserToDeleteRows = False
        Me.dg_DeviceUsers.AllowUserToResizeRows = False
        Me.dg_DeviceUsers.BackgroundColor = System.Drawing.Color.White
        Me.dg_DeviceUsers.ColumnHeadersHeight = 25
        Me.dg_DeviceUsers.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.check, Me.DeviceEmployeeCode, Me.EmployeeName, Me.Privilege, Me.CardNumber})
        Me.dg_DeviceUsers.Location = New System.Drawing.Point(8, 32)
        Me.dg_DeviceUsers.Name = "dg_DeviceUsers"
        Me.dg_DeviceUsers.RowHeadersVisible = False
        Me.dg_DeviceUsers.Size = New System.Drawing.Size(480, 260)
        Me.dg_DeviceUsers.TabIndex = 1
        '
        'check
        '
        Me.check.HeaderText = ""
        Me.check.Name = "check"
        Me.check.Width = 30
        '
        'DeviceEmployeeCode
        '
        Me.DeviceEmployeeCode.HeaderText = "User Id"
        Me.DeviceEmployeeCode.Name = "DeviceEmployeeCode"
        Me.DeviceEmployeeCode.ReadOnly = True
        Me.DeviceEmployeeCode.Width = 90
        '
        'EmployeeName
        '
        Me.EmployeeName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.EmployeeName.HeaderText = "Name"
        Me.EmployeeName.Name = "EmployeeName"
        Me.EmployeeName.ReadOnly = True
        '
        'Privilege
        '
        Me.Privilege.HeaderText = "Privilege"
        Me.Privilege.Name = "Privilege"
        Me.Privilege.ReadOnly = True
        Me.Privilege.Width = 70
        '
        'CardNumber
        '
        Me.CardNumber.HeaderText = "Card Number"
        Me.CardNumber.Name = "CardNumber"
        Me.CardNumber.ReadOnly = True
        Me.CardNumber.Width = 100
        '
        'chk_All
        '
        Me.chk_All.AutoSize = True
        Me.chk_All.Checked = True
        Me.chk_All.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_All.Location = New System.Drawing.Point(10, 9)
        Me.chk_All.Name = "chk_All"
        Me.chk_All.Size = New System.Drawing.Size(70, 17)
        Me.chk_All.TabIndex = 0
        Me.chk_All.Text = "Select All"
        Me.chk_All.UseVisualStyleBackColor = True
        '
        'lbl_TotalRecords
        '
        Me.lbl_TotalRecords.AutoSize = True
        Me.lbl_TotalRecords.Location = New System.Drawing.Point(360, 10)
        Me.lbl_TotalRecords.Name = "lbl_TotalRecords"
        Me.lbl_TotalRecords.Text = "Total Records :  0"
        '
        'ProgressBar_Calculate
        '
        Me.ProgressBar_Calculate.Location = New System.Drawing.Point(8, 300)
        Me.ProgressBar_Calculate.Name = "ProgressBar_Calculate"
        Me.ProgressBar_Calculate.Size = New System.Drawing.Size(250, 23)
        Me.ProgressBar_Calculate.TabIndex = 4
        '
        'btn_Download
        '
        Me.btn_Download.Location = New System.Drawing.Point(292, 300)
        Me.btn_Download.Name = "btn_Download"
        Me.btn_Download.Size = New System.Drawing.Size(115, 23)
        Me.btn_Download.TabIndex = 2
        Me.btn_Download.Text = "Download to DB"
        Me.btn_Download.UseVisualStyleBackColor = True
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(413, 300)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 3
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'eDataTransfer
        '
        Me.eDataTransfer.Enabled = True
        Me.eDataTransfer.Location = New System.Drawing.Point(8, 32)
        Me.eDataTransfer.Name = "eDataTransfer"
        Me.eDataTransfer.Size = New System.Drawing.Size(192, 192)
        Me.eDataTransfer.TabIndex = 5
        Me.eDataTransfer.Visible = False
        '
        'frmDownloadUserBio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(496, 330)
        Me.Controls.Add(Me.eDataTransfer)
        Me.Controls.Add(Me.dg_DeviceUsers)
        Me.Controls.Add(Me.chk_All)
        Me.Controls.Add(Me.lbl_TotalRecords)
        Me.Controls.Add(Me.ProgressBar_Calculate)
        Me.Controls.Add(Me.btn_Download)
        Me.Controls.Add(Me.btn_Close)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDownloadUserBio"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Download Users to DB"
        CType(Me.dg_DeviceUsers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.eDataTransfer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dg_DeviceUsers As System.Windows.Forms.DataGridView
    Friend WithEvents check As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DeviceEmployeeCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Privilege As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CardNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chk_All As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_TotalRecords As System.Windows.Forms.Label
    Friend WithEvents ProgressBar_Calculate As System.Windows.Forms.ProgressBar
    Friend WithEvents btn_Download As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents eDataTransfer As Axzkemkeeper.AxCZKEM
End Class
