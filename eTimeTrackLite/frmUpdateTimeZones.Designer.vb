<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpdateTimeZones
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUpdateTimeZones))
        Me.grp_TZInfo = New System.Windows.Forms.GroupBox()
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.DTP_FriEndTime = New System.Windows.Forms.DateTimePicker()
        Me.DTP_FriBeginTime = New System.Windows.Forms.DateTimePicker()
        Me.DTP_SatEndTime = New System.Windows.Forms.DateTimePicker()
        Me.DTP_SatBeginTime = New System.Windows.Forms.DateTimePicker()
        Me.DTP_MonEndTime = New System.Windows.Forms.DateTimePicker()
        Me.DTP_MonBeginTime = New System.Windows.Forms.DateTimePicker()
        Me.DTP_TueEndTime = New System.Windows.Forms.DateTimePicker()
        Me.DTP_TueBeginTime = New System.Windows.Forms.DateTimePicker()
        Me.DTP_WedEndTime = New System.Windows.Forms.DateTimePicker()
        Me.DTP_WedBeginTime = New System.Windows.Forms.DateTimePicker()
        Me.DTP_ThrEndTime = New System.Windows.Forms.DateTimePicker()
        Me.DTP_ThrBeginTime = New System.Windows.Forms.DateTimePicker()
        Me.DTP_SunEndTime = New System.Windows.Forms.DateTimePicker()
        Me.DTP_SunBeginTime = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.mstxt_TZIndex = New System.Windows.Forms.MaskedTextBox()
        Me.btn_TzEnquiry = New System.Windows.Forms.Button()
        Me.edataTransfer = New Axzkemkeeper.AxCZKEM()
        Me.grp_TZInfo.SuspendLayout()
        CType(Me.edataTransfer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grp_TZInfo
        '
        Me.grp_TZInfo.Controls.Add(Me.btn_Save)
        Me.grp_TZInfo.Controls.Add(Me.DTP_FriEndTime)
        Me.grp_TZInfo.Controls.Add(Me.DTP_FriBeginTime)
        Me.grp_TZInfo.Controls.Add(Me.DTP_SatEndTime)
        Me.grp_TZInfo.Controls.Add(Me.DTP_SatBeginTime)
        Me.grp_TZInfo.Controls.Add(Me.DTP_MonEndTime)
        Me.grp_TZInfo.Controls.Add(Me.DTP_MonBeginTime)
        Me.grp_TZInfo.Controls.Add(Me.DTP_TueEndTime)
        Me.grp_TZInfo.Controls.Add(Me.DTP_TueBeginTime)
        Me.grp_TZInfo.Controls.Add(Me.DTP_WedEndTime)
        Me.grp_TZInfo.Controls.Add(Me.DTP_WedBeginTime)
        Me.grp_TZInfo.Controls.Add(Me.DTP_ThrEndTime)
        Me.grp_TZInfo.Controls.Add(Me.DTP_ThrBeginTime)
        Me.grp_TZInfo.Controls.Add(Me.DTP_SunEndTime)
        Me.grp_TZInfo.Controls.Add(Me.DTP_SunBeginTime)
        Me.grp_TZInfo.Controls.Add(Me.Label10)
        Me.grp_TZInfo.Controls.Add(Me.Label9)
        Me.grp_TZInfo.Controls.Add(Me.Label8)
        Me.grp_TZInfo.Controls.Add(Me.Label7)
        Me.grp_TZInfo.Controls.Add(Me.Label6)
        Me.grp_TZInfo.Controls.Add(Me.Label5)
        Me.grp_TZInfo.Controls.Add(Me.Label4)
        Me.grp_TZInfo.Controls.Add(Me.Label3)
        Me.grp_TZInfo.Controls.Add(Me.Label2)
        Me.grp_TZInfo.Controls.Add(Me.Label1)
        Me.grp_TZInfo.Enabled = False
        Me.grp_TZInfo.Location = New System.Drawing.Point(6, 46)
        Me.grp_TZInfo.Name = "grp_TZInfo"
        Me.grp_TZInfo.Size = New System.Drawing.Size(319, 279)
        Me.grp_TZInfo.TabIndex = 0
        Me.grp_TZInfo.TabStop = False
        Me.grp_TZInfo.Text = "Time Zone Info"
        '
        'btn_Save
        '
        Me.btn_Save.Location = New System.Drawing.Point(228, 247)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(75, 23)
        Me.btn_Save.TabIndex = 17
        Me.btn_Save.Text = "Save"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'DTP_FriEndTime
        '
        Me.DTP_FriEndTime.CustomFormat = "HH:mm"
        Me.DTP_FriEndTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP_FriEndTime.Location = New System.Drawing.Point(236, 187)
        Me.DTP_FriEndTime.Name = "DTP_FriEndTime"
        Me.DTP_FriEndTime.ShowUpDown = True
        Me.DTP_FriEndTime.Size = New System.Drawing.Size(67, 20)
        Me.DTP_FriEndTime.TabIndex = 14
        '
        'DTP_FriBeginTime
        '
        Me.DTP_FriBeginTime.CustomFormat = "HH:mm"
        Me.DTP_FriBeginTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP_FriBeginTime.Location = New System.Drawing.Point(130, 187)
        Me.DTP_FriBeginTime.Name = "DTP_FriBeginTime"
        Me.DTP_FriBeginTime.ShowUpDown = True
        Me.DTP_FriBeginTime.Size = New System.Drawing.Size(67, 20)
        Me.DTP_FriBeginTime.TabIndex = 13
        '
        'DTP_SatEndTime
        '
        Me.DTP_SatEndTime.CustomFormat = "HH:mm"
        Me.DTP_SatEndTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP_SatEndTime.Location = New System.Drawing.Point(236, 217)
        Me.DTP_SatEndTime.Name = "DTP_SatEndTime"
        Me.DTP_SatEndTime.ShowUpDown = True
        Me.DTP_SatEndTime.Size = New System.Drawing.Size(67, 20)
        Me.DTP_SatEndTime.TabIndex = 16
        '
        'DTP_SatBeginTime
        '
        Me.DTP_SatBeginTime.CustomFormat = "HH:mm"
        Me.DTP_SatBeginTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP_SatBeginTime.Location = New System.Drawing.Point(130, 217)
        Me.DTP_SatBeginTime.Name = "DTP_SatBeginTime"
        Me.DTP_SatBeginTime.ShowUpDown = True
        Me.DTP_SatBeginTime.Size = New System.Drawing.Size(67, 20)
        Me.DTP_SatBeginTime.TabIndex = 15
        '
        'DTP_MonEndTime
        '
        Me.DTP_MonEndTime.CustomFormat = "HH:mm"
        Me.DTP_MonEndTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP_MonEndTime.Location = New System.Drawing.Point(236, 77)
        Me.DTP_MonEndTime.Name = "DTP_MonEndTime"
        Me.DTP_MonEndTime.ShowUpDown = True
        Me.DTP_MonEndTime.Size = New System.Drawing.Size(67, 20)
        Me.DTP_MonEndTime.TabIndex = 6
        '
        'DTP_MonBeginTime
        '
        Me.DTP_MonBeginTime.CustomFormat = "HH:mm"
        Me.DTP_MonBeginTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP_MonBeginTime.Location = New System.Drawing.Point(130, 77)
        Me.DTP_MonBeginTime.Name = "DTP_MonBeginTime"
        Me.DTP_MonBeginTime.ShowUpDown = True
        Me.DTP_MonBeginTime.Size = New System.Drawing.Size(67, 20)
        Me.DTP_MonBeginTime.TabIndex = 5
        '
        'DTP_TueEndTime
        '
        Me.DTP_TueEndTime.CustomFormat = "HH:mm"
        Me.DTP_TueEndTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP_TueEndTime.Location = New System.Drawing.Point(236, 105)
        Me.DTP_TueEndTime.Name = "DTP_TueEndTime"
        Me.DTP_TueEndTime.ShowUpDown = True
        Me.DTP_TueEndTime.Size = New System.Drawing.Size(67, 20)
        Me.DTP_TueEndTime.TabIndex = 8
        '
        'DTP_TueBeginTime
        '
        Me.DTP_TueBeginTime.CustomFormat = "HH:mm"
        Me.DTP_TueBeginTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP_TueBeginTime.Location = New System.Drawing.Point(130, 105)
        Me.DTP_TueBeginTime.Name = "DTP_TueBeginTime"
        Me.DTP_TueBeginTime.ShowUpDown = True
        Me.DTP_TueBeginTime.Size = New System.Drawing.Size(67, 20)
        Me.DTP_TueBeginTime.TabIndex = 7
        '
        'DTP_WedEndTime
        '
        Me.DTP_WedEndTime.CustomFormat = "HH:mm"
        Me.DTP_WedEndTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP_WedEndTime.Location = New System.Drawing.Point(236, 133)
        Me.DTP_WedEndTime.Name = "DTP_WedEndTime"
        Me.DTP_WedEndTime.ShowUpDown = True
        Me.DTP_WedEndTime.Size = New System.Drawing.Size(67, 20)
        Me.DTP_WedEndTime.TabIndex = 10
        '
        'DTP_WedBeginTime
        '
        Me.DTP_WedBeginTime.CustomFormat = "HH:mm"
        Me.DTP_WedBeginTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP_WedBeginTime.Location = New System.Drawing.Point(130, 133)
        Me.DTP_WedBeginTime.Name = "DTP_WedBeginTime"
        Me.DTP_WedBeginTime.ShowUpDown = True
        Me.DTP_WedBeginTime.Size = New System.Drawing.Size(67, 20)
        Me.DTP_WedBeginTime.TabIndex = 9
        '
        'DTP_ThrEndTime
        '
        Me.DTP_ThrEndTime.CustomFormat = "HH:mm"
        Me.DTP_ThrEndTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP_ThrEndTime.Location = New System.Drawing.Point(236, 161)
        Me.DTP_ThrEndTime.Name = "DTP_ThrEndTime"
        Me.DTP_ThrEndTime.ShowUpDown = True
        Me.DTP_ThrEndTime.Size = New System.Drawing.Size(67, 20)
        Me.DTP_ThrEndTime.TabIndex = 12
        '
        'DTP_ThrBeginTime
        '
        Me.DTP_ThrBeginTime.CustomFormat = "HH:mm"
        Me.DTP_ThrBeginTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP_ThrBeginTime.Location = New System.Drawing.Point(130, 161)
        Me.DTP_ThrBeginTime.Name = "DTP_ThrBeginTime"
        Me.DTP_ThrBeginTime.ShowUpDown = True
        Me.DTP_ThrBeginTime.Size = New System.Drawing.Size(67, 20)
        Me.DTP_ThrBeginTime.TabIndex = 11
        '
        'DTP_SunEndTime
        '
        Me.DTP_SunEndTime.CustomFormat = "HH:mm"
        Me.DTP_SunEndTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP_SunEndTime.Location = New System.Drawing.Point(236, 49)
        Me.DTP_SunEndTime.Name = "DTP_SunEndTime"
        Me.DTP_SunEndTime.ShowUpDown = True
        Me.DTP_SunEndTime.Size = New System.Drawing.Size(67, 20)
        Me.DTP_SunEndTime.TabIndex = 4
        '
        'DTP_SunBeginTime
        '
        Me.DTP_SunBeginTime.CustomFormat = "HH:mm"
        Me.DTP_SunBeginTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP_SunBeginTime.Location = New System.Drawing.Point(130, 49)
        Me.DTP_SunBeginTime.Name = "DTP_SunBeginTime"
        Me.DTP_SunBeginTime.ShowUpDown = True
        Me.DTP_SunBeginTime.Size = New System.Drawing.Size(67, 20)
        Me.DTP_SunBeginTime.TabIndex = 3
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(10, 217)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 13)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Saturday"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(10, 189)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 13)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Friday"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(10, 161)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Thrusday"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(10, 133)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Wednesday"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(10, 105)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Tuesday"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(10, 77)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Monday"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Sunday"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(127, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Begin Time"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(233, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "End Time"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Days"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(9, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(102, 13)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Time Zone Index"
        '
        'mstxt_TZIndex
        '
        Me.mstxt_TZIndex.Location = New System.Drawing.Point(115, 15)
        Me.mstxt_TZIndex.Mask = "00"
        Me.mstxt_TZIndex.Name = "mstxt_TZIndex"
        Me.mstxt_TZIndex.Size = New System.Drawing.Size(29, 20)
        Me.mstxt_TZIndex.TabIndex = 1
        '
        'btn_TzEnquiry
        '
        Me.btn_TzEnquiry.Location = New System.Drawing.Point(153, 13)
        Me.btn_TzEnquiry.Name = "btn_TzEnquiry"
        Me.btn_TzEnquiry.Size = New System.Drawing.Size(75, 23)
        Me.btn_TzEnquiry.TabIndex = 2
        Me.btn_TzEnquiry.Text = "Get Enquiry"
        Me.btn_TzEnquiry.UseVisualStyleBackColor = True
        '
        'edataTransfer
        '
        Me.edataTransfer.Enabled = True
        Me.edataTransfer.Location = New System.Drawing.Point(242, 13)
        Me.edataTransfer.Name = "edataTransfer"
        Me.edataTransfer.OcxState = CType(resources.GetObject("edataTransfer.OcxState"), System.Windows.Forms.AxHost.State)
        Me.edataTransfer.Size = New System.Drawing.Size(57, 27)
        Me.edataTransfer.TabIndex = 3
        Me.edataTransfer.Visible = False
        '
        'frmUpdateTimeZones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(330, 331)
        Me.Controls.Add(Me.edataTransfer)
        Me.Controls.Add(Me.btn_TzEnquiry)
        Me.Controls.Add(Me.mstxt_TZIndex)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.grp_TZInfo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUpdateTimeZones"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Update Time Zones"
        Me.grp_TZInfo.ResumeLayout(False)
        Me.grp_TZInfo.PerformLayout()
        CType(Me.edataTransfer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grp_TZInfo As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DTP_MonEndTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTP_MonBeginTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTP_TueEndTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTP_TueBeginTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTP_WedEndTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTP_WedBeginTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTP_ThrEndTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTP_ThrBeginTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTP_SunEndTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTP_SunBeginTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DTP_FriEndTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTP_FriBeginTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTP_SatEndTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTP_SatBeginTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents mstxt_TZIndex As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btn_TzEnquiry As System.Windows.Forms.Button
    Friend WithEvents edataTransfer As Axzkemkeeper.AxCZKEM
End Class
