<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmViewAttendancePhoto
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
        Me.pcb_AttendancePhoto = New System.Windows.Forms.PictureBox()
        CType(Me.pcb_AttendancePhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pcb_AttendancePhoto
        '
        Me.pcb_AttendancePhoto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcb_AttendancePhoto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pcb_AttendancePhoto.InitialImage = Nothing
        Me.pcb_AttendancePhoto.Location = New System.Drawing.Point(12, 12)
        Me.pcb_AttendancePhoto.Name = "pcb_AttendancePhoto"
        Me.pcb_AttendancePhoto.Size = New System.Drawing.Size(226, 236)
        Me.pcb_AttendancePhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_AttendancePhoto.TabIndex = 47
        Me.pcb_AttendancePhoto.TabStop = False
        '
        'frmViewAttendancePhoto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(251, 257)
        Me.Controls.Add(Me.pcb_AttendancePhoto)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmViewAttendancePhoto"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Attendance Photo"
        CType(Me.pcb_AttendancePhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pcb_AttendancePhoto As System.Windows.Forms.PictureBox
End Class
