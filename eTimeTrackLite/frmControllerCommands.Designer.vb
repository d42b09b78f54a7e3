<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmControllerCommands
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chk_ResetLinkageSettings = New System.Windows.Forms.CheckBox()
        Me.chk_ResetMultiCardCombination = New System.Windows.Forms.CheckBox()
        Me.chk_ResetFirstCard = New System.Windows.Forms.CheckBox()
        Me.chk_ResetHoliday = New System.Windows.Forms.CheckBox()
        Me.chk_ResetTimeZone = New System.Windows.Forms.CheckBox()
        Me.chk_ResetUserAuthorize = New System.Windows.Forms.CheckBox()
        Me.chk_ResetUser = New System.Windows.Forms.CheckBox()
        Me.chk_ResetTransaction = New System.Windows.Forms.CheckBox()
        Me.btn_Ok = New System.Windows.Forms.Button()
        Me.btn_Cancel = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chk_ResetLinkageSettings)
        Me.GroupBox1.Controls.Add(Me.chk_ResetMultiCardCombination)
        Me.GroupBox1.Controls.Add(Me.chk_ResetFirstCard)
        Me.GroupBox1.Controls.Add(Me.chk_ResetHoliday)
        Me.GroupBox1.Controls.Add(Me.chk_ResetTimeZone)
        Me.GroupBox1.Controls.Add(Me.chk_ResetUserAuthorize)
        Me.GroupBox1.Controls.Add(Me.chk_ResetUser)
        Me.GroupBox1.Controls.Add(Me.chk_ResetTransaction)
        Me.GroupBox1.Location = New System.Drawing.Point(6, -2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(225, 220)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'chk_ResetLinkageSettings
        '
        Me.chk_ResetLinkageSettings.AutoSize = True
        Me.chk_ResetLinkageSettings.Checked = True
        Me.chk_ResetLinkageSettings.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_ResetLinkageSettings.Location = New System.Drawing.Point(29, 189)
        Me.chk_ResetLinkageSettings.Name = "chk_ResetLinkageSettings"
        Me.chk_ResetLinkageSettings.Size = New System.Drawing.Size(139, 17)
        Me.chk_ResetLinkageSettings.TabIndex = 7
        Me.chk_ResetLinkageSettings.Text = "Reset Linkage Settings "
        Me.chk_ResetLinkageSettings.UseVisualStyleBackColor = True
        '
        'chk_ResetMultiCardCombination
        '
        Me.chk_ResetMultiCardCombination.AutoSize = True
        Me.chk_ResetMultiCardCombination.Checked = True
        Me.chk_ResetMultiCardCombination.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_ResetMultiCardCombination.Location = New System.Drawing.Point(29, 165)
        Me.chk_ResetMultiCardCombination.Name = "chk_ResetMultiCardCombination"
        Me.chk_ResetMultiCardCombination.Size = New System.Drawing.Size(165, 17)
        Me.chk_ResetMultiCardCombination.TabIndex = 6
        Me.chk_ResetMultiCardCombination.Text = "Reset Multi Card Combination"
        Me.chk_ResetMultiCardCombination.UseVisualStyleBackColor = True
        '
        'chk_ResetFirstCard
        '
        Me.chk_ResetFirstCard.AutoSize = True
        Me.chk_ResetFirstCard.Checked = True
        Me.chk_ResetFirstCard.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_ResetFirstCard.Location = New System.Drawing.Point(29, 141)
        Me.chk_ResetFirstCard.Name = "chk_ResetFirstCard"
        Me.chk_ResetFirstCard.Size = New System.Drawing.Size(104, 17)
        Me.chk_ResetFirstCard.TabIndex = 5
        Me.chk_ResetFirstCard.Text = "Reset First Card "
        Me.chk_ResetFirstCard.UseVisualStyleBackColor = True
        '
        'chk_ResetHoliday
        '
        Me.chk_ResetHoliday.AutoSize = True
        Me.chk_ResetHoliday.Checked = True
        Me.chk_ResetHoliday.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_ResetHoliday.Location = New System.Drawing.Point(29, 118)
        Me.chk_ResetHoliday.Name = "chk_ResetHoliday"
        Me.chk_ResetHoliday.Size = New System.Drawing.Size(95, 17)
        Me.chk_ResetHoliday.TabIndex = 4
        Me.chk_ResetHoliday.Text = "Reset Holiday "
        Me.chk_ResetHoliday.UseVisualStyleBackColor = True
        '
        'chk_ResetTimeZone
        '
        Me.chk_ResetTimeZone.AutoSize = True
        Me.chk_ResetTimeZone.Checked = True
        Me.chk_ResetTimeZone.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_ResetTimeZone.Location = New System.Drawing.Point(29, 93)
        Me.chk_ResetTimeZone.Name = "chk_ResetTimeZone"
        Me.chk_ResetTimeZone.Size = New System.Drawing.Size(111, 17)
        Me.chk_ResetTimeZone.TabIndex = 3
        Me.chk_ResetTimeZone.Text = "Reset Time Zone "
        Me.chk_ResetTimeZone.UseVisualStyleBackColor = True
        '
        'chk_ResetUserAuthorize
        '
        Me.chk_ResetUserAuthorize.AutoSize = True
        Me.chk_ResetUserAuthorize.Checked = True
        Me.chk_ResetUserAuthorize.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_ResetUserAuthorize.Location = New System.Drawing.Point(29, 69)
        Me.chk_ResetUserAuthorize.Name = "chk_ResetUserAuthorize"
        Me.chk_ResetUserAuthorize.Size = New System.Drawing.Size(129, 17)
        Me.chk_ResetUserAuthorize.TabIndex = 2
        Me.chk_ResetUserAuthorize.Text = "Reset User Authorize "
        Me.chk_ResetUserAuthorize.UseVisualStyleBackColor = True
        '
        'chk_ResetUser
        '
        Me.chk_ResetUser.AutoSize = True
        Me.chk_ResetUser.Checked = True
        Me.chk_ResetUser.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_ResetUser.Location = New System.Drawing.Point(29, 45)
        Me.chk_ResetUser.Name = "chk_ResetUser"
        Me.chk_ResetUser.Size = New System.Drawing.Size(79, 17)
        Me.chk_ResetUser.TabIndex = 1
        Me.chk_ResetUser.Text = "Reset User"
        Me.chk_ResetUser.UseVisualStyleBackColor = True
        '
        'chk_ResetTransaction
        '
        Me.chk_ResetTransaction.AutoSize = True
        Me.chk_ResetTransaction.Checked = True
        Me.chk_ResetTransaction.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_ResetTransaction.Location = New System.Drawing.Point(29, 21)
        Me.chk_ResetTransaction.Name = "chk_ResetTransaction"
        Me.chk_ResetTransaction.Size = New System.Drawing.Size(113, 17)
        Me.chk_ResetTransaction.TabIndex = 0
        Me.chk_ResetTransaction.Text = "Reset Transaction"
        Me.chk_ResetTransaction.UseVisualStyleBackColor = True
        '
        'btn_Ok
        '
        Me.btn_Ok.Location = New System.Drawing.Point(156, 224)
        Me.btn_Ok.Name = "btn_Ok"
        Me.btn_Ok.Size = New System.Drawing.Size(75, 24)
        Me.btn_Ok.TabIndex = 15
        Me.btn_Ok.Text = "Ok"
        Me.btn_Ok.UseVisualStyleBackColor = True
        '
        'btn_Cancel
        '
        Me.btn_Cancel.Enabled = False
        Me.btn_Cancel.Location = New System.Drawing.Point(156, 224)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(75, 24)
        Me.btn_Cancel.TabIndex = 16
        Me.btn_Cancel.Text = "Cancel"
        Me.btn_Cancel.UseVisualStyleBackColor = True
        Me.btn_Cancel.Visible = False
        '
        'frmControllerCommands
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(237, 254)
        Me.Controls.Add(Me.btn_Ok)
        Me.Controls.Add(Me.btn_Cancel)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmControllerCommands"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Controller Commands"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chk_ResetLinkageSettings As System.Windows.Forms.CheckBox
    Friend WithEvents chk_ResetMultiCardCombination As System.Windows.Forms.CheckBox
    Friend WithEvents chk_ResetFirstCard As System.Windows.Forms.CheckBox
    Friend WithEvents chk_ResetHoliday As System.Windows.Forms.CheckBox
    Friend WithEvents chk_ResetTimeZone As System.Windows.Forms.CheckBox
    Friend WithEvents chk_ResetUserAuthorize As System.Windows.Forms.CheckBox
    Friend WithEvents chk_ResetUser As System.Windows.Forms.CheckBox
    Friend WithEvents chk_ResetTransaction As System.Windows.Forms.CheckBox
    Friend WithEvents btn_Ok As System.Windows.Forms.Button
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
End Class
