<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportEmployeeLeaves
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
        Me.lbl_DisplayError = New System.Windows.Forms.LinkLabel()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.Progressbar_ImportEmployee = New System.Windows.Forms.ToolStripProgressBar()
        Me.lbl_percantage = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lnklbl_FileFormat = New System.Windows.Forms.LinkLabel()
        Me.OFD = New System.Windows.Forms.OpenFileDialog()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btn_Import = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btn_Browse = New System.Windows.Forms.Button()
        Me.txt_Path = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DeviceActivationCodeWebService1 = New eTimeTrackLiteLibrary.DeviceActivationReference.DeviceActivationCodeWebService()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_DisplayError
        '
        Me.lbl_DisplayError.AutoSize = True
        Me.lbl_DisplayError.Location = New System.Drawing.Point(185, 112)
        Me.lbl_DisplayError.Name = "lbl_DisplayError"
        Me.lbl_DisplayError.Size = New System.Drawing.Size(66, 13)
        Me.lbl_DisplayError.TabIndex = 14
        Me.lbl_DisplayError.TabStop = True
        Me.lbl_DisplayError.Text = "Display Error"
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(347, 107)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(64, 23)
        Me.btn_Close.TabIndex = 13
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Progressbar_ImportEmployee, Me.lbl_percantage})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 141)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(419, 22)
        Me.StatusStrip1.TabIndex = 15
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Progressbar_ImportEmployee
        '
        Me.Progressbar_ImportEmployee.Name = "Progressbar_ImportEmployee"
        Me.Progressbar_ImportEmployee.Size = New System.Drawing.Size(100, 16)
        '
        'lbl_percantage
        '
        Me.lbl_percantage.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_percantage.Name = "lbl_percantage"
        Me.lbl_percantage.Size = New System.Drawing.Size(23, 17)
        Me.lbl_percantage.Text = "0%"
        '
        'lnklbl_FileFormat
        '
        Me.lnklbl_FileFormat.AutoSize = True
        Me.lnklbl_FileFormat.Location = New System.Drawing.Point(116, 25)
        Me.lnklbl_FileFormat.Name = "lnklbl_FileFormat"
        Me.lnklbl_FileFormat.Size = New System.Drawing.Size(58, 13)
        Me.lnklbl_FileFormat.TabIndex = 4
        Me.lnklbl_FileFormat.TabStop = True
        Me.lnklbl_FileFormat.Text = "File Format"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Example File format"
        '
        'btn_Import
        '
        Me.btn_Import.Location = New System.Drawing.Point(271, 107)
        Me.btn_Import.Name = "btn_Import"
        Me.btn_Import.Size = New System.Drawing.Size(64, 23)
        Me.btn_Import.TabIndex = 12
        Me.btn_Import.Text = "Import"
        Me.btn_Import.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lnklbl_FileFormat)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.btn_Browse)
        Me.GroupBox1.Controls.Add(Me.txt_Path)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(4, -1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(407, 95)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        '
        'btn_Browse
        '
        Me.btn_Browse.Location = New System.Drawing.Point(331, 51)
        Me.btn_Browse.Name = "btn_Browse"
        Me.btn_Browse.Size = New System.Drawing.Size(70, 23)
        Me.btn_Browse.TabIndex = 2
        Me.btn_Browse.Text = "Browse"
        Me.btn_Browse.UseVisualStyleBackColor = True
        '
        'txt_Path
        '
        Me.txt_Path.Enabled = False
        Me.txt_Path.Location = New System.Drawing.Point(48, 53)
        Me.txt_Path.Name = "txt_Path"
        Me.txt_Path.Size = New System.Drawing.Size(283, 20)
        Me.txt_Path.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Path"
        '
        'DeviceActivationCodeWebService1
        '
        Me.DeviceActivationCodeWebService1.Credentials = Nothing
        Me.DeviceActivationCodeWebService1.Url = "http://devices.example/DeviceActivationCodeWebService.asmx"
        Me.DeviceActivationCodeWebService1.UseDefaultCredentials = False
        '
        'frmImportEmployeeLeaves
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(419, 163)
        Me.Controls.Add(Me.lbl_DisplayError)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.btn_Import)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmImportEmployeeLeaves"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import Employee Leaves"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_DisplayError As System.Windows.Forms.LinkLabel
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Progressbar_ImportEmployee As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents lbl_percantage As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lnklbl_FileFormat As System.Windows.Forms.LinkLabel
    Friend WithEvents OFD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_Import As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Browse As System.Windows.Forms.Button
    Friend WithEvents txt_Path As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DeviceActivationCodeWebService1 As eTimeTrackLiteLibrary.DeviceActivationReference.DeviceActivationCodeWebService
End Class
