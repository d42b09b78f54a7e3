<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDatePicker
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.dtp_LastRun = New System.Windows.Forms.DateTimePicker
        Me.btn_OK = New System.Windows.Forms.Button
        Me.btn_Cancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.dtp_LastRun.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_LastRun.CustomFormat = "yyyy-MM-dd"
        Me.dtp_LastRun.Location = New System.Drawing.Point(12, 12)
        Me.dtp_LastRun.Name = "dtp_LastRun"
        Me.dtp_LastRun.Size = New System.Drawing.Size(160, 20)
        Me.dtp_LastRun.TabIndex = 0
        Me.btn_OK.Location = New System.Drawing.Point(12, 42)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.Size = New System.Drawing.Size(75, 23)
        Me.btn_OK.TabIndex = 1
        Me.btn_OK.Text = "OK"
        Me.btn_Cancel.Location = New System.Drawing.Point(97, 42)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(75, 23)
        Me.btn_Cancel.TabIndex = 2
        Me.btn_Cancel.Text = "Cancel"
        Me.AcceptButton = Me.btn_OK
        Me.CancelButton = Me.btn_Cancel
        Me.ClientSize = New System.Drawing.Size(184, 77)
        Me.Controls.Add(Me.dtp_LastRun)
        Me.Controls.Add(Me.btn_OK)
        Me.Controls.Add(Me.btn_Cancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmDatePicker"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Last Run"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents dtp_LastRun As System.Windows.Forms.DateTimePicker
    Friend WithEvents btn_OK As System.Windows.Forms.Button
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
End Class
