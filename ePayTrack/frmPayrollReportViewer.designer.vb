<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPayrollReportViewer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPayrollReportViewer))
        Me.lblProgressMessage = New System.Windows.Forms.Label
        Me.PctBox = New System.Windows.Forms.PictureBox
        CType(Me.PctBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblProgressMessage
        '
        Me.lblProgressMessage.AutoSize = True
        Me.lblProgressMessage.Location = New System.Drawing.Point(-3, 249)
        Me.lblProgressMessage.Name = "lblProgressMessage"
        Me.lblProgressMessage.Size = New System.Drawing.Size(160, 13)
        Me.lblProgressMessage.TabIndex = 30
        Me.lblProgressMessage.Text = "Generating Report... Please wait"
        '
        'PctBox
        '
        Me.PctBox.ErrorImage = CType(resources.GetObject("PctBox.ErrorImage"), System.Drawing.Image)
        Me.PctBox.Image = CType(resources.GetObject("PctBox.Image"), System.Drawing.Image)
        Me.PctBox.InitialImage = CType(resources.GetObject("PctBox.InitialImage"), System.Drawing.Image)
        Me.PctBox.Location = New System.Drawing.Point(-10, 2)
        Me.PctBox.Name = "PctBox"
        Me.PctBox.Size = New System.Drawing.Size(313, 244)
        Me.PctBox.TabIndex = 31
        Me.PctBox.TabStop = False
        '
        'frmPayrollReportViewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.lblProgressMessage)
        Me.Controls.Add(Me.PctBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPayrollReportViewer"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PctBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblProgressMessage As System.Windows.Forms.Label
    Friend WithEvents PctBox As System.Windows.Forms.PictureBox
End Class
