<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddLoanRepayment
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Chk_AutoDeduct = New System.Windows.Forms.CheckBox()
        Me.txt_TotalAmount = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_RepaymentRemarks = New System.Windows.Forms.TextBox()
        Me.drp_year = New System.Windows.Forms.ComboBox()
        Me.drp_Month = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.btn_addRepayment = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Chk_AutoDeduct)
        Me.GroupBox2.Controls.Add(Me.txt_TotalAmount)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txt_RepaymentRemarks)
        Me.GroupBox2.Controls.Add(Me.drp_year)
        Me.GroupBox2.Controls.Add(Me.drp_Month)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(369, 184)
        Me.GroupBox2.TabIndex = 49
        Me.GroupBox2.TabStop = False
        '
        'Chk_AutoDeduct
        '
        Me.Chk_AutoDeduct.AutoSize = True
        Me.Chk_AutoDeduct.Location = New System.Drawing.Point(208, 63)
        Me.Chk_AutoDeduct.Name = "Chk_AutoDeduct"
        Me.Chk_AutoDeduct.Size = New System.Drawing.Size(146, 17)
        Me.Chk_AutoDeduct.TabIndex = 63
        Me.Chk_AutoDeduct.Text = "Auto deduct From Payslip"
        Me.Chk_AutoDeduct.UseVisualStyleBackColor = True
        '
        'txt_TotalAmount
        '
        Me.txt_TotalAmount.Location = New System.Drawing.Point(110, 37)
        Me.txt_TotalAmount.Name = "txt_TotalAmount"
        Me.txt_TotalAmount.Size = New System.Drawing.Size(244, 20)
        Me.txt_TotalAmount.TabIndex = 61
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(31, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 60
        Me.Label1.Text = "Total  Amount"
        '
        'txt_RepaymentRemarks
        '
        Me.txt_RepaymentRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_RepaymentRemarks.Location = New System.Drawing.Point(111, 83)
        Me.txt_RepaymentRemarks.Multiline = True
        Me.txt_RepaymentRemarks.Name = "txt_RepaymentRemarks"
        Me.txt_RepaymentRemarks.Size = New System.Drawing.Size(244, 87)
        Me.txt_RepaymentRemarks.TabIndex = 59
        '
        'drp_year
        '
        Me.drp_year.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_year.FormattingEnabled = True
        Me.drp_year.Location = New System.Drawing.Point(287, 10)
        Me.drp_year.Name = "drp_year"
        Me.drp_year.Size = New System.Drawing.Size(67, 21)
        Me.drp_year.TabIndex = 55
        '
        'drp_Month
        '
        Me.drp_Month.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Month.FormattingEnabled = True
        Me.drp_Month.Location = New System.Drawing.Point(110, 13)
        Me.drp_Month.Name = "drp_Month"
        Me.drp_Month.Size = New System.Drawing.Size(79, 21)
        Me.drp_Month.TabIndex = 54
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(56, 86)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 13)
        Me.Label9.TabIndex = 53
        Me.Label9.Text = "Remarks"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(195, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 13)
        Me.Label6.TabIndex = 50
        Me.Label6.Text = "Repayment Year"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 13)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "Repayment Month"
        '
        'btn_close
        '
        Me.btn_close.Location = New System.Drawing.Point(299, 192)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(75, 23)
        Me.btn_close.TabIndex = 62
        Me.btn_close.Text = "Close"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'btn_addRepayment
        '
        Me.btn_addRepayment.Location = New System.Drawing.Point(218, 193)
        Me.btn_addRepayment.Name = "btn_addRepayment"
        Me.btn_addRepayment.Size = New System.Drawing.Size(75, 23)
        Me.btn_addRepayment.TabIndex = 61
        Me.btn_addRepayment.Text = "Add"
        Me.btn_addRepayment.UseVisualStyleBackColor = True
        '
        'frmAddLoanRepayment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(391, 220)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btn_addRepayment)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddLoanRepayment"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Loan Repayment  Details"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_RepaymentRemarks As System.Windows.Forms.TextBox
    Friend WithEvents drp_year As System.Windows.Forms.ComboBox
    Friend WithEvents drp_Month As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents btn_addRepayment As System.Windows.Forms.Button
    Friend WithEvents txt_TotalAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Chk_AutoDeduct As System.Windows.Forms.CheckBox
End Class
