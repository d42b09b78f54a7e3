<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmP10P20Export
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
        Me.btn_Browse = New System.Windows.Forms.Button()
        Me.lbl_message = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chk_PrefixWithZero = New System.Windows.Forms.CheckBox()
        Me.chk_EndWithEmployeeCode = New System.Windows.Forms.CheckBox()
        Me.Txt_fileextn = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.drp_FileFormat = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_filepath = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Dtp_Todate = New System.Windows.Forms.DateTimePicker()
        Me.Dtp_FromDate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.btn_export = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl_ReportName = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.ProgressBar_Calculate = New System.Windows.Forms.ProgressBar()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_Browse
        '
        Me.btn_Browse.Location = New System.Drawing.Point(304, 69)
        Me.btn_Browse.Name = "btn_Browse"
        Me.btn_Browse.Size = New System.Drawing.Size(33, 23)
        Me.btn_Browse.TabIndex = 49
        Me.btn_Browse.Text = "..."
        Me.btn_Browse.UseVisualStyleBackColor = True
        '
        'lbl_message
        '
        Me.lbl_message.AutoSize = True
        Me.lbl_message.Location = New System.Drawing.Point(152, 215)
        Me.lbl_message.Name = "lbl_message"
        Me.lbl_message.Size = New System.Drawing.Size(21, 13)
        Me.lbl_message.TabIndex = 50
        Me.lbl_message.Text = "0%"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chk_PrefixWithZero)
        Me.GroupBox1.Controls.Add(Me.chk_EndWithEmployeeCode)
        Me.GroupBox1.Controls.Add(Me.Txt_fileextn)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.drp_FileFormat)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.btn_Browse)
        Me.GroupBox1.Controls.Add(Me.txt_filepath)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Dtp_Todate)
        Me.GroupBox1.Controls.Add(Me.Dtp_FromDate)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 43)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(341, 160)
        Me.GroupBox1.TabIndex = 48
        Me.GroupBox1.TabStop = False
        '
        'chk_PrefixWithZero
        '
        Me.chk_PrefixWithZero.AutoSize = True
        Me.chk_PrefixWithZero.Checked = True
        Me.chk_PrefixWithZero.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_PrefixWithZero.Location = New System.Drawing.Point(81, 106)
        Me.chk_PrefixWithZero.Name = "chk_PrefixWithZero"
        Me.chk_PrefixWithZero.Size = New System.Drawing.Size(112, 17)
        Me.chk_PrefixWithZero.TabIndex = 138
        Me.chk_PrefixWithZero.Text = "Prefix with zero [8]"
        Me.chk_PrefixWithZero.UseVisualStyleBackColor = True
        '
        'chk_EndWithEmployeeCode
        '
        Me.chk_EndWithEmployeeCode.AutoSize = True
        Me.chk_EndWithEmployeeCode.Location = New System.Drawing.Point(81, 132)
        Me.chk_EndWithEmployeeCode.Name = "chk_EndWithEmployeeCode"
        Me.chk_EndWithEmployeeCode.Size = New System.Drawing.Size(229, 17)
        Me.chk_EndWithEmployeeCode.TabIndex = 137
        Me.chk_EndWithEmployeeCode.Text = "Include Employee Device Code at the end."
        Me.chk_EndWithEmployeeCode.UseVisualStyleBackColor = True
        '
        'Txt_fileextn
        '
        Me.Txt_fileextn.Location = New System.Drawing.Point(237, 44)
        Me.Txt_fileextn.Name = "Txt_fileextn"
        Me.Txt_fileextn.Size = New System.Drawing.Size(97, 20)
        Me.Txt_fileextn.TabIndex = 136
        Me.Txt_fileextn.Text = "dat"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(187, 44)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(47, 13)
        Me.Label12.TabIndex = 135
        Me.Label12.Text = "File Extn"
        '
        'drp_FileFormat
        '
        Me.drp_FileFormat.FormattingEnabled = True
        Me.drp_FileFormat.Items.AddRange(New Object() {"dd-MM-yyyy", "MM-dd-yyyy", "dd_MM_yyyy", "MM_dd_yyyy", "ddMMyyyy", "MMddyyyy"})
        Me.drp_FileFormat.Location = New System.Drawing.Point(76, 43)
        Me.drp_FileFormat.Name = "drp_FileFormat"
        Me.drp_FileFormat.Size = New System.Drawing.Size(102, 21)
        Me.drp_FileFormat.TabIndex = 134
        Me.drp_FileFormat.Text = "dd-MM-yyyy"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 133
        Me.Label3.Text = "File Format"
        '
        'txt_filepath
        '
        Me.txt_filepath.Location = New System.Drawing.Point(81, 71)
        Me.txt_filepath.Name = "txt_filepath"
        Me.txt_filepath.ReadOnly = True
        Me.txt_filepath.Size = New System.Drawing.Size(210, 20)
        Me.txt_filepath.TabIndex = 48
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 13)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "Backup Path"
        '
        'Dtp_Todate
        '
        Me.Dtp_Todate.CustomFormat = "dd MMM yyyy"
        Me.Dtp_Todate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp_Todate.Location = New System.Drawing.Point(237, 14)
        Me.Dtp_Todate.Name = "Dtp_Todate"
        Me.Dtp_Todate.Size = New System.Drawing.Size(97, 20)
        Me.Dtp_Todate.TabIndex = 45
        '
        'Dtp_FromDate
        '
        Me.Dtp_FromDate.CustomFormat = "dd MMM yyyy"
        Me.Dtp_FromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Dtp_FromDate.Location = New System.Drawing.Point(77, 14)
        Me.Dtp_FromDate.Name = "Dtp_FromDate"
        Me.Dtp_FromDate.Size = New System.Drawing.Size(101, 20)
        Me.Dtp_FromDate.TabIndex = 44
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(184, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "To Date"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 17)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 13)
        Me.Label10.TabIndex = 46
        Me.Label10.Text = "From Date"
        '
        'btn_close
        '
        Me.btn_close.Location = New System.Drawing.Point(279, 209)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(69, 23)
        Me.btn_close.TabIndex = 47
        Me.btn_close.Text = "Close"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'btn_export
        '
        Me.btn_export.Location = New System.Drawing.Point(197, 209)
        Me.btn_export.Name = "btn_export"
        Me.btn_export.Size = New System.Drawing.Size(75, 23)
        Me.btn_export.TabIndex = 46
        Me.btn_export.Text = "Export"
        Me.btn_export.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel1.Controls.Add(Me.lbl_ReportName)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(370, 37)
        Me.Panel1.TabIndex = 45
        '
        'lbl_ReportName
        '
        Me.lbl_ReportName.AutoSize = True
        Me.lbl_ReportName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ReportName.Location = New System.Drawing.Point(9, 9)
        Me.lbl_ReportName.Name = "lbl_ReportName"
        Me.lbl_ReportName.Size = New System.Drawing.Size(125, 13)
        Me.lbl_ReportName.TabIndex = 0
        Me.lbl_ReportName.Text = "SAP P10/P20 Export"
        '
        'ProgressBar_Calculate
        '
        Me.ProgressBar_Calculate.Location = New System.Drawing.Point(7, 214)
        Me.ProgressBar_Calculate.Name = "ProgressBar_Calculate"
        Me.ProgressBar_Calculate.Size = New System.Drawing.Size(139, 14)
        Me.ProgressBar_Calculate.TabIndex = 49
        '
        'frmP10P20Export
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(370, 247)
        Me.Controls.Add(Me.lbl_message)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.btn_export)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ProgressBar_Calculate)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmP10P20Export"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SAP P10/P20 Export"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_Browse As System.Windows.Forms.Button
    Friend WithEvents lbl_message As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_filepath As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Dtp_Todate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Dtp_FromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents btn_export As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl_ReportName As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ProgressBar_Calculate As System.Windows.Forms.ProgressBar
    Friend WithEvents Txt_fileextn As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents drp_FileFormat As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chk_EndWithEmployeeCode As System.Windows.Forms.CheckBox
    Friend WithEvents chk_PrefixWithZero As System.Windows.Forms.CheckBox
End Class
