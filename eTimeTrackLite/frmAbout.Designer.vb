<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_SoftwareVersion = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbl_LicenseKey = New System.Windows.Forms.Label()
        Me.lnk_GetLicenseKey = New System.Windows.Forms.LinkLabel()
        Me.lnk_LiecenceURL = New System.Windows.Forms.LinkLabel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbl_NoofDevice = New System.Windows.Forms.Label()
        Me.lbl_Noofemployee = New System.Windows.Forms.Label()
        Me.lbl_ActivationCode = New System.Windows.Forms.TextBox()
        Me.lbl_NoOfVisitors = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label1.Font = New System.Drawing.Font("Arial", 7.75!)
        Me.Label1.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label1.Location = New System.Drawing.Point(0, 212)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6, 10, 3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Label1.Size = New System.Drawing.Size(449, 56)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'lbl_SoftwareVersion
        '
        Me.lbl_SoftwareVersion.AutoSize = True
        Me.lbl_SoftwareVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_SoftwareVersion.Location = New System.Drawing.Point(170, 89)
        Me.lbl_SoftwareVersion.Name = "lbl_SoftwareVersion"
        Me.lbl_SoftwareVersion.Size = New System.Drawing.Size(103, 13)
        Me.lbl_SoftwareVersion.TabIndex = 20
        Me.lbl_SoftwareVersion.Text = "Software Version"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(123, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 13)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Version:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(83, 122)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 13)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "Activation Code:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(99, 157)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(68, 13)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "License Key:"
        '
        'lbl_LicenseKey
        '
        Me.lbl_LicenseKey.AutoSize = True
        Me.lbl_LicenseKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_LicenseKey.Location = New System.Drawing.Point(169, 157)
        Me.lbl_LicenseKey.Name = "lbl_LicenseKey"
        Me.lbl_LicenseKey.Size = New System.Drawing.Size(76, 13)
        Me.lbl_LicenseKey.TabIndex = 24
        Me.lbl_LicenseKey.Text = "License Key"
        '
        'lnk_GetLicenseKey
        '
        Me.lnk_GetLicenseKey.AutoSize = True
        Me.lnk_GetLicenseKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnk_GetLicenseKey.Location = New System.Drawing.Point(383, 47)
        Me.lnk_GetLicenseKey.Name = "lnk_GetLicenseKey"
        Me.lnk_GetLicenseKey.Size = New System.Drawing.Size(65, 13)
        Me.lnk_GetLicenseKey.TabIndex = 26
        Me.lnk_GetLicenseKey.TabStop = True
        Me.lnk_GetLicenseKey.Text = "Edit License"
        '
        'lnk_LiecenceURL
        '
        Me.lnk_LiecenceURL.AutoSize = True
        Me.lnk_LiecenceURL.Location = New System.Drawing.Point(170, 179)
        Me.lnk_LiecenceURL.Name = "lnk_LiecenceURL"
        Me.lnk_LiecenceURL.Size = New System.Drawing.Size(150, 13)
        Me.lnk_LiecenceURL.TabIndex = 27
        Me.lnk_LiecenceURL.TabStop = True
        Me.lnk_LiecenceURL.Text = "http://www.licensing.example"
        Me.lnk_LiecenceURL.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(49, 179)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(119, 13)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "Generate License URL:"
        Me.Label7.Visible = False
        '
        'lbl_NoofDevice
        '
        Me.lbl_NoofDevice.AutoSize = True
        Me.lbl_NoofDevice.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lbl_NoofDevice.Location = New System.Drawing.Point(99, 179)
        Me.lbl_NoofDevice.MaximumSize = New System.Drawing.Size(200, 0)
        Me.lbl_NoofDevice.Name = "lbl_NoofDevice"
        Me.lbl_NoofDevice.Size = New System.Drawing.Size(58, 13)
        Me.lbl_NoofDevice.TabIndex = 29
        Me.lbl_NoofDevice.Text = "Employees"
        '
        'lbl_Noofemployee
        '
        Me.lbl_Noofemployee.AutoSize = True
        Me.lbl_Noofemployee.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lbl_Noofemployee.Location = New System.Drawing.Point(217, 179)
        Me.lbl_Noofemployee.Name = "lbl_Noofemployee"
        Me.lbl_Noofemployee.Size = New System.Drawing.Size(46, 13)
        Me.lbl_Noofemployee.TabIndex = 30
        Me.lbl_Noofemployee.Text = "Devices"
        '
        'lbl_ActivationCode
        '
        Me.lbl_ActivationCode.ForeColor = System.Drawing.Color.Red
        Me.lbl_ActivationCode.Location = New System.Drawing.Point(173, 120)
        Me.lbl_ActivationCode.Name = "lbl_ActivationCode"
        Me.lbl_ActivationCode.ReadOnly = True
        Me.lbl_ActivationCode.Size = New System.Drawing.Size(167, 20)
        Me.lbl_ActivationCode.TabIndex = 31
        '
        'lbl_NoOfVisitors
        '
        Me.lbl_NoOfVisitors.AutoSize = True
        Me.lbl_NoOfVisitors.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lbl_NoOfVisitors.Location = New System.Drawing.Point(343, 179)
        Me.lbl_NoOfVisitors.Name = "lbl_NoOfVisitors"
        Me.lbl_NoOfVisitors.Size = New System.Drawing.Size(63, 13)
        Me.lbl_NoOfVisitors.TabIndex = 32
        Me.lbl_NoOfVisitors.Text = "Log records"
        '
        'frmAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(449, 268)
        Me.Controls.Add(Me.lbl_NoOfVisitors)
        Me.Controls.Add(Me.lbl_ActivationCode)
        Me.Controls.Add(Me.lbl_Noofemployee)
        Me.Controls.Add(Me.lbl_NoofDevice)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lnk_LiecenceURL)
        Me.Controls.Add(Me.lnk_GetLicenseKey)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lbl_LicenseKey)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lbl_SoftwareVersion)
        Me.Controls.Add(Me.Label1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About eTimeTrackLite"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_SoftwareVersion As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbl_LicenseKey As System.Windows.Forms.Label
    Friend WithEvents lnk_GetLicenseKey As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_LiecenceURL As System.Windows.Forms.LinkLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl_NoofDevice As System.Windows.Forms.Label
    Friend WithEvents lbl_Noofemployee As System.Windows.Forms.Label
    Friend WithEvents lbl_ActivationCode As System.Windows.Forms.TextBox
    Friend WithEvents lbl_NoOfVisitors As System.Windows.Forms.Label
End Class
