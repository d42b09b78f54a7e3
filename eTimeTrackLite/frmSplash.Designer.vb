<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplash
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lbl_Product = New System.Windows.Forms.Label
        Me.tmr_Close = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'lbl_Product
        '
        Me.lbl_Product.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbl_Product.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_Product.Name = "lbl_Product"
        Me.lbl_Product.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tmr_Close
        '
        Me.tmr_Close.Interval = 1500
        '
        'frmSplash
        '
        Me.ClientSize = New System.Drawing.Size(400, 160)
        Me.Controls.Add(Me.lbl_Product)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSplash"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents lbl_Product As System.Windows.Forms.Label
    Friend WithEvents tmr_Close As System.Windows.Forms.Timer
End Class
