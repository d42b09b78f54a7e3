<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSupportDetails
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSupportDetails))
        Me.lnk_Edit = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_Company = New System.Windows.Forms.Label()
        Me.lbl_Address1 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.lbl_Phone = New System.Windows.Forms.Label()
        Me.lbl_Address2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lnk_Edit
        '
        Me.lnk_Edit.AutoSize = True
        Me.lnk_Edit.Location = New System.Drawing.Point(407, 232)
        Me.lnk_Edit.Name = "lnk_Edit"
        Me.lnk_Edit.Size = New System.Drawing.Size(13, 13)
        Me.lnk_Edit.TabIndex = 0
        Me.lnk_Edit.TabStop = True
        Me.lnk_Edit.Text = ".."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(102, 79)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(127, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Marketed && Supported by"
        '
        'lbl_Company
        '
        Me.lbl_Company.AutoSize = True
        Me.lbl_Company.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Company.Location = New System.Drawing.Point(103, 104)
        Me.lbl_Company.Name = "lbl_Company"
        Me.lbl_Company.Size = New System.Drawing.Size(306, 13)
        Me.lbl_Company.TabIndex = 2
        Me.lbl_Company.Text = "Company name 123456789012345678901234567890"
        '
        'lbl_Address1
        '
        Me.lbl_Address1.AutoSize = True
        Me.lbl_Address1.Location = New System.Drawing.Point(104, 128)
        Me.lbl_Address1.Name = "lbl_Address1"
        Me.lbl_Address1.Size = New System.Drawing.Size(51, 13)
        Me.lbl_Address1.TabIndex = 3
        Me.lbl_Address1.Text = "Address1"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(103, 223)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(217, 24)
        Me.LinkLabel1.TabIndex = 4
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "http://www.vendor.example"
        '
        'lbl_Phone
        '
        Me.lbl_Phone.AutoSize = True
        Me.lbl_Phone.Location = New System.Drawing.Point(104, 178)
        Me.lbl_Phone.Name = "lbl_Phone"
        Me.lbl_Phone.Size = New System.Drawing.Size(44, 13)
        Me.lbl_Phone.TabIndex = 5
        Me.lbl_Phone.Text = "Phone: "
        '
        'lbl_Address2
        '
        Me.lbl_Address2.AutoSize = True
        Me.lbl_Address2.Location = New System.Drawing.Point(104, 151)
        Me.lbl_Address2.Name = "lbl_Address2"
        Me.lbl_Address2.Size = New System.Drawing.Size(51, 13)
        Me.lbl_Address2.TabIndex = 6
        Me.lbl_Address2.Text = "Address1"
        '
        'frmSupportDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(429, 263)
        Me.Controls.Add(Me.lbl_Address2)
        Me.Controls.Add(Me.lbl_Phone)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.lbl_Address1)
        Me.Controls.Add(Me.lbl_Company)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lnk_Edit)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSupportDetails"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Support Details"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lnk_Edit As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Company As System.Windows.Forms.Label
    Friend WithEvents lbl_Address1 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents lbl_Phone As System.Windows.Forms.Label
    Friend WithEvents lbl_Address2 As System.Windows.Forms.Label
End Class
