<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddReimbursement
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
        Me.btn_clo0se = New System.Windows.Forms.Button()
        Me.btn_add = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chk_IsApproved = New System.Windows.Forms.CheckBox()
        Me.drp_reimbrasmentReason = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt_Remarks = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_ReimbursementAmount = New System.Windows.Forms.TextBox()
        Me.dtp_ReimbursementDate = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_Employee = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btn_selectemployee = New System.Windows.Forms.Button()
        Me.lbl_EmployeeId = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_clo0se
        '
        Me.btn_clo0se.Location = New System.Drawing.Point(380, 208)
        Me.btn_clo0se.Name = "btn_clo0se"
        Me.btn_clo0se.Size = New System.Drawing.Size(69, 22)
        Me.btn_clo0se.TabIndex = 9
        Me.btn_clo0se.Text = "Close"
        Me.btn_clo0se.UseVisualStyleBackColor = True
        '
        'btn_add
        '
        Me.btn_add.Location = New System.Drawing.Point(317, 208)
        Me.btn_add.Name = "btn_add"
        Me.btn_add.Size = New System.Drawing.Size(60, 22)
        Me.btn_add.TabIndex = 8
        Me.btn_add.Text = "Add"
        Me.btn_add.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chk_IsApproved)
        Me.GroupBox1.Controls.Add(Me.drp_reimbrasmentReason)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.txt_Remarks)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txt_ReimbursementAmount)
        Me.GroupBox1.Controls.Add(Me.dtp_ReimbursementDate)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txt_Employee)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.btn_selectemployee)
        Me.GroupBox1.Controls.Add(Me.lbl_EmployeeId)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(6, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(447, 194)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Reimbursement Details"
        '
        'chk_IsApproved
        '
        Me.chk_IsApproved.AutoSize = True
        Me.chk_IsApproved.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_IsApproved.Location = New System.Drawing.Point(356, 48)
        Me.chk_IsApproved.Name = "chk_IsApproved"
        Me.chk_IsApproved.Size = New System.Drawing.Size(83, 17)
        Me.chk_IsApproved.TabIndex = 4
        Me.chk_IsApproved.Text = "Is Approved"
        Me.chk_IsApproved.UseVisualStyleBackColor = True
        '
        'drp_reimbrasmentReason
        '
        Me.drp_reimbrasmentReason.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_reimbrasmentReason.FormattingEnabled = True
        Me.drp_reimbrasmentReason.Location = New System.Drawing.Point(98, 45)
        Me.drp_reimbrasmentReason.Name = "drp_reimbrasmentReason"
        Me.drp_reimbrasmentReason.Size = New System.Drawing.Size(251, 21)
        Me.drp_reimbrasmentReason.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(45, 110)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(49, 13)
        Me.Label13.TabIndex = 77
        Me.Label13.Text = "Remarks"
        '
        'txt_Remarks
        '
        Me.txt_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Remarks.Location = New System.Drawing.Point(98, 108)
        Me.txt_Remarks.Multiline = True
        Me.txt_Remarks.Name = "txt_Remarks"
        Me.txt_Remarks.Size = New System.Drawing.Size(338, 77)
        Me.txt_Remarks.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(48, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 75
        Me.Label3.Text = " Reason"
        '
        'txt_ReimbursementAmount
        '
        Me.txt_ReimbursementAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ReimbursementAmount.Location = New System.Drawing.Point(282, 78)
        Me.txt_ReimbursementAmount.Name = "txt_ReimbursementAmount"
        Me.txt_ReimbursementAmount.Size = New System.Drawing.Size(150, 20)
        Me.txt_ReimbursementAmount.TabIndex = 6
        '
        'dtp_ReimbursementDate
        '
        Me.dtp_ReimbursementDate.CustomFormat = "ddMMMMyyyy"
        Me.dtp_ReimbursementDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_ReimbursementDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_ReimbursementDate.Location = New System.Drawing.Point(98, 77)
        Me.dtp_ReimbursementDate.Name = "dtp_ReimbursementDate"
        Me.dtp_ReimbursementDate.Size = New System.Drawing.Size(126, 20)
        Me.dtp_ReimbursementDate.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(230, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 73
        Me.Label2.Text = " Amount"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(61, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 71
        Me.Label1.Text = " Date"
        '
        'txt_Employee
        '
        Me.txt_Employee.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Employee.ForeColor = System.Drawing.Color.Black
        Me.txt_Employee.Location = New System.Drawing.Point(98, 19)
        Me.txt_Employee.Name = "txt_Employee"
        Me.txt_Employee.ReadOnly = True
        Me.txt_Employee.Size = New System.Drawing.Size(300, 20)
        Me.txt_Employee.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(5, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 13)
        Me.Label4.TabIndex = 52
        Me.Label4.Text = "Select Employee "
        '
        'btn_selectemployee
        '
        Me.btn_selectemployee.ForeColor = System.Drawing.Color.Black
        Me.btn_selectemployee.Location = New System.Drawing.Point(404, 18)
        Me.btn_selectemployee.Name = "btn_selectemployee"
        Me.btn_selectemployee.Size = New System.Drawing.Size(28, 23)
        Me.btn_selectemployee.TabIndex = 2
        Me.btn_selectemployee.Text = "..."
        Me.btn_selectemployee.UseVisualStyleBackColor = True
        '
        'lbl_EmployeeId
        '
        Me.lbl_EmployeeId.AutoSize = True
        Me.lbl_EmployeeId.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_EmployeeId.ForeColor = System.Drawing.Color.Black
        Me.lbl_EmployeeId.Location = New System.Drawing.Point(48, 22)
        Me.lbl_EmployeeId.Name = "lbl_EmployeeId"
        Me.lbl_EmployeeId.Size = New System.Drawing.Size(44, 13)
        Me.lbl_EmployeeId.TabIndex = 55
        Me.lbl_EmployeeId.Text = "EmpID"
        Me.lbl_EmployeeId.Visible = False
        '
        'frmAddReimbursement
        '
        Me.AcceptButton = Me.btn_add
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(465, 247)
        Me.Controls.Add(Me.btn_clo0se)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btn_add)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddReimbursement"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reimbursement  Details"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_clo0se As System.Windows.Forms.Button
    Friend WithEvents btn_add As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_Employee As System.Windows.Forms.TextBox
    Friend WithEvents btn_selectemployee As System.Windows.Forms.Button
    Friend WithEvents lbl_EmployeeId As System.Windows.Forms.Label
    Friend WithEvents chk_IsApproved As System.Windows.Forms.CheckBox
    Friend WithEvents drp_reimbrasmentReason As System.Windows.Forms.ComboBox
   Friend WithEvents Label13 As System.Windows.Forms.Label
   Friend WithEvents txt_Remarks As System.Windows.Forms.TextBox
   Friend WithEvents Label3 As System.Windows.Forms.Label
   Friend WithEvents txt_ReimbursementAmount As System.Windows.Forms.TextBox
   Friend WithEvents dtp_ReimbursementDate As System.Windows.Forms.DateTimePicker
   Friend WithEvents Label2 As System.Windows.Forms.Label
   Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
