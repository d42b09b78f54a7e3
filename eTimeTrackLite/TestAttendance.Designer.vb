<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TestAttendance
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
        Me.dtp_FromDate = New System.Windows.Forms.DateTimePicker()
        Me.dtp_ToDate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btn_Generate = New System.Windows.Forms.Button()
        Me.chk_Recalculate = New System.Windows.Forms.CheckBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbl_i = New System.Windows.Forms.Label()
        Me.lbl_Time = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'dtp_FromDate
        '
        Me.dtp_FromDate.Location = New System.Drawing.Point(65, 12)
        Me.dtp_FromDate.Name = "dtp_FromDate"
        Me.dtp_FromDate.Size = New System.Drawing.Size(200, 20)
        Me.dtp_FromDate.TabIndex = 0
        Me.dtp_FromDate.Value = New Date(2010, 2, 1, 0, 0, 0, 0)
        '
        'dtp_ToDate
        '
        Me.dtp_ToDate.Location = New System.Drawing.Point(65, 61)
        Me.dtp_ToDate.Name = "dtp_ToDate"
        Me.dtp_ToDate.Size = New System.Drawing.Size(200, 20)
        Me.dtp_ToDate.TabIndex = 1
        Me.dtp_ToDate.Value = New Date(2010, 2, 1, 0, 0, 0, 0)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "From Date"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "To Date"
        '
        'btn_Generate
        '
        Me.btn_Generate.Location = New System.Drawing.Point(190, 107)
        Me.btn_Generate.Name = "btn_Generate"
        Me.btn_Generate.Size = New System.Drawing.Size(75, 23)
        Me.btn_Generate.TabIndex = 4
        Me.btn_Generate.Text = "Generate"
        Me.btn_Generate.UseVisualStyleBackColor = True
        '
        'chk_Recalculate
        '
        Me.chk_Recalculate.AutoSize = True
        Me.chk_Recalculate.Checked = True
        Me.chk_Recalculate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Recalculate.Location = New System.Drawing.Point(18, 107)
        Me.chk_Recalculate.Name = "chk_Recalculate"
        Me.chk_Recalculate.Size = New System.Drawing.Size(83, 17)
        Me.chk_Recalculate.TabIndex = 5
        Me.chk_Recalculate.Text = "Recalculate"
        Me.chk_Recalculate.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 168)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Employee Count: "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(149, 168)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Time Elapsed: "
        '
        'lbl_i
        '
        Me.lbl_i.AutoSize = True
        Me.lbl_i.Location = New System.Drawing.Point(104, 168)
        Me.lbl_i.Name = "lbl_i"
        Me.lbl_i.Size = New System.Drawing.Size(13, 13)
        Me.lbl_i.TabIndex = 8
        Me.lbl_i.Text = "0"
        '
        'lbl_Time
        '
        Me.lbl_Time.AutoSize = True
        Me.lbl_Time.Location = New System.Drawing.Point(233, 168)
        Me.lbl_Time.Name = "lbl_Time"
        Me.lbl_Time.Size = New System.Drawing.Size(13, 13)
        Me.lbl_Time.TabIndex = 9
        Me.lbl_Time.Text = "0"
        '
        'TestAttendance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(299, 205)
        Me.Controls.Add(Me.lbl_Time)
        Me.Controls.Add(Me.lbl_i)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.chk_Recalculate)
        Me.Controls.Add(Me.btn_Generate)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtp_ToDate)
        Me.Controls.Add(Me.dtp_FromDate)
        Me.Name = "TestAttendance"
        Me.Text = "TestAttendance"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dtp_FromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_ToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_Generate As System.Windows.Forms.Button
    Friend WithEvents chk_Recalculate As System.Windows.Forms.CheckBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl_i As System.Windows.Forms.Label
    Friend WithEvents lbl_Time As System.Windows.Forms.Label
End Class
