<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDatabaseSettings
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl_DatabasePath = New System.Windows.Forms.Label
        Me.txt_DatabasePath = New System.Windows.Forms.TextBox
        Me.btn_Browse = New System.Windows.Forms.Button
        Me.lbl_Default = New System.Windows.Forms.Label
        Me.btn_Save = New System.Windows.Forms.Button
        Me.btn_Close = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lbl_DatabasePath
        '
        Me.lbl_DatabasePath.AutoSize = True
        Me.lbl_DatabasePath.Location = New System.Drawing.Point(12, 18)
        Me.lbl_DatabasePath.Name = "lbl_DatabasePath"
        Me.lbl_DatabasePath.Text = "Database File"
        '
        'txt_DatabasePath
        '
        Me.txt_DatabasePath.Location = New System.Drawing.Point(100, 15)
        Me.txt_DatabasePath.Name = "txt_DatabasePath"
        Me.txt_DatabasePath.Size = New System.Drawing.Size(300, 20)
        Me.txt_DatabasePath.TabIndex = 0
        '
        'btn_Browse
        '
        Me.btn_Browse.Location = New System.Drawing.Point(406, 13)
        Me.btn_Browse.Name = "btn_Browse"
        Me.btn_Browse.Size = New System.Drawing.Size(75, 23)
        Me.btn_Browse.TabIndex = 1
        Me.btn_Browse.Text = "Browse"
        '
        'lbl_Default
        '
        Me.lbl_Default.AutoSize = True
        Me.lbl_Default.Location = New System.Drawing.Point(100, 42)
        Me.lbl_Default.Name = "lbl_Default"
        Me.lbl_Default.Text = "Empty: eTimeTrackLite1.mdb in the program folder."
        '
        'btn_Save
        '
        Me.btn_Save.Location = New System.Drawing.Point(325, 70)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(75, 23)
        Me.btn_Save.TabIndex = 2
        Me.btn_Save.Text = "Save"
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(406, 70)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 3
        Me.btn_Close.Text = "Close"
        '
        'frmDatabaseSettings
        '
        Me.AcceptButton = Me.btn_Save
        Me.CancelButton = Me.btn_Close
        Me.ClientSize = New System.Drawing.Size(494, 106)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbl_DatabasePath, Me.txt_DatabasePath, Me.btn_Browse, Me.lbl_Default, Me.btn_Save, Me.btn_Close})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDatabaseSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Database Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents lbl_DatabasePath As System.Windows.Forms.Label
    Friend WithEvents txt_DatabasePath As System.Windows.Forms.TextBox
    Friend WithEvents btn_Browse As System.Windows.Forms.Button
    Friend WithEvents lbl_Default As System.Windows.Forms.Label
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
End Class
