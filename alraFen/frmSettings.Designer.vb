<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chk_AutoLogin = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt_DownloadInterval = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btn_Change = New System.Windows.Forms.Button
        Me.txt_filepath = New System.Windows.Forms.TextBox
        Me.chk_TextDownload = New System.Windows.Forms.CheckBox
        Me.btn_Update = New System.Windows.Forms.Button
        Me.btn_Close = New System.Windows.Forms.Button
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.lnk_SelectFormat = New System.Windows.Forms.LinkLabel
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lnk_SelectFormat)
        Me.GroupBox1.Controls.Add(Me.chk_AutoLogin)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txt_DownloadInterval)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.btn_Change)
        Me.GroupBox1.Controls.Add(Me.txt_filepath)
        Me.GroupBox1.Controls.Add(Me.chk_TextDownload)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(393, 150)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        '
        'chk_AutoLogin
        '
        Me.chk_AutoLogin.AutoSize = True
        Me.chk_AutoLogin.Location = New System.Drawing.Point(17, 117)
        Me.chk_AutoLogin.Name = "chk_AutoLogin"
        Me.chk_AutoLogin.Size = New System.Drawing.Size(162, 17)
        Me.chk_AutoLogin.TabIndex = 16
        Me.chk_AutoLogin.Text = "Auto Login && Auto Download"
        Me.chk_AutoLogin.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(245, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "(in Minutes)"
        '
        'txt_DownloadInterval
        '
        Me.txt_DownloadInterval.Location = New System.Drawing.Point(139, 13)
        Me.txt_DownloadInterval.Name = "txt_DownloadInterval"
        Me.txt_DownloadInterval.Size = New System.Drawing.Size(100, 20)
        Me.txt_DownloadInterval.TabIndex = 14
        Me.txt_DownloadInterval.Text = "10"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(119, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Download Time Interval"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 85)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Path"
        '
        'btn_Change
        '
        Me.btn_Change.Location = New System.Drawing.Point(304, 79)
        Me.btn_Change.Name = "btn_Change"
        Me.btn_Change.Size = New System.Drawing.Size(75, 24)
        Me.btn_Change.TabIndex = 11
        Me.btn_Change.Text = "Change"
        Me.btn_Change.UseVisualStyleBackColor = True
        '
        'txt_filepath
        '
        Me.txt_filepath.Enabled = False
        Me.txt_filepath.Location = New System.Drawing.Point(49, 82)
        Me.txt_filepath.Name = "txt_filepath"
        Me.txt_filepath.Size = New System.Drawing.Size(249, 20)
        Me.txt_filepath.TabIndex = 10
        '
        'chk_TextDownload
        '
        Me.chk_TextDownload.AutoSize = True
        Me.chk_TextDownload.Location = New System.Drawing.Point(17, 51)
        Me.chk_TextDownload.Name = "chk_TextDownload"
        Me.chk_TextDownload.Size = New System.Drawing.Size(249, 17)
        Me.chk_TextDownload.TabIndex = 9
        Me.chk_TextDownload.Text = "Download Logs to Text File (Parallel Download)"
        Me.chk_TextDownload.UseVisualStyleBackColor = True
        '
        'btn_Update
        '
        Me.btn_Update.Location = New System.Drawing.Point(233, 171)
        Me.btn_Update.Name = "btn_Update"
        Me.btn_Update.Size = New System.Drawing.Size(75, 24)
        Me.btn_Update.TabIndex = 16
        Me.btn_Update.Text = "Update"
        Me.btn_Update.UseVisualStyleBackColor = True
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(314, 171)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 24)
        Me.btn_Close.TabIndex = 17
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'lnk_SelectFormat
        '
        Me.lnk_SelectFormat.AutoSize = True
        Me.lnk_SelectFormat.Location = New System.Drawing.Point(272, 52)
        Me.lnk_SelectFormat.Name = "lnk_SelectFormat"
        Me.lnk_SelectFormat.Size = New System.Drawing.Size(72, 13)
        Me.lnk_SelectFormat.TabIndex = 17
        Me.lnk_SelectFormat.TabStop = True
        Me.lnk_SelectFormat.Text = "Select Format"
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(412, 204)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.btn_Update)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSettings"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_DownloadInterval As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_Change As System.Windows.Forms.Button
    Friend WithEvents txt_filepath As System.Windows.Forms.TextBox
    Friend WithEvents chk_TextDownload As System.Windows.Forms.CheckBox
    Friend WithEvents btn_Update As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents chk_AutoLogin As System.Windows.Forms.CheckBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents lnk_SelectFormat As System.Windows.Forms.LinkLabel
End Class
