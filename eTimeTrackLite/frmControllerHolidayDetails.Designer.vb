<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmControllerHolidayDetails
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
        Me.btn_save = New System.Windows.Forms.Button
        Me.btn_Cancel = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chk_IsAnnualCycle = New System.Windows.Forms.CheckBox
        Me.dtp_HolidayDate = New System.Windows.Forms.DateTimePicker
        Me.Label5 = New System.Windows.Forms.Label
        Me.drp_HolidayType = New System.Windows.Forms.ComboBox
        Me.txt_HolidayName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_save
        '
        Me.btn_save.Location = New System.Drawing.Point(118, 172)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(75, 24)
        Me.btn_save.TabIndex = 16
        Me.btn_save.Text = "Add"
        Me.btn_save.UseVisualStyleBackColor = True
        '
        'btn_Cancel
        '
        Me.btn_Cancel.Location = New System.Drawing.Point(199, 172)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(75, 24)
        Me.btn_Cancel.TabIndex = 17
        Me.btn_Cancel.Text = "Cancel"
        Me.btn_Cancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chk_IsAnnualCycle)
        Me.GroupBox1.Controls.Add(Me.dtp_HolidayDate)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.drp_HolidayType)
        Me.GroupBox1.Controls.Add(Me.txt_HolidayName)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(269, 160)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "                              "
        '
        'chk_IsAnnualCycle
        '
        Me.chk_IsAnnualCycle.AutoSize = True
        Me.chk_IsAnnualCycle.Location = New System.Drawing.Point(11, -1)
        Me.chk_IsAnnualCycle.Name = "chk_IsAnnualCycle"
        Me.chk_IsAnnualCycle.Size = New System.Drawing.Size(88, 17)
        Me.chk_IsAnnualCycle.TabIndex = 1
        Me.chk_IsAnnualCycle.Text = "Annual Cycle"
        Me.chk_IsAnnualCycle.UseVisualStyleBackColor = True
        '
        'dtp_HolidayDate
        '
        Me.dtp_HolidayDate.CustomFormat = "dd MMM yyyy"
        Me.dtp_HolidayDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_HolidayDate.Location = New System.Drawing.Point(130, 114)
        Me.dtp_HolidayDate.Name = "dtp_HolidayDate"
        Me.dtp_HolidayDate.Size = New System.Drawing.Size(123, 20)
        Me.dtp_HolidayDate.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(42, 118)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Holiday Date"
        '
        'drp_HolidayType
        '
        Me.drp_HolidayType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_HolidayType.FormattingEnabled = True
        Me.drp_HolidayType.Location = New System.Drawing.Point(130, 70)
        Me.drp_HolidayType.Name = "drp_HolidayType"
        Me.drp_HolidayType.Size = New System.Drawing.Size(123, 21)
        Me.drp_HolidayType.TabIndex = 3
        '
        'txt_HolidayName
        '
        Me.txt_HolidayName.Location = New System.Drawing.Point(130, 28)
        Me.txt_HolidayName.Name = "txt_HolidayName"
        Me.txt_HolidayName.Size = New System.Drawing.Size(123, 20)
        Me.txt_HolidayName.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(42, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Holiday Type"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(42, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Holiday Name"
        '
        'frmHolidayDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(279, 200)
        Me.Controls.Add(Me.btn_save)
        Me.Controls.Add(Me.btn_Cancel)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHolidayDetails"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Holiday Details"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents drp_HolidayType As System.Windows.Forms.ComboBox
    Friend WithEvents txt_HolidayName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chk_IsAnnualCycle As System.Windows.Forms.CheckBox
    Friend WithEvents dtp_HolidayDate As System.Windows.Forms.DateTimePicker
End Class
