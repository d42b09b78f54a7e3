<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChangePassword
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl_OldPassword = New System.Windows.Forms.Label
        Me.lbl_NewPassword = New System.Windows.Forms.Label
        Me.lbl_ConfirmPassword = New System.Windows.Forms.Label
        Me.txt_OldPassword = New System.Windows.Forms.TextBox
        Me.txt_NewPassword = New System.Windows.Forms.TextBox
        Me.txt_ConfirmPassword = New System.Windows.Forms.TextBox
        Me.btn_Save = New System.Windows.Forms.Button
        Me.btn_Close = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lbl_OldPassword
        '
        Me.lbl_OldPassword.AutoSize = True
        Me.lbl_OldPassword.Location = New System.Drawing.Point(12, 18)
        Me.lbl_OldPassword.Name = "lbl_OldPassword"
        Me.lbl_OldPassword.Text = "Old Password"
        '
        'lbl_NewPassword
        '
        Me.lbl_NewPassword.AutoSize = True
        Me.lbl_NewPassword.Location = New System.Drawing.Point(12, 48)
        Me.lbl_NewPassword.Name = "lbl_NewPassword"
        Me.lbl_NewPassword.Text = "New Password"
        '
        'lbl_ConfirmPassword
        '
        Me.lbl_ConfirmPassword.AutoSize = True
        Me.lbl_ConfirmPassword.Location = New System.Drawing.Point(12, 78)
        Me.lbl_ConfirmPassword.Name = "lbl_ConfirmPassword"
        Me.lbl_ConfirmPassword.Text = "Confirm Password"
        '
        'txt_OldPassword
        '
        Me.txt_OldPassword.Location = New System.Drawing.Point(130, 15)
        Me.txt_OldPassword.Name = "txt_OldPassword"
        Me.txt_OldPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_OldPassword.Size = New System.Drawing.Size(160, 20)
        Me.txt_OldPassword.TabIndex = 0
        '
        'txt_NewPassword
        '
        Me.txt_NewPassword.Location = New System.Drawing.Point(130, 45)
        Me.txt_NewPassword.Name = "txt_NewPassword"
        Me.txt_NewPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_NewPassword.Size = New System.Drawing.Size(160, 20)
        Me.txt_NewPassword.TabIndex = 1
        '
        'txt_ConfirmPassword
        '
        Me.txt_ConfirmPassword.Location = New System.Drawing.Point(130, 75)
        Me.txt_ConfirmPassword.Name = "txt_ConfirmPassword"
        Me.txt_ConfirmPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_ConfirmPassword.Size = New System.Drawing.Size(160, 20)
        Me.txt_ConfirmPassword.TabIndex = 2
        '
        'btn_Save
        '
        Me.btn_Save.Location = New System.Drawing.Point(130, 110)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(75, 23)
        Me.btn_Save.TabIndex = 3
        Me.btn_Save.Text = "Save"
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(215, 110)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 4
        Me.btn_Close.Text = "Close"
        '
        'frmChangePassword
        '
        Me.AcceptButton = Me.btn_Save
        Me.CancelButton = Me.btn_Close
        Me.ClientSize = New System.Drawing.Size(310, 148)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbl_OldPassword, Me.lbl_NewPassword, Me.lbl_ConfirmPassword, Me.txt_OldPassword, Me.txt_NewPassword, Me.txt_ConfirmPassword, Me.btn_Save, Me.btn_Close})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmChangePassword"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Change Password"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents lbl_OldPassword As System.Windows.Forms.Label
    Friend WithEvents lbl_NewPassword As System.Windows.Forms.Label
    Friend WithEvents lbl_ConfirmPassword As System.Windows.Forms.Label
    Friend WithEvents txt_OldPassword As System.Windows.Forms.TextBox
    Friend WithEvents txt_NewPassword As System.Windows.Forms.TextBox
    Friend WithEvents txt_ConfirmPassword As System.Windows.Forms.TextBox
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
End Class
