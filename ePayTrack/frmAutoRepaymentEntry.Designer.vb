<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAutoRepaymentEntry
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.drp_endYear = New System.Windows.Forms.ComboBox()
        Me.drp_EndMonth = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.drp_year = New System.Windows.Forms.ComboBox()
        Me.drp_Month = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_TotalAmount = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.btn_addRepayment = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txt_TotalAmount)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.drp_endYear)
        Me.GroupBox1.Controls.Add(Me.drp_EndMonth)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.drp_year)
        Me.GroupBox1.Controls.Add(Me.drp_Month)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(274, 97)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'drp_endYear
        '
        Me.drp_endYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_endYear.FormattingEnabled = True
        Me.drp_endYear.Location = New System.Drawing.Point(199, 41)
        Me.drp_endYear.Name = "drp_endYear"
        Me.drp_endYear.Size = New System.Drawing.Size(67, 21)
        Me.drp_endYear.TabIndex = 71
        '
        'drp_EndMonth
        '
        Me.drp_EndMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_EndMonth.FormattingEnabled = True
        Me.drp_EndMonth.Location = New System.Drawing.Point(79, 41)
        Me.drp_EndMonth.Name = "drp_EndMonth"
        Me.drp_EndMonth.Size = New System.Drawing.Size(79, 21)
        Me.drp_EndMonth.TabIndex = 70
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(164, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 13)
        Me.Label1.TabIndex = 69
        Me.Label1.Text = "Year"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 68
        Me.Label2.Text = "End Month"
        '
        'drp_year
        '
        Me.drp_year.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_year.FormattingEnabled = True
        Me.drp_year.Location = New System.Drawing.Point(199, 13)
        Me.drp_year.Name = "drp_year"
        Me.drp_year.Size = New System.Drawing.Size(67, 21)
        Me.drp_year.TabIndex = 67
        '
        'drp_Month
        '
        Me.drp_Month.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Month.FormattingEnabled = True
        Me.drp_Month.Location = New System.Drawing.Point(79, 13)
        Me.drp_Month.Name = "drp_Month"
        Me.drp_Month.Size = New System.Drawing.Size(79, 21)
        Me.drp_Month.TabIndex = 66
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(164, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.TabIndex = 65
        Me.Label6.Text = "Year"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 13)
        Me.Label3.TabIndex = 64
        Me.Label3.Text = "Begin Month"
        '
        'txt_TotalAmount
        '
        Me.txt_TotalAmount.Location = New System.Drawing.Point(79, 67)
        Me.txt_TotalAmount.Name = "txt_TotalAmount"
        Me.txt_TotalAmount.Size = New System.Drawing.Size(187, 20)
        Me.txt_TotalAmount.TabIndex = 73
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 13)
        Me.Label4.TabIndex = 72
        Me.Label4.Text = "Total Amount"
        '
        'btn_close
        '
        Me.btn_close.Location = New System.Drawing.Point(205, 105)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(75, 23)
        Me.btn_close.TabIndex = 64
        Me.btn_close.Text = "Close"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'btn_addRepayment
        '
        Me.btn_addRepayment.Location = New System.Drawing.Point(124, 106)
        Me.btn_addRepayment.Name = "btn_addRepayment"
        Me.btn_addRepayment.Size = New System.Drawing.Size(75, 23)
        Me.btn_addRepayment.TabIndex = 63
        Me.btn_addRepayment.Text = "Add"
        Me.btn_addRepayment.UseVisualStyleBackColor = True
        '
        'frmAutoRepaymentEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(289, 136)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.btn_addRepayment)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAutoRepaymentEntry"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Repayment Details"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents drp_endYear As System.Windows.Forms.ComboBox
    Friend WithEvents drp_EndMonth As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents drp_year As System.Windows.Forms.ComboBox
    Friend WithEvents drp_Month As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_TotalAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents btn_addRepayment As System.Windows.Forms.Button
End Class
