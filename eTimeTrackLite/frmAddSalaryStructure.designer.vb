<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddSalaryStructure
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
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btn_selectemployee = New System.Windows.Forms.Button()
        Me.txt_Employee = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.drp_year = New System.Windows.Forms.ComboBox()
        Me.drp_Month = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_EmployeeId = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chk_IsBankPayment = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt_Remarks = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.drp_Earning5Reason = New System.Windows.Forms.ComboBox()
        Me.drp_Earning4Reason = New System.Windows.Forms.ComboBox()
        Me.drp_Earning3Reason = New System.Windows.Forms.ComboBox()
        Me.drp_Earning2Reason = New System.Windows.Forms.ComboBox()
        Me.drp_Earning1Reason = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txt_Earning5 = New System.Windows.Forms.TextBox()
        Me.txt_Earning4 = New System.Windows.Forms.TextBox()
        Me.txt_Earning3 = New System.Windows.Forms.TextBox()
        Me.txt_Earning2 = New System.Windows.Forms.TextBox()
        Me.txt_Earning1 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.drp_Deduction5Reason = New System.Windows.Forms.ComboBox()
        Me.drp_Deduction4Reason = New System.Windows.Forms.ComboBox()
        Me.drp_Deduction3Reason = New System.Windows.Forms.ComboBox()
        Me.drp_Deduction2Reason = New System.Windows.Forms.ComboBox()
        Me.drp_Deduction1Reason = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt_Deduction5 = New System.Windows.Forms.TextBox()
        Me.txt_Deduction4 = New System.Windows.Forms.TextBox()
        Me.txt_Deduction3 = New System.Windows.Forms.TextBox()
        Me.txt_Deduction2 = New System.Windows.Forms.TextBox()
        Me.txt_Deduction1 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txt_LTA = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txt_IncomeTax = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txt_PTNo = New System.Windows.Forms.TextBox()
        Me.txt_ESINo = New System.Windows.Forms.TextBox()
        Me.txt_PFNo = New System.Windows.Forms.TextBox()
        Me.txt_PanNo = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_PT = New System.Windows.Forms.TextBox()
        Me.txt_ESI = New System.Windows.Forms.TextBox()
        Me.Chk_ESI = New System.Windows.Forms.CheckBox()
        Me.Chk_PT = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt_PF = New System.Windows.Forms.TextBox()
        Me.txt_VPF = New System.Windows.Forms.TextBox()
        Me.txt_TDS = New System.Windows.Forms.TextBox()
        Me.Chk_VPF = New System.Windows.Forms.CheckBox()
        Me.Chk_PF = New System.Windows.Forms.CheckBox()
        Me.Chk_TDS = New System.Windows.Forms.CheckBox()
        Me.chk_OT = New System.Windows.Forms.CheckBox()
        Me.txt_HRA = New System.Windows.Forms.TextBox()
        Me.txt_DA = New System.Windows.Forms.TextBox()
        Me.txt_Convenyance = New System.Windows.Forms.TextBox()
        Me.txt_OT = New System.Windows.Forms.TextBox()
        Me.txt_Basic = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.txt_BankName = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txt_BankAccount = New System.Windows.Forms.TextBox()
        Me.btn_add = New System.Windows.Forms.Button()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.ForeColor = System.Drawing.Color.White
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(624, 38)
        Me.Panel2.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(1, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(129, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Salary Structure"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.LightSlateGray
        Me.Panel3.Controls.Add(Me.btn_selectemployee)
        Me.Panel3.Controls.Add(Me.txt_Employee)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.drp_year)
        Me.Panel3.Controls.Add(Me.drp_Month)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.lbl_EmployeeId)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 38)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(624, 36)
        Me.Panel3.TabIndex = 0
        '
        'btn_selectemployee
        '
        Me.btn_selectemployee.ForeColor = System.Drawing.Color.White
        Me.btn_selectemployee.Location = New System.Drawing.Point(592, 9)
        Me.btn_selectemployee.Name = "btn_selectemployee"
        Me.btn_selectemployee.Size = New System.Drawing.Size(28, 23)
        Me.btn_selectemployee.TabIndex = 3
        Me.btn_selectemployee.Text = "..."
        Me.btn_selectemployee.UseVisualStyleBackColor = True
        '
        'txt_Employee
        '
        Me.txt_Employee.Location = New System.Drawing.Point(345, 9)
        Me.txt_Employee.Name = "txt_Employee"
        Me.txt_Employee.ReadOnly = True
        Me.txt_Employee.Size = New System.Drawing.Size(241, 20)
        Me.txt_Employee.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(243, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Select Employee "
        '
        'drp_year
        '
        Me.drp_year.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_year.FormattingEnabled = True
        Me.drp_year.Location = New System.Drawing.Point(172, 8)
        Me.drp_year.Name = "drp_year"
        Me.drp_year.Size = New System.Drawing.Size(60, 21)
        Me.drp_year.TabIndex = 2
        '
        'drp_Month
        '
        Me.drp_Month.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Month.FormattingEnabled = True
        Me.drp_Month.Location = New System.Drawing.Point(100, 8)
        Me.drp_Month.Name = "drp_Month"
        Me.drp_Month.Size = New System.Drawing.Size(68, 21)
        Me.drp_Month.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(2, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Effective Date"
        '
        'lbl_EmployeeId
        '
        Me.lbl_EmployeeId.AutoSize = True
        Me.lbl_EmployeeId.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_EmployeeId.ForeColor = System.Drawing.Color.White
        Me.lbl_EmployeeId.Location = New System.Drawing.Point(295, 11)
        Me.lbl_EmployeeId.Name = "lbl_EmployeeId"
        Me.lbl_EmployeeId.Size = New System.Drawing.Size(44, 13)
        Me.lbl_EmployeeId.TabIndex = 6
        Me.lbl_EmployeeId.Text = "EmpID"
        Me.lbl_EmployeeId.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chk_IsBankPayment)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.txt_Remarks)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox6)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 74)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(614, 531)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'chk_IsBankPayment
        '
        Me.chk_IsBankPayment.AutoSize = True
        Me.chk_IsBankPayment.Checked = True
        Me.chk_IsBankPayment.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_IsBankPayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_IsBankPayment.ForeColor = System.Drawing.Color.Black
        Me.chk_IsBankPayment.Location = New System.Drawing.Point(21, 181)
        Me.chk_IsBankPayment.Name = "chk_IsBankPayment"
        Me.chk_IsBankPayment.Size = New System.Drawing.Size(108, 17)
        Me.chk_IsBankPayment.TabIndex = 24
        Me.chk_IsBankPayment.Text = "IS Bank Payment"
        Me.chk_IsBankPayment.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(18, 408)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(49, 13)
        Me.Label13.TabIndex = 45
        Me.Label13.Text = "Remarks"
        '
        'txt_Remarks
        '
        Me.txt_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Remarks.Location = New System.Drawing.Point(11, 415)
        Me.txt_Remarks.Multiline = True
        Me.txt_Remarks.Name = "txt_Remarks"
        Me.txt_Remarks.Size = New System.Drawing.Size(594, 110)
        Me.txt_Remarks.TabIndex = 55
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(310, 237)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(295, 172)
        Me.GroupBox3.TabIndex = 43
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Standard Earning"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.01548!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.98452!))
        Me.TableLayoutPanel2.Controls.Add(Me.drp_Earning5Reason, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.drp_Earning4Reason, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.drp_Earning3Reason, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.drp_Earning2Reason, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.drp_Earning1Reason, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label15, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label17, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label19, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label21, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label22, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txt_Earning5, 2, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.txt_Earning4, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.txt_Earning3, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.txt_Earning2, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.txt_Earning1, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label23, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label26, 2, 0)
        Me.TableLayoutPanel2.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 13)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 6
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66889!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66889!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66556!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66556!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66556!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66556!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(277, 147)
        Me.TableLayoutPanel2.TabIndex = 44
        '
        'drp_Earning5Reason
        '
        Me.drp_Earning5Reason.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_Earning5Reason.FormattingEnabled = True
        Me.drp_Earning5Reason.Location = New System.Drawing.Point(23, 123)
        Me.drp_Earning5Reason.Name = "drp_Earning5Reason"
        Me.drp_Earning5Reason.Size = New System.Drawing.Size(161, 21)
        Me.drp_Earning5Reason.TabIndex = 53
        '
        'drp_Earning4Reason
        '
        Me.drp_Earning4Reason.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_Earning4Reason.FormattingEnabled = True
        Me.drp_Earning4Reason.Location = New System.Drawing.Point(23, 99)
        Me.drp_Earning4Reason.Name = "drp_Earning4Reason"
        Me.drp_Earning4Reason.Size = New System.Drawing.Size(161, 21)
        Me.drp_Earning4Reason.TabIndex = 51
        '
        'drp_Earning3Reason
        '
        Me.drp_Earning3Reason.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_Earning3Reason.FormattingEnabled = True
        Me.drp_Earning3Reason.Location = New System.Drawing.Point(23, 75)
        Me.drp_Earning3Reason.Name = "drp_Earning3Reason"
        Me.drp_Earning3Reason.Size = New System.Drawing.Size(161, 21)
        Me.drp_Earning3Reason.TabIndex = 49
        '
        'drp_Earning2Reason
        '
        Me.drp_Earning2Reason.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_Earning2Reason.FormattingEnabled = True
        Me.drp_Earning2Reason.Location = New System.Drawing.Point(23, 51)
        Me.drp_Earning2Reason.Name = "drp_Earning2Reason"
        Me.drp_Earning2Reason.Size = New System.Drawing.Size(161, 21)
        Me.drp_Earning2Reason.TabIndex = 47
        '
        'drp_Earning1Reason
        '
        Me.drp_Earning1Reason.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_Earning1Reason.FormattingEnabled = True
        Me.drp_Earning1Reason.Location = New System.Drawing.Point(23, 27)
        Me.drp_Earning1Reason.Name = "drp_Earning1Reason"
        Me.drp_Earning1Reason.Size = New System.Drawing.Size(161, 21)
        Me.drp_Earning1Reason.TabIndex = 45
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(3, 120)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(14, 27)
        Me.Label15.TabIndex = 34
        Me.Label15.Text = "5"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(3, 96)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(14, 24)
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "4"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(3, 72)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(14, 24)
        Me.Label19.TabIndex = 30
        Me.Label19.Text = "3"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(3, 48)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(14, 24)
        Me.Label21.TabIndex = 28
        Me.Label21.Text = "2"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(3, 24)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(14, 24)
        Me.Label22.TabIndex = 26
        Me.Label22.Text = "1"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_Earning5
        '
        Me.txt_Earning5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Earning5.Location = New System.Drawing.Point(190, 123)
        Me.txt_Earning5.Name = "txt_Earning5"
        Me.txt_Earning5.Size = New System.Drawing.Size(84, 20)
        Me.txt_Earning5.TabIndex = 54
        '
        'txt_Earning4
        '
        Me.txt_Earning4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Earning4.Location = New System.Drawing.Point(190, 99)
        Me.txt_Earning4.Name = "txt_Earning4"
        Me.txt_Earning4.Size = New System.Drawing.Size(84, 20)
        Me.txt_Earning4.TabIndex = 52
        '
        'txt_Earning3
        '
        Me.txt_Earning3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Earning3.Location = New System.Drawing.Point(190, 75)
        Me.txt_Earning3.Name = "txt_Earning3"
        Me.txt_Earning3.Size = New System.Drawing.Size(84, 20)
        Me.txt_Earning3.TabIndex = 550
        '
        'txt_Earning2
        '
        Me.txt_Earning2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Earning2.Location = New System.Drawing.Point(190, 51)
        Me.txt_Earning2.Name = "txt_Earning2"
        Me.txt_Earning2.Size = New System.Drawing.Size(84, 20)
        Me.txt_Earning2.TabIndex = 48
        '
        'txt_Earning1
        '
        Me.txt_Earning1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Earning1.Location = New System.Drawing.Point(190, 27)
        Me.txt_Earning1.Name = "txt_Earning1"
        Me.txt_Earning1.Size = New System.Drawing.Size(84, 20)
        Me.txt_Earning1.TabIndex = 46
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(23, 11)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(161, 13)
        Me.Label23.TabIndex = 42
        Me.Label23.Text = "Earning Reason"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(190, 11)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(84, 13)
        Me.Label26.TabIndex = 43
        Me.Label26.Text = "Amount"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(11, 237)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(284, 172)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Standard Deduction"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.46!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 34.54!))
        Me.TableLayoutPanel1.Controls.Add(Me.drp_Deduction5Reason, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.drp_Deduction4Reason, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.drp_Deduction3Reason, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.drp_Deduction2Reason, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.drp_Deduction1Reason, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label20, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label18, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label16, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label14, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txt_Deduction5, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txt_Deduction4, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txt_Deduction3, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txt_Deduction2, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txt_Deduction1, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label25, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label24, 1, 0)
        Me.TableLayoutPanel1.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 13)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66833!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66833!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66833!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.665!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.665!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.665!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(274, 147)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'drp_Deduction5Reason
        '
        Me.drp_Deduction5Reason.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_Deduction5Reason.FormattingEnabled = True
        Me.drp_Deduction5Reason.Items.AddRange(New Object() {"Medical Insurance"})
        Me.drp_Deduction5Reason.Location = New System.Drawing.Point(23, 123)
        Me.drp_Deduction5Reason.Name = "drp_Deduction5Reason"
        Me.drp_Deduction5Reason.Size = New System.Drawing.Size(160, 21)
        Me.drp_Deduction5Reason.TabIndex = 37
        '
        'drp_Deduction4Reason
        '
        Me.drp_Deduction4Reason.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_Deduction4Reason.FormattingEnabled = True
        Me.drp_Deduction4Reason.Items.AddRange(New Object() {"Medical Insurance"})
        Me.drp_Deduction4Reason.Location = New System.Drawing.Point(23, 99)
        Me.drp_Deduction4Reason.Name = "drp_Deduction4Reason"
        Me.drp_Deduction4Reason.Size = New System.Drawing.Size(160, 21)
        Me.drp_Deduction4Reason.TabIndex = 35
        '
        'drp_Deduction3Reason
        '
        Me.drp_Deduction3Reason.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_Deduction3Reason.FormattingEnabled = True
        Me.drp_Deduction3Reason.Items.AddRange(New Object() {"Medical Insurance"})
        Me.drp_Deduction3Reason.Location = New System.Drawing.Point(23, 75)
        Me.drp_Deduction3Reason.Name = "drp_Deduction3Reason"
        Me.drp_Deduction3Reason.Size = New System.Drawing.Size(160, 21)
        Me.drp_Deduction3Reason.TabIndex = 33
        '
        'drp_Deduction2Reason
        '
        Me.drp_Deduction2Reason.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_Deduction2Reason.FormattingEnabled = True
        Me.drp_Deduction2Reason.Items.AddRange(New Object() {"Medical Insurance"})
        Me.drp_Deduction2Reason.Location = New System.Drawing.Point(23, 51)
        Me.drp_Deduction2Reason.Name = "drp_Deduction2Reason"
        Me.drp_Deduction2Reason.Size = New System.Drawing.Size(160, 21)
        Me.drp_Deduction2Reason.TabIndex = 31
        '
        'drp_Deduction1Reason
        '
        Me.drp_Deduction1Reason.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drp_Deduction1Reason.FormattingEnabled = True
        Me.drp_Deduction1Reason.Location = New System.Drawing.Point(23, 27)
        Me.drp_Deduction1Reason.Name = "drp_Deduction1Reason"
        Me.drp_Deduction1Reason.Size = New System.Drawing.Size(160, 21)
        Me.drp_Deduction1Reason.TabIndex = 29
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(3, 120)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(14, 27)
        Me.Label20.TabIndex = 34
        Me.Label20.Text = "5"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(3, 96)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(14, 24)
        Me.Label18.TabIndex = 32
        Me.Label18.Text = "4"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(3, 72)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(14, 24)
        Me.Label16.TabIndex = 30
        Me.Label16.Text = "3"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(3, 48)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(14, 24)
        Me.Label14.TabIndex = 28
        Me.Label14.Text = "2"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(3, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(14, 24)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "1"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_Deduction5
        '
        Me.txt_Deduction5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Deduction5.Location = New System.Drawing.Point(189, 123)
        Me.txt_Deduction5.Name = "txt_Deduction5"
        Me.txt_Deduction5.Size = New System.Drawing.Size(82, 20)
        Me.txt_Deduction5.TabIndex = 38
        '
        'txt_Deduction4
        '
        Me.txt_Deduction4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Deduction4.Location = New System.Drawing.Point(189, 99)
        Me.txt_Deduction4.Name = "txt_Deduction4"
        Me.txt_Deduction4.Size = New System.Drawing.Size(82, 20)
        Me.txt_Deduction4.TabIndex = 36
        '
        'txt_Deduction3
        '
        Me.txt_Deduction3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Deduction3.Location = New System.Drawing.Point(189, 75)
        Me.txt_Deduction3.Name = "txt_Deduction3"
        Me.txt_Deduction3.Size = New System.Drawing.Size(82, 20)
        Me.txt_Deduction3.TabIndex = 34
        '
        'txt_Deduction2
        '
        Me.txt_Deduction2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Deduction2.Location = New System.Drawing.Point(189, 51)
        Me.txt_Deduction2.Name = "txt_Deduction2"
        Me.txt_Deduction2.Size = New System.Drawing.Size(82, 20)
        Me.txt_Deduction2.TabIndex = 32
        '
        'txt_Deduction1
        '
        Me.txt_Deduction1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Deduction1.Location = New System.Drawing.Point(189, 27)
        Me.txt_Deduction1.Name = "txt_Deduction1"
        Me.txt_Deduction1.Size = New System.Drawing.Size(82, 20)
        Me.txt_Deduction1.TabIndex = 30
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(189, 11)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(82, 13)
        Me.Label25.TabIndex = 42
        Me.Label25.Text = "Amount"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(23, 11)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(160, 13)
        Me.Label24.TabIndex = 41
        Me.Label24.Text = "Deduction Reason"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txt_LTA)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.txt_IncomeTax)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.Controls.Add(Me.txt_PTNo)
        Me.GroupBox4.Controls.Add(Me.txt_ESINo)
        Me.GroupBox4.Controls.Add(Me.txt_PFNo)
        Me.GroupBox4.Controls.Add(Me.txt_PanNo)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.txt_PT)
        Me.GroupBox4.Controls.Add(Me.txt_ESI)
        Me.GroupBox4.Controls.Add(Me.Chk_ESI)
        Me.GroupBox4.Controls.Add(Me.Chk_PT)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.txt_PF)
        Me.GroupBox4.Controls.Add(Me.txt_VPF)
        Me.GroupBox4.Controls.Add(Me.txt_TDS)
        Me.GroupBox4.Controls.Add(Me.Chk_VPF)
        Me.GroupBox4.Controls.Add(Me.Chk_PF)
        Me.GroupBox4.Controls.Add(Me.Chk_TDS)
        Me.GroupBox4.Controls.Add(Me.chk_OT)
        Me.GroupBox4.Controls.Add(Me.txt_HRA)
        Me.GroupBox4.Controls.Add(Me.txt_DA)
        Me.GroupBox4.Controls.Add(Me.txt_Convenyance)
        Me.GroupBox4.Controls.Add(Me.txt_OT)
        Me.GroupBox4.Controls.Add(Me.txt_Basic)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(13, 9)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(595, 169)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Salary Details"
        '
        'txt_LTA
        '
        Me.txt_LTA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_LTA.Location = New System.Drawing.Point(297, 137)
        Me.txt_LTA.Name = "txt_LTA"
        Me.txt_LTA.Size = New System.Drawing.Size(111, 20)
        Me.txt_LTA.TabIndex = 40
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(264, 140)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(27, 13)
        Me.Label28.TabIndex = 37
        Me.Label28.Text = "LTA"
        '
        'txt_IncomeTax
        '
        Me.txt_IncomeTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_IncomeTax.Location = New System.Drawing.Point(97, 138)
        Me.txt_IncomeTax.Name = "txt_IncomeTax"
        Me.txt_IncomeTax.Size = New System.Drawing.Size(140, 20)
        Me.txt_IncomeTax.TabIndex = 39
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(63, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "Basic"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(22, 141)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(65, 13)
        Me.Label30.TabIndex = 43
        Me.Label30.Text = "Monthly Tax"
        '
        'txt_PTNo
        '
        Me.txt_PTNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_PTNo.Location = New System.Drawing.Point(473, 90)
        Me.txt_PTNo.Name = "txt_PTNo"
        Me.txt_PTNo.Size = New System.Drawing.Size(104, 20)
        Me.txt_PTNo.TabIndex = 22
        '
        'txt_ESINo
        '
        Me.txt_ESINo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ESINo.Location = New System.Drawing.Point(473, 116)
        Me.txt_ESINo.Name = "txt_ESINo"
        Me.txt_ESINo.Size = New System.Drawing.Size(104, 20)
        Me.txt_ESINo.TabIndex = 23
        '
        'txt_PFNo
        '
        Me.txt_PFNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_PFNo.Location = New System.Drawing.Point(473, 38)
        Me.txt_PFNo.Name = "txt_PFNo"
        Me.txt_PFNo.Size = New System.Drawing.Size(104, 20)
        Me.txt_PFNo.TabIndex = 21
        '
        'txt_PanNo
        '
        Me.txt_PanNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_PanNo.Location = New System.Drawing.Point(473, 14)
        Me.txt_PanNo.Name = "txt_PanNo"
        Me.txt_PanNo.Size = New System.Drawing.Size(104, 20)
        Me.txt_PanNo.TabIndex = 20
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(419, 119)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 13)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "ESI No."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(422, 94)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 13)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "PT No."
        '
        'txt_PT
        '
        Me.txt_PT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_PT.Location = New System.Drawing.Point(297, 89)
        Me.txt_PT.Name = "txt_PT"
        Me.txt_PT.Size = New System.Drawing.Size(111, 20)
        Me.txt_PT.TabIndex = 17
        '
        'txt_ESI
        '
        Me.txt_ESI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ESI.Location = New System.Drawing.Point(297, 114)
        Me.txt_ESI.Name = "txt_ESI"
        Me.txt_ESI.Size = New System.Drawing.Size(111, 20)
        Me.txt_ESI.TabIndex = 19
        '
        'Chk_ESI
        '
        Me.Chk_ESI.AutoSize = True
        Me.Chk_ESI.Checked = True
        Me.Chk_ESI.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_ESI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_ESI.ForeColor = System.Drawing.Color.Black
        Me.Chk_ESI.Location = New System.Drawing.Point(243, 115)
        Me.Chk_ESI.Name = "Chk_ESI"
        Me.Chk_ESI.Size = New System.Drawing.Size(43, 17)
        Me.Chk_ESI.TabIndex = 18
        Me.Chk_ESI.Text = "ESI"
        Me.Chk_ESI.UseVisualStyleBackColor = True
        '
        'Chk_PT
        '
        Me.Chk_PT.AutoSize = True
        Me.Chk_PT.Checked = True
        Me.Chk_PT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_PT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_PT.ForeColor = System.Drawing.Color.Black
        Me.Chk_PT.Location = New System.Drawing.Point(243, 91)
        Me.Chk_PT.Name = "Chk_PT"
        Me.Chk_PT.Size = New System.Drawing.Size(40, 17)
        Me.Chk_PT.TabIndex = 16
        Me.Chk_PT.Text = "PT"
        Me.Chk_PT.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(423, 41)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 13)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "PF No."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(414, 17)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 13)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "PAN No."
        '
        'txt_PF
        '
        Me.txt_PF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_PF.Location = New System.Drawing.Point(297, 38)
        Me.txt_PF.Name = "txt_PF"
        Me.txt_PF.Size = New System.Drawing.Size(111, 20)
        Me.txt_PF.TabIndex = 13
        '
        'txt_VPF
        '
        Me.txt_VPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_VPF.Location = New System.Drawing.Point(297, 64)
        Me.txt_VPF.Name = "txt_VPF"
        Me.txt_VPF.Size = New System.Drawing.Size(111, 20)
        Me.txt_VPF.TabIndex = 15
        '
        'txt_TDS
        '
        Me.txt_TDS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_TDS.Location = New System.Drawing.Point(297, 14)
        Me.txt_TDS.Name = "txt_TDS"
        Me.txt_TDS.Size = New System.Drawing.Size(111, 20)
        Me.txt_TDS.TabIndex = 11
        '
        'Chk_VPF
        '
        Me.Chk_VPF.AutoSize = True
        Me.Chk_VPF.Checked = True
        Me.Chk_VPF.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_VPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_VPF.ForeColor = System.Drawing.Color.Black
        Me.Chk_VPF.Location = New System.Drawing.Point(243, 66)
        Me.Chk_VPF.Name = "Chk_VPF"
        Me.Chk_VPF.Size = New System.Drawing.Size(46, 17)
        Me.Chk_VPF.TabIndex = 14
        Me.Chk_VPF.Text = "VPF"
        Me.Chk_VPF.UseVisualStyleBackColor = True
        '
        'Chk_PF
        '
        Me.Chk_PF.AutoSize = True
        Me.Chk_PF.Checked = True
        Me.Chk_PF.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_PF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_PF.ForeColor = System.Drawing.Color.Black
        Me.Chk_PF.Location = New System.Drawing.Point(243, 41)
        Me.Chk_PF.Name = "Chk_PF"
        Me.Chk_PF.Size = New System.Drawing.Size(39, 17)
        Me.Chk_PF.TabIndex = 12
        Me.Chk_PF.Text = "PF"
        Me.Chk_PF.UseVisualStyleBackColor = True
        '
        'Chk_TDS
        '
        Me.Chk_TDS.AutoSize = True
        Me.Chk_TDS.Checked = True
        Me.Chk_TDS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_TDS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_TDS.ForeColor = System.Drawing.Color.Black
        Me.Chk_TDS.Location = New System.Drawing.Point(243, 16)
        Me.Chk_TDS.Name = "Chk_TDS"
        Me.Chk_TDS.Size = New System.Drawing.Size(48, 17)
        Me.Chk_TDS.TabIndex = 10
        Me.Chk_TDS.Text = "TDS"
        Me.Chk_TDS.UseVisualStyleBackColor = True
        '
        'chk_OT
        '
        Me.chk_OT.AutoSize = True
        Me.chk_OT.Checked = True
        Me.chk_OT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_OT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_OT.ForeColor = System.Drawing.Color.Black
        Me.chk_OT.Location = New System.Drawing.Point(9, 115)
        Me.chk_OT.Name = "chk_OT"
        Me.chk_OT.Size = New System.Drawing.Size(86, 17)
        Me.chk_OT.TabIndex = 10
        Me.chk_OT.Text = "OT Per Hour"
        Me.chk_OT.UseVisualStyleBackColor = True
        '
        'txt_HRA
        '
        Me.txt_HRA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_HRA.Location = New System.Drawing.Point(97, 39)
        Me.txt_HRA.Name = "txt_HRA"
        Me.txt_HRA.Size = New System.Drawing.Size(140, 20)
        Me.txt_HRA.TabIndex = 6
        '
        'txt_DA
        '
        Me.txt_DA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_DA.Location = New System.Drawing.Point(97, 64)
        Me.txt_DA.Name = "txt_DA"
        Me.txt_DA.Size = New System.Drawing.Size(140, 20)
        Me.txt_DA.TabIndex = 7
        '
        'txt_Convenyance
        '
        Me.txt_Convenyance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Convenyance.Location = New System.Drawing.Point(97, 89)
        Me.txt_Convenyance.Name = "txt_Convenyance"
        Me.txt_Convenyance.Size = New System.Drawing.Size(140, 20)
        Me.txt_Convenyance.TabIndex = 8
        '
        'txt_OT
        '
        Me.txt_OT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_OT.Location = New System.Drawing.Point(97, 114)
        Me.txt_OT.Name = "txt_OT"
        Me.txt_OT.Size = New System.Drawing.Size(140, 20)
        Me.txt_OT.TabIndex = 9
        '
        'txt_Basic
        '
        Me.txt_Basic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Basic.Location = New System.Drawing.Point(97, 14)
        Me.txt_Basic.Name = "txt_Basic"
        Me.txt_Basic.Size = New System.Drawing.Size(140, 20)
        Me.txt_Basic.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(73, 68)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(22, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "DA"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(22, 92)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 13)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Convenyance"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(65, 42)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "HRA"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.txt_BankName)
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Controls.Add(Me.Label29)
        Me.GroupBox6.Controls.Add(Me.txt_BankAccount)
        Me.GroupBox6.Location = New System.Drawing.Point(11, 184)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(594, 47)
        Me.GroupBox6.TabIndex = 25
        Me.GroupBox6.TabStop = False
        '
        'txt_BankName
        '
        Me.txt_BankName.FormattingEnabled = True
        Me.txt_BankName.Location = New System.Drawing.Point(78, 16)
        Me.txt_BankName.Name = "txt_BankName"
        Me.txt_BankName.Size = New System.Drawing.Size(206, 21)
        Me.txt_BankName.TabIndex = 43
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(9, 18)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(63, 13)
        Me.Label27.TabIndex = 40
        Me.Label27.Text = "Bank Name"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(302, 20)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(75, 13)
        Me.Label29.TabIndex = 42
        Me.Label29.Text = "Bank Account"
        '
        'txt_BankAccount
        '
        Me.txt_BankAccount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_BankAccount.Location = New System.Drawing.Point(381, 17)
        Me.txt_BankAccount.Name = "txt_BankAccount"
        Me.txt_BankAccount.Size = New System.Drawing.Size(196, 20)
        Me.txt_BankAccount.TabIndex = 27
        '
        'btn_add
        '
        Me.btn_add.Location = New System.Drawing.Point(461, 607)
        Me.btn_add.Name = "btn_add"
        Me.btn_add.Size = New System.Drawing.Size(75, 23)
        Me.btn_add.TabIndex = 56
        Me.btn_add.Text = "Add"
        Me.btn_add.UseVisualStyleBackColor = True
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(545, 607)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.TabIndex = 57
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'frmAddSalaryStructure
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(624, 636)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.btn_add)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddSalaryStructure"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Salary Structure"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents drp_year As System.Windows.Forms.ComboBox
    Friend WithEvents drp_Month As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btn_selectemployee As System.Windows.Forms.Button
    Friend WithEvents txt_Employee As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txt_Remarks As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents drp_Earning5Reason As System.Windows.Forms.ComboBox
    Friend WithEvents drp_Earning4Reason As System.Windows.Forms.ComboBox
    Friend WithEvents drp_Earning3Reason As System.Windows.Forms.ComboBox
    Friend WithEvents drp_Earning2Reason As System.Windows.Forms.ComboBox
    Friend WithEvents drp_Earning1Reason As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txt_Earning5 As System.Windows.Forms.TextBox
    Friend WithEvents txt_Earning4 As System.Windows.Forms.TextBox
    Friend WithEvents txt_Earning3 As System.Windows.Forms.TextBox
    Friend WithEvents txt_Earning2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_Earning1 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents drp_Deduction5Reason As System.Windows.Forms.ComboBox
    Friend WithEvents drp_Deduction4Reason As System.Windows.Forms.ComboBox
    Friend WithEvents drp_Deduction3Reason As System.Windows.Forms.ComboBox
    Friend WithEvents drp_Deduction2Reason As System.Windows.Forms.ComboBox
    Friend WithEvents drp_Deduction1Reason As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_PTNo As System.Windows.Forms.TextBox
    Friend WithEvents txt_ESINo As System.Windows.Forms.TextBox
    Friend WithEvents txt_PFNo As System.Windows.Forms.TextBox
    Friend WithEvents txt_PanNo As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_PT As System.Windows.Forms.TextBox
    Friend WithEvents txt_ESI As System.Windows.Forms.TextBox
    Friend WithEvents Chk_ESI As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_PT As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txt_PF As System.Windows.Forms.TextBox
    Friend WithEvents txt_VPF As System.Windows.Forms.TextBox
    Friend WithEvents txt_TDS As System.Windows.Forms.TextBox
    Friend WithEvents Chk_VPF As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_PF As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_TDS As System.Windows.Forms.CheckBox
    Friend WithEvents chk_OT As System.Windows.Forms.CheckBox
    Friend WithEvents txt_HRA As System.Windows.Forms.TextBox
    Friend WithEvents txt_DA As System.Windows.Forms.TextBox
    Friend WithEvents txt_Convenyance As System.Windows.Forms.TextBox
    Friend WithEvents txt_OT As System.Windows.Forms.TextBox
    Friend WithEvents txt_Basic As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btn_add As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents lbl_EmployeeId As System.Windows.Forms.Label
    Friend WithEvents txt_Deduction5 As System.Windows.Forms.TextBox
    Friend WithEvents txt_Deduction4 As System.Windows.Forms.TextBox
    Friend WithEvents txt_Deduction3 As System.Windows.Forms.TextBox
    Friend WithEvents txt_Deduction2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_Deduction1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents chk_IsBankPayment As System.Windows.Forms.CheckBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txt_BankAccount As System.Windows.Forms.TextBox
    Friend WithEvents txt_LTA As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txt_IncomeTax As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txt_BankName As System.Windows.Forms.ComboBox
End Class
