<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_customReport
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
        Me.lst_AvailableField = New System.Windows.Forms.ListBox()
        Me.lst_exportToCsv = New System.Windows.Forms.ListBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl_ReportName = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btn_SaveFormat = New System.Windows.Forms.Button()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.btn_GenerateReport = New System.Windows.Forms.Button()
        Me.btn_addAll = New System.Windows.Forms.Button()
        Me.btn_RemoveAll = New System.Windows.Forms.Button()
        Me.btn_add = New System.Windows.Forms.Button()
        Me.btn_Remove = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.FBD = New System.Windows.Forms.FolderBrowserDialog()
        Me.chk_IncludeHeader = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'lst_AvailableField
        '
        Me.lst_AvailableField.FormattingEnabled = True
        Me.lst_AvailableField.Location = New System.Drawing.Point(16, 114)
        Me.lst_AvailableField.Name = "lst_AvailableField"
        Me.lst_AvailableField.Size = New System.Drawing.Size(156, 225)
        Me.lst_AvailableField.TabIndex = 0
        '
        'lst_exportToCsv
        '
        Me.lst_exportToCsv.FormattingEnabled = True
        Me.lst_exportToCsv.Location = New System.Drawing.Point(252, 115)
        Me.lst_exportToCsv.Name = "lst_exportToCsv"
        Me.lst_exportToCsv.Size = New System.Drawing.Size(156, 225)
        Me.lst_exportToCsv.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Controls.Add(Me.lbl_ReportName)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(422, 45)
        Me.Panel1.TabIndex = 109
        '
        'lbl_ReportName
        '
        Me.lbl_ReportName.AutoSize = True
        Me.lbl_ReportName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ReportName.Location = New System.Drawing.Point(13, 18)
        Me.lbl_ReportName.Name = "lbl_ReportName"
        Me.lbl_ReportName.Size = New System.Drawing.Size(77, 13)
        Me.lbl_ReportName.TabIndex = 0
        Me.lbl_ReportName.Text = "ReportName"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(422, 45)
        Me.Panel2.TabIndex = 110
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.Controls.Add(Me.btn_SaveFormat)
        Me.Panel3.Controls.Add(Me.btn_Close)
        Me.Panel3.Controls.Add(Me.btn_GenerateReport)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 388)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(422, 45)
        Me.Panel3.TabIndex = 110
        '
        'btn_SaveFormat
        '
        Me.btn_SaveFormat.Location = New System.Drawing.Point(15, 10)
        Me.btn_SaveFormat.Name = "btn_SaveFormat"
        Me.btn_SaveFormat.Size = New System.Drawing.Size(75, 23)
        Me.btn_SaveFormat.TabIndex = 25
        Me.btn_SaveFormat.Text = "Save Format"
        Me.btn_SaveFormat.UseVisualStyleBackColor = True
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(335, 10)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 24
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btn_GenerateReport
        '
        Me.btn_GenerateReport.Location = New System.Drawing.Point(252, 10)
        Me.btn_GenerateReport.Name = "btn_GenerateReport"
        Me.btn_GenerateReport.Size = New System.Drawing.Size(75, 23)
        Me.btn_GenerateReport.TabIndex = 23
        Me.btn_GenerateReport.Text = "Generate"
        Me.btn_GenerateReport.UseVisualStyleBackColor = True
        '
        'btn_addAll
        '
        Me.btn_addAll.Location = New System.Drawing.Point(192, 164)
        Me.btn_addAll.Name = "btn_addAll"
        Me.btn_addAll.Size = New System.Drawing.Size(42, 23)
        Me.btn_addAll.TabIndex = 111
        Me.btn_addAll.Text = ">>"
        Me.btn_addAll.UseVisualStyleBackColor = True
        '
        'btn_RemoveAll
        '
        Me.btn_RemoveAll.Location = New System.Drawing.Point(192, 246)
        Me.btn_RemoveAll.Name = "btn_RemoveAll"
        Me.btn_RemoveAll.Size = New System.Drawing.Size(42, 23)
        Me.btn_RemoveAll.TabIndex = 112
        Me.btn_RemoveAll.Text = "<<"
        Me.btn_RemoveAll.UseVisualStyleBackColor = True
        '
        'btn_add
        '
        Me.btn_add.Location = New System.Drawing.Point(192, 134)
        Me.btn_add.Name = "btn_add"
        Me.btn_add.Size = New System.Drawing.Size(42, 23)
        Me.btn_add.TabIndex = 113
        Me.btn_add.Text = ">"
        Me.btn_add.UseVisualStyleBackColor = True
        '
        'btn_Remove
        '
        Me.btn_Remove.Location = New System.Drawing.Point(192, 217)
        Me.btn_Remove.Name = "btn_Remove"
        Me.btn_Remove.Size = New System.Drawing.Size(42, 23)
        Me.btn_Remove.TabIndex = 114
        Me.btn_Remove.Text = "<"
        Me.btn_Remove.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 95)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 115
        Me.Label2.Text = "Availalbe Field"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(252, 95)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 13)
        Me.Label3.TabIndex = 116
        Me.Label3.Text = "Export to Excel"
        '
        'dtpFromDate
        '
        Me.dtpFromDate.CustomFormat = " dd  MMM yyyy"
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFromDate.Location = New System.Drawing.Point(77, 14)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.Size = New System.Drawing.Size(96, 20)
        Me.dtpFromDate.TabIndex = 119
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(262, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 118
        Me.Label4.Text = "To Date"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 117
        Me.Label1.Text = "From Date"
        '
        'dtpToDate
        '
        Me.dtpToDate.CustomFormat = " dd  MMM yyyy"
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToDate.Location = New System.Drawing.Point(314, 15)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.Size = New System.Drawing.Size(94, 20)
        Me.dtpToDate.TabIndex = 120
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.dtpFromDate)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.dtpToDate)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 45)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(422, 47)
        Me.Panel4.TabIndex = 117
        '
        'chk_IncludeHeader
        '
        Me.chk_IncludeHeader.AutoSize = True
        Me.chk_IncludeHeader.Checked = True
        Me.chk_IncludeHeader.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_IncludeHeader.Location = New System.Drawing.Point(16, 356)
        Me.chk_IncludeHeader.Name = "chk_IncludeHeader"
        Me.chk_IncludeHeader.Size = New System.Drawing.Size(99, 17)
        Me.chk_IncludeHeader.TabIndex = 118
        Me.chk_IncludeHeader.Text = "Include Header"
        Me.chk_IncludeHeader.UseVisualStyleBackColor = True
        '
        'frm_customReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(422, 433)
        Me.Controls.Add(Me.chk_IncludeHeader)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btn_Remove)
        Me.Controls.Add(Me.btn_add)
        Me.Controls.Add(Me.btn_RemoveAll)
        Me.Controls.Add(Me.btn_addAll)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lst_exportToCsv)
        Me.Controls.Add(Me.lst_AvailableField)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_customReport"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Export to Excel"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lst_AvailableField As System.Windows.Forms.ListBox
    Friend WithEvents lst_exportToCsv As System.Windows.Forms.ListBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl_ReportName As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_GenerateReport As System.Windows.Forms.Button
    Friend WithEvents btn_addAll As System.Windows.Forms.Button
    Friend WithEvents btn_RemoveAll As System.Windows.Forms.Button
    Friend WithEvents btn_add As System.Windows.Forms.Button
    Friend WithEvents btn_Remove As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btn_SaveFormat As System.Windows.Forms.Button
    Friend WithEvents dtpFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents FBD As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents chk_IncludeHeader As System.Windows.Forms.CheckBox
End Class
