<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogin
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogin))
        Me.lnk_DatabaseSettings = New System.Windows.Forms.LinkLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.btn_Login = New System.Windows.Forms.Button()
        Me.txt_password = New System.Windows.Forms.TextBox()
        Me.txt_LoginName = New System.Windows.Forms.TextBox()
        Me.PasswordLabel = New System.Windows.Forms.Label()
        Me.UsernameLabel = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.pic_visitor = New System.Windows.Forms.PictureBox()
        Me.pcb_PayTrack = New System.Windows.Forms.PictureBox()
        Me.lbl_Error = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_visitor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcb_PayTrack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lnk_DatabaseSettings
        '
        Me.lnk_DatabaseSettings.AutoSize = True
        Me.lnk_DatabaseSettings.Location = New System.Drawing.Point(345, 184)
        Me.lnk_DatabaseSettings.Name = "lnk_DatabaseSettings"
        Me.lnk_DatabaseSettings.Size = New System.Drawing.Size(89, 13)
        Me.lnk_DatabaseSettings.TabIndex = 5
        Me.lnk_DatabaseSettings.TabStop = True
        Me.lnk_DatabaseSettings.Text = "Database Setting"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(96, 92)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(49, 50)
        Me.PictureBox1.TabIndex = 19
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label1.Font = New System.Drawing.Font("Arial", 7.75!)
        Me.Label1.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label1.Location = New System.Drawing.Point(0, 216)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6, 10, 3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Label1.Size = New System.Drawing.Size(453, 50)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'btn_Close
        '
        Me.btn_Close.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Close.Location = New System.Drawing.Point(371, 152)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(62, 23)
        Me.btn_Close.TabIndex = 4
        Me.btn_Close.Text = "Close"
        '
        'btn_Login
        '
        Me.btn_Login.Location = New System.Drawing.Point(303, 152)
        Me.btn_Login.Name = "btn_Login"
        Me.btn_Login.Size = New System.Drawing.Size(62, 23)
        Me.btn_Login.TabIndex = 3
        Me.btn_Login.Text = "Login"
        '
        'txt_password
        '
        Me.txt_password.Location = New System.Drawing.Point(255, 122)
        Me.txt_password.Name = "txt_password"
        Me.txt_password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_password.Size = New System.Drawing.Size(178, 20)
        Me.txt_password.TabIndex = 2
        '
        'txt_LoginName
        '
        Me.txt_LoginName.Location = New System.Drawing.Point(255, 90)
        Me.txt_LoginName.Name = "txt_LoginName"
        Me.txt_LoginName.Size = New System.Drawing.Size(178, 20)
        Me.txt_LoginName.TabIndex = 1
        '
        'PasswordLabel
        '
        Me.PasswordLabel.Location = New System.Drawing.Point(174, 121)
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.PasswordLabel.Size = New System.Drawing.Size(54, 20)
        Me.PasswordLabel.TabIndex = 14
        Me.PasswordLabel.Text = "Password"
        Me.PasswordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UsernameLabel
        '
        Me.UsernameLabel.Location = New System.Drawing.Point(174, 90)
        Me.UsernameLabel.Name = "UsernameLabel"
        Me.UsernameLabel.Size = New System.Drawing.Size(81, 21)
        Me.UsernameLabel.TabIndex = 12
        Me.UsernameLabel.Text = "Login Name"
        Me.UsernameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'pic_visitor
        '
        Me.pic_visitor.BackgroundImage = CType(resources.GetObject("pic_visitor.BackgroundImage"), System.Drawing.Image)
        Me.pic_visitor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pic_visitor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic_visitor.Location = New System.Drawing.Point(0, 0)
        Me.pic_visitor.Name = "pic_visitor"
        Me.pic_visitor.Size = New System.Drawing.Size(453, 266)
        Me.pic_visitor.TabIndex = 20
        Me.pic_visitor.TabStop = False
        '
        'pcb_PayTrack
        '
        Me.pcb_PayTrack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pcb_PayTrack.Image = CType(resources.GetObject("pcb_PayTrack.Image"), System.Drawing.Image)
        Me.pcb_PayTrack.Location = New System.Drawing.Point(0, 0)
        Me.pcb_PayTrack.Name = "pcb_PayTrack"
        Me.pcb_PayTrack.Size = New System.Drawing.Size(453, 266)
        Me.pcb_PayTrack.TabIndex = 21
        Me.pcb_PayTrack.TabStop = False
        '
        'lbl_Error
        '
        Me.lbl_Error.AutoSize = True
        Me.lbl_Error.ForeColor = System.Drawing.Color.Red
        Me.lbl_Error.Location = New System.Drawing.Point(60, 181)
        Me.lbl_Error.Name = "lbl_Error"
        Me.lbl_Error.Size = New System.Drawing.Size(0, 13)
        Me.lbl_Error.TabIndex = 23
        '
        'frmLogin
        '
        Me.AcceptButton = Me.btn_Login
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(453, 266)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl_Error)
        Me.Controls.Add(Me.lnk_DatabaseSettings)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.btn_Login)
        Me.Controls.Add(Me.txt_password)
        Me.Controls.Add(Me.txt_LoginName)
        Me.Controls.Add(Me.PasswordLabel)
        Me.Controls.Add(Me.UsernameLabel)
        Me.Controls.Add(Me.pic_visitor)
        Me.Controls.Add(Me.pcb_PayTrack)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLogin"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "torraNia eTimeTrackLite Login"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_visitor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcb_PayTrack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lnk_DatabaseSettings As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_Login As System.Windows.Forms.Button
    Friend WithEvents txt_password As System.Windows.Forms.TextBox
    Friend WithEvents txt_LoginName As System.Windows.Forms.TextBox
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents UsernameLabel As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents pic_visitor As System.Windows.Forms.PictureBox
    Friend WithEvents pcb_PayTrack As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_Error As System.Windows.Forms.Label

End Class
