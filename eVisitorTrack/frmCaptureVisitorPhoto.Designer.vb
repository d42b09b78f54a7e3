<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCaptureVisitorPhoto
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
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btn_Close = New System.Windows.Forms.Button
        Me.btn_SavePhoto = New System.Windows.Forms.Button
        Me.Btn_BrowsePhoto = New System.Windows.Forms.Button
        Me.Btn_CapturePhoto = New System.Windows.Forms.Button
        Me.btn_StartWebCam = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pcb_Photo = New System.Windows.Forms.PictureBox
        Me.ofd = New System.Windows.Forms.OpenFileDialog
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.pcb_Photo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel2.Controls.Add(Me.btn_Close)
        Me.Panel2.Controls.Add(Me.btn_SavePhoto)
        Me.Panel2.Controls.Add(Me.Btn_BrowsePhoto)
        Me.Panel2.Controls.Add(Me.Btn_CapturePhoto)
        Me.Panel2.Controls.Add(Me.btn_StartWebCam)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(215, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(118, 251)
        Me.Panel2.TabIndex = 8
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(15, 213)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(92, 22)
        Me.btn_Close.TabIndex = 10
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btn_SavePhoto
        '
        Me.btn_SavePhoto.Location = New System.Drawing.Point(15, 164)
        Me.btn_SavePhoto.Name = "btn_SavePhoto"
        Me.btn_SavePhoto.Size = New System.Drawing.Size(92, 22)
        Me.btn_SavePhoto.TabIndex = 9
        Me.btn_SavePhoto.Text = "Save"
        Me.btn_SavePhoto.UseVisualStyleBackColor = True
        '
        'Btn_BrowsePhoto
        '
        Me.Btn_BrowsePhoto.Location = New System.Drawing.Point(15, 115)
        Me.Btn_BrowsePhoto.Name = "Btn_BrowsePhoto"
        Me.Btn_BrowsePhoto.Size = New System.Drawing.Size(92, 22)
        Me.Btn_BrowsePhoto.TabIndex = 8
        Me.Btn_BrowsePhoto.Text = "Browse Photo"
        Me.Btn_BrowsePhoto.UseVisualStyleBackColor = True
        '
        'Btn_CapturePhoto
        '
        Me.Btn_CapturePhoto.Location = New System.Drawing.Point(15, 66)
        Me.Btn_CapturePhoto.Name = "Btn_CapturePhoto"
        Me.Btn_CapturePhoto.Size = New System.Drawing.Size(92, 22)
        Me.Btn_CapturePhoto.TabIndex = 7
        Me.Btn_CapturePhoto.Text = "Capture Photo"
        Me.Btn_CapturePhoto.UseVisualStyleBackColor = True
        '
        'btn_StartWebCam
        '
        Me.btn_StartWebCam.Location = New System.Drawing.Point(14, 17)
        Me.btn_StartWebCam.Name = "btn_StartWebCam"
        Me.btn_StartWebCam.Size = New System.Drawing.Size(92, 22)
        Me.btn_StartWebCam.TabIndex = 6
        Me.btn_StartWebCam.Text = "Start Web Cam"
        Me.btn_StartWebCam.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pcb_Photo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(215, 251)
        Me.Panel1.TabIndex = 9
        '
        'pcb_Photo
        '
        Me.pcb_Photo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcb_Photo.Location = New System.Drawing.Point(9, 7)
        Me.pcb_Photo.Name = "pcb_Photo"
        Me.pcb_Photo.Size = New System.Drawing.Size(197, 237)
        Me.pcb_Photo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_Photo.TabIndex = 1
        Me.pcb_Photo.TabStop = False
        '
        'ofd
        '
        Me.ofd.FileName = "Visitor Photo"
        '
        'frmCaptureVisitorPhoto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(333, 251)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCapture"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Capture Photo"
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.pcb_Photo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_SavePhoto As System.Windows.Forms.Button
    Friend WithEvents Btn_BrowsePhoto As System.Windows.Forms.Button
    Friend WithEvents Btn_CapturePhoto As System.Windows.Forms.Button
    Friend WithEvents btn_StartWebCam As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pcb_Photo As System.Windows.Forms.PictureBox
    Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog
End Class
