<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDisplayError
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
        Me.txt_Errormessage = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'txt_Errormessage
        '
        Me.txt_Errormessage.BackColor = System.Drawing.Color.White
        Me.txt_Errormessage.ForeColor = System.Drawing.Color.Black
        Me.txt_Errormessage.Location = New System.Drawing.Point(2, 2)
        Me.txt_Errormessage.Multiline = True
        Me.txt_Errormessage.Name = "txt_Errormessage"
        Me.txt_Errormessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_Errormessage.Size = New System.Drawing.Size(374, 193)
        Me.txt_Errormessage.TabIndex = 6
        '
        'frmDisplayError
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(378, 200)
        Me.Controls.Add(Me.txt_Errormessage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDisplayError"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Display Error"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_Errormessage As System.Windows.Forms.TextBox
End Class
