<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFormulaBuilder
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
        Me.btn_Basic = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btn_Clearall = New System.Windows.Forms.Button()
        Me.btnBackspace = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.btn_factorial = New System.Windows.Forms.Button()
        Me.btn_cos = New System.Windows.Forms.Button()
        Me.btn_Sin = New System.Windows.Forms.Button()
        Me.btn_Power = New System.Windows.Forms.Button()
        Me.btn_CloseBigBracket = New System.Windows.Forms.Button()
        Me.btn_plus = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.btn_OpenMiddleBracket = New System.Windows.Forms.Button()
        Me.btn_OpenBigBracket = New System.Windows.Forms.Button()
        Me.btn_CloseSmallBracket = New System.Windows.Forms.Button()
        Me.btn_divide = New System.Windows.Forms.Button()
        Me.btn_multiply = New System.Windows.Forms.Button()
        Me.btn_OpenMiddlelBracket = New System.Windows.Forms.Button()
        Me.btn_OpenSmallBracket = New System.Windows.Forms.Button()
        Me.btn_minus = New System.Windows.Forms.Button()
        Me.btn_sqrt = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btn_8 = New System.Windows.Forms.Button()
        Me.btn_7 = New System.Windows.Forms.Button()
        Me.btn_dot = New System.Windows.Forms.Button()
        Me.btn_6 = New System.Windows.Forms.Button()
        Me.btn_2 = New System.Windows.Forms.Button()
        Me.btn_0 = New System.Windows.Forms.Button()
        Me.btn_1 = New System.Windows.Forms.Button()
        Me.btn_3 = New System.Windows.Forms.Button()
        Me.btn_5 = New System.Windows.Forms.Button()
        Me.btn_4 = New System.Windows.Forms.Button()
        Me.btn_9 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Btn_HRA = New System.Windows.Forms.Button()
        Me.btn_DA = New System.Windows.Forms.Button()
        Me.btn_Conveyance = New System.Windows.Forms.Button()
        Me.txt_Formula = New System.Windows.Forms.TextBox()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.btn_Ok = New System.Windows.Forms.Button()
        Me.btn_VerifyFormula = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_Basic
        '
        Me.btn_Basic.Location = New System.Drawing.Point(6, 10)
        Me.btn_Basic.Name = "btn_Basic"
        Me.btn_Basic.Size = New System.Drawing.Size(75, 23)
        Me.btn_Basic.TabIndex = 0
        Me.btn_Basic.Text = "Basic"
        Me.btn_Basic.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn_Clearall)
        Me.GroupBox1.Controls.Add(Me.btnBackspace)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.txt_Formula)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(407, 214)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Formula Bulider"
        '
        'btn_Clearall
        '
        Me.btn_Clearall.Location = New System.Drawing.Point(326, 59)
        Me.btn_Clearall.Name = "btn_Clearall"
        Me.btn_Clearall.Size = New System.Drawing.Size(75, 23)
        Me.btn_Clearall.TabIndex = 31
        Me.btn_Clearall.Text = "Clear All"
        Me.btn_Clearall.UseVisualStyleBackColor = True
        '
        'btnBackspace
        '
        Me.btnBackspace.Location = New System.Drawing.Point(245, 59)
        Me.btnBackspace.Name = "btnBackspace"
        Me.btnBackspace.Size = New System.Drawing.Size(75, 23)
        Me.btnBackspace.TabIndex = 29
        Me.btnBackspace.Text = "Backspace"
        Me.btnBackspace.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btn_factorial)
        Me.GroupBox4.Controls.Add(Me.btn_cos)
        Me.GroupBox4.Controls.Add(Me.btn_Sin)
        Me.GroupBox4.Controls.Add(Me.btn_Power)
        Me.GroupBox4.Controls.Add(Me.btn_CloseBigBracket)
        Me.GroupBox4.Controls.Add(Me.btn_plus)
        Me.GroupBox4.Controls.Add(Me.Button19)
        Me.GroupBox4.Controls.Add(Me.btn_OpenMiddleBracket)
        Me.GroupBox4.Controls.Add(Me.btn_OpenBigBracket)
        Me.GroupBox4.Controls.Add(Me.btn_CloseSmallBracket)
        Me.GroupBox4.Controls.Add(Me.btn_divide)
        Me.GroupBox4.Controls.Add(Me.btn_multiply)
        Me.GroupBox4.Controls.Add(Me.btn_OpenMiddlelBracket)
        Me.GroupBox4.Controls.Add(Me.btn_OpenSmallBracket)
        Me.GroupBox4.Controls.Add(Me.btn_minus)
        Me.GroupBox4.Controls.Add(Me.btn_sqrt)
        Me.GroupBox4.Location = New System.Drawing.Point(231, 81)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(170, 125)
        Me.GroupBox4.TabIndex = 28
        Me.GroupBox4.TabStop = False
        '
        'btn_factorial
        '
        Me.btn_factorial.Location = New System.Drawing.Point(123, 95)
        Me.btn_factorial.Name = "btn_factorial"
        Me.btn_factorial.Size = New System.Drawing.Size(41, 23)
        Me.btn_factorial.TabIndex = 29
        Me.btn_factorial.Text = "!"
        Me.btn_factorial.UseVisualStyleBackColor = True
        '
        'btn_cos
        '
        Me.btn_cos.Location = New System.Drawing.Point(123, 66)
        Me.btn_cos.Name = "btn_cos"
        Me.btn_cos.Size = New System.Drawing.Size(41, 23)
        Me.btn_cos.TabIndex = 28
        Me.btn_cos.Text = "Cos"
        Me.btn_cos.UseVisualStyleBackColor = True
        '
        'btn_Sin
        '
        Me.btn_Sin.Location = New System.Drawing.Point(123, 40)
        Me.btn_Sin.Name = "btn_Sin"
        Me.btn_Sin.Size = New System.Drawing.Size(41, 23)
        Me.btn_Sin.TabIndex = 27
        Me.btn_Sin.Text = "Sin"
        Me.btn_Sin.UseVisualStyleBackColor = True
        '
        'btn_Power
        '
        Me.btn_Power.Location = New System.Drawing.Point(85, 95)
        Me.btn_Power.Name = "btn_Power"
        Me.btn_Power.Size = New System.Drawing.Size(32, 23)
        Me.btn_Power.TabIndex = 26
        Me.btn_Power.Text = "^"
        Me.btn_Power.UseVisualStyleBackColor = True
        '
        'btn_CloseBigBracket
        '
        Me.btn_CloseBigBracket.Location = New System.Drawing.Point(85, 39)
        Me.btn_CloseBigBracket.Name = "btn_CloseBigBracket"
        Me.btn_CloseBigBracket.Size = New System.Drawing.Size(32, 23)
        Me.btn_CloseBigBracket.TabIndex = 21
        Me.btn_CloseBigBracket.Text = "]"
        Me.btn_CloseBigBracket.UseVisualStyleBackColor = True
        '
        'btn_plus
        '
        Me.btn_plus.Location = New System.Drawing.Point(9, 10)
        Me.btn_plus.Name = "btn_plus"
        Me.btn_plus.Size = New System.Drawing.Size(32, 23)
        Me.btn_plus.TabIndex = 14
        Me.btn_plus.Text = "+"
        Me.btn_plus.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(47, 95)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(32, 23)
        Me.Button19.TabIndex = 25
        Me.Button19.Text = "%"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'btn_OpenMiddleBracket
        '
        Me.btn_OpenMiddleBracket.Location = New System.Drawing.Point(85, 67)
        Me.btn_OpenMiddleBracket.Name = "btn_OpenMiddleBracket"
        Me.btn_OpenMiddleBracket.Size = New System.Drawing.Size(32, 23)
        Me.btn_OpenMiddleBracket.TabIndex = 15
        Me.btn_OpenMiddleBracket.Text = "}"
        Me.btn_OpenMiddleBracket.UseVisualStyleBackColor = True
        '
        'btn_OpenBigBracket
        '
        Me.btn_OpenBigBracket.Location = New System.Drawing.Point(47, 39)
        Me.btn_OpenBigBracket.Name = "btn_OpenBigBracket"
        Me.btn_OpenBigBracket.Size = New System.Drawing.Size(32, 23)
        Me.btn_OpenBigBracket.TabIndex = 24
        Me.btn_OpenBigBracket.Text = "["
        Me.btn_OpenBigBracket.UseVisualStyleBackColor = True
        '
        'btn_CloseSmallBracket
        '
        Me.btn_CloseSmallBracket.Location = New System.Drawing.Point(85, 10)
        Me.btn_CloseSmallBracket.Name = "btn_CloseSmallBracket"
        Me.btn_CloseSmallBracket.Size = New System.Drawing.Size(32, 23)
        Me.btn_CloseSmallBracket.TabIndex = 16
        Me.btn_CloseSmallBracket.Text = ")"
        Me.btn_CloseSmallBracket.UseVisualStyleBackColor = True
        '
        'btn_divide
        '
        Me.btn_divide.Location = New System.Drawing.Point(9, 95)
        Me.btn_divide.Name = "btn_divide"
        Me.btn_divide.Size = New System.Drawing.Size(32, 23)
        Me.btn_divide.TabIndex = 23
        Me.btn_divide.Text = "/"
        Me.btn_divide.UseVisualStyleBackColor = True
        '
        'btn_multiply
        '
        Me.btn_multiply.Location = New System.Drawing.Point(9, 68)
        Me.btn_multiply.Name = "btn_multiply"
        Me.btn_multiply.Size = New System.Drawing.Size(32, 23)
        Me.btn_multiply.TabIndex = 17
        Me.btn_multiply.Text = "*"
        Me.btn_multiply.UseVisualStyleBackColor = True
        '
        'btn_OpenMiddlelBracket
        '
        Me.btn_OpenMiddlelBracket.Location = New System.Drawing.Point(47, 67)
        Me.btn_OpenMiddlelBracket.Name = "btn_OpenMiddlelBracket"
        Me.btn_OpenMiddlelBracket.Size = New System.Drawing.Size(32, 23)
        Me.btn_OpenMiddlelBracket.TabIndex = 22
        Me.btn_OpenMiddlelBracket.Text = "{"
        Me.btn_OpenMiddlelBracket.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_OpenMiddlelBracket.UseVisualStyleBackColor = True
        '
        'btn_OpenSmallBracket
        '
        Me.btn_OpenSmallBracket.Location = New System.Drawing.Point(47, 10)
        Me.btn_OpenSmallBracket.Name = "btn_OpenSmallBracket"
        Me.btn_OpenSmallBracket.Size = New System.Drawing.Size(32, 23)
        Me.btn_OpenSmallBracket.TabIndex = 18
        Me.btn_OpenSmallBracket.Text = "("
        Me.btn_OpenSmallBracket.UseVisualStyleBackColor = True
        '
        'btn_minus
        '
        Me.btn_minus.Location = New System.Drawing.Point(9, 39)
        Me.btn_minus.Name = "btn_minus"
        Me.btn_minus.Size = New System.Drawing.Size(32, 23)
        Me.btn_minus.TabIndex = 19
        Me.btn_minus.Text = "-"
        Me.btn_minus.UseVisualStyleBackColor = True
        '
        'btn_sqrt
        '
        Me.btn_sqrt.Location = New System.Drawing.Point(123, 10)
        Me.btn_sqrt.Name = "btn_sqrt"
        Me.btn_sqrt.Size = New System.Drawing.Size(41, 23)
        Me.btn_sqrt.TabIndex = 20
        Me.btn_sqrt.Text = "Sqrt"
        Me.btn_sqrt.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btn_8)
        Me.GroupBox3.Controls.Add(Me.btn_7)
        Me.GroupBox3.Controls.Add(Me.btn_dot)
        Me.GroupBox3.Controls.Add(Me.btn_6)
        Me.GroupBox3.Controls.Add(Me.btn_2)
        Me.GroupBox3.Controls.Add(Me.btn_0)
        Me.GroupBox3.Controls.Add(Me.btn_1)
        Me.GroupBox3.Controls.Add(Me.btn_3)
        Me.GroupBox3.Controls.Add(Me.btn_5)
        Me.GroupBox3.Controls.Add(Me.btn_4)
        Me.GroupBox3.Controls.Add(Me.btn_9)
        Me.GroupBox3.Location = New System.Drawing.Point(100, 80)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(125, 125)
        Me.GroupBox3.TabIndex = 27
        Me.GroupBox3.TabStop = False
        '
        'btn_8
        '
        Me.btn_8.Location = New System.Drawing.Point(47, 10)
        Me.btn_8.Name = "btn_8"
        Me.btn_8.Size = New System.Drawing.Size(32, 23)
        Me.btn_8.TabIndex = 21
        Me.btn_8.Text = "8"
        Me.btn_8.UseVisualStyleBackColor = True
        '
        'btn_7
        '
        Me.btn_7.Location = New System.Drawing.Point(9, 10)
        Me.btn_7.Name = "btn_7"
        Me.btn_7.Size = New System.Drawing.Size(32, 23)
        Me.btn_7.TabIndex = 14
        Me.btn_7.Text = "7"
        Me.btn_7.UseVisualStyleBackColor = True
        '
        'btn_dot
        '
        Me.btn_dot.Location = New System.Drawing.Point(85, 97)
        Me.btn_dot.Name = "btn_dot"
        Me.btn_dot.Size = New System.Drawing.Size(32, 23)
        Me.btn_dot.TabIndex = 25
        Me.btn_dot.Text = "."
        Me.btn_dot.UseVisualStyleBackColor = True
        '
        'btn_6
        '
        Me.btn_6.Location = New System.Drawing.Point(85, 39)
        Me.btn_6.Name = "btn_6"
        Me.btn_6.Size = New System.Drawing.Size(32, 23)
        Me.btn_6.TabIndex = 15
        Me.btn_6.Text = "6"
        Me.btn_6.UseVisualStyleBackColor = True
        '
        'btn_2
        '
        Me.btn_2.Location = New System.Drawing.Point(47, 68)
        Me.btn_2.Name = "btn_2"
        Me.btn_2.Size = New System.Drawing.Size(32, 23)
        Me.btn_2.TabIndex = 16
        Me.btn_2.Text = "2"
        Me.btn_2.UseVisualStyleBackColor = True
        '
        'btn_0
        '
        Me.btn_0.Location = New System.Drawing.Point(9, 96)
        Me.btn_0.Name = "btn_0"
        Me.btn_0.Size = New System.Drawing.Size(70, 23)
        Me.btn_0.TabIndex = 23
        Me.btn_0.Text = "0"
        Me.btn_0.UseVisualStyleBackColor = True
        '
        'btn_1
        '
        Me.btn_1.Location = New System.Drawing.Point(9, 68)
        Me.btn_1.Name = "btn_1"
        Me.btn_1.Size = New System.Drawing.Size(32, 23)
        Me.btn_1.TabIndex = 17
        Me.btn_1.Text = "1"
        Me.btn_1.UseVisualStyleBackColor = True
        '
        'btn_3
        '
        Me.btn_3.Location = New System.Drawing.Point(85, 68)
        Me.btn_3.Name = "btn_3"
        Me.btn_3.Size = New System.Drawing.Size(32, 23)
        Me.btn_3.TabIndex = 22
        Me.btn_3.Text = "3"
        Me.btn_3.UseVisualStyleBackColor = True
        '
        'btn_5
        '
        Me.btn_5.Location = New System.Drawing.Point(47, 39)
        Me.btn_5.Name = "btn_5"
        Me.btn_5.Size = New System.Drawing.Size(32, 23)
        Me.btn_5.TabIndex = 18
        Me.btn_5.Text = "5"
        Me.btn_5.UseVisualStyleBackColor = True
        '
        'btn_4
        '
        Me.btn_4.Location = New System.Drawing.Point(9, 39)
        Me.btn_4.Name = "btn_4"
        Me.btn_4.Size = New System.Drawing.Size(32, 23)
        Me.btn_4.TabIndex = 19
        Me.btn_4.Text = "4"
        Me.btn_4.UseVisualStyleBackColor = True
        '
        'btn_9
        '
        Me.btn_9.Location = New System.Drawing.Point(85, 10)
        Me.btn_9.Name = "btn_9"
        Me.btn_9.Size = New System.Drawing.Size(32, 23)
        Me.btn_9.TabIndex = 20
        Me.btn_9.Text = "9"
        Me.btn_9.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btn_Basic)
        Me.GroupBox2.Controls.Add(Me.Btn_HRA)
        Me.GroupBox2.Controls.Add(Me.btn_DA)
        Me.GroupBox2.Controls.Add(Me.btn_Conveyance)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 80)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(88, 124)
        Me.GroupBox2.TabIndex = 26
        Me.GroupBox2.TabStop = False
        '
        'Btn_HRA
        '
        Me.Btn_HRA.Location = New System.Drawing.Point(6, 38)
        Me.Btn_HRA.Name = "Btn_HRA"
        Me.Btn_HRA.Size = New System.Drawing.Size(75, 23)
        Me.Btn_HRA.TabIndex = 11
        Me.Btn_HRA.Text = "HRA"
        Me.Btn_HRA.UseVisualStyleBackColor = True
        '
        'btn_DA
        '
        Me.btn_DA.Location = New System.Drawing.Point(6, 68)
        Me.btn_DA.Name = "btn_DA"
        Me.btn_DA.Size = New System.Drawing.Size(75, 23)
        Me.btn_DA.TabIndex = 12
        Me.btn_DA.Text = "DA"
        Me.btn_DA.UseVisualStyleBackColor = True
        '
        'btn_Conveyance
        '
        Me.btn_Conveyance.Location = New System.Drawing.Point(6, 96)
        Me.btn_Conveyance.Name = "btn_Conveyance"
        Me.btn_Conveyance.Size = New System.Drawing.Size(75, 23)
        Me.btn_Conveyance.TabIndex = 13
        Me.btn_Conveyance.Text = "Conveyance"
        Me.btn_Conveyance.UseVisualStyleBackColor = True
        '
        'txt_Formula
        '
        Me.txt_Formula.BackColor = System.Drawing.Color.White
        Me.txt_Formula.Enabled = False
        Me.txt_Formula.ForeColor = System.Drawing.Color.Black
        Me.txt_Formula.Location = New System.Drawing.Point(6, 19)
        Me.txt_Formula.Multiline = True
        Me.txt_Formula.Name = "txt_Formula"
        Me.txt_Formula.ReadOnly = True
        Me.txt_Formula.Size = New System.Drawing.Size(395, 34)
        Me.txt_Formula.TabIndex = 10
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(364, 232)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(56, 23)
        Me.btn_Close.TabIndex = 21
        Me.btn_Close.Text = "Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btn_Ok
        '
        Me.btn_Ok.Location = New System.Drawing.Point(318, 232)
        Me.btn_Ok.Name = "btn_Ok"
        Me.btn_Ok.Size = New System.Drawing.Size(40, 23)
        Me.btn_Ok.TabIndex = 19
        Me.btn_Ok.Text = "Ok"
        Me.btn_Ok.UseVisualStyleBackColor = True
        '
        'btn_VerifyFormula
        '
        Me.btn_VerifyFormula.Location = New System.Drawing.Point(15, 232)
        Me.btn_VerifyFormula.Name = "btn_VerifyFormula"
        Me.btn_VerifyFormula.Size = New System.Drawing.Size(91, 23)
        Me.btn_VerifyFormula.TabIndex = 20
        Me.btn_VerifyFormula.Text = "Verify Formula"
        Me.btn_VerifyFormula.UseVisualStyleBackColor = True
        '
        'frmFormulaBuilder
        '
        Me.AcceptButton = Me.btn_Ok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(431, 266)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.btn_Ok)
        Me.Controls.Add(Me.btn_VerifyFormula)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFormulaBuilder"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Formula Builder"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_Basic As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_dot As System.Windows.Forms.Button
    Friend WithEvents btn_0 As System.Windows.Forms.Button
    Friend WithEvents btn_3 As System.Windows.Forms.Button
    Friend WithEvents btn_8 As System.Windows.Forms.Button
    Friend WithEvents btn_9 As System.Windows.Forms.Button
    Friend WithEvents btn_4 As System.Windows.Forms.Button
    Friend WithEvents btn_5 As System.Windows.Forms.Button
    Friend WithEvents btn_1 As System.Windows.Forms.Button
    Friend WithEvents btn_2 As System.Windows.Forms.Button
    Friend WithEvents btn_6 As System.Windows.Forms.Button
    Friend WithEvents btn_7 As System.Windows.Forms.Button
    Friend WithEvents btn_Conveyance As System.Windows.Forms.Button
    Friend WithEvents btn_DA As System.Windows.Forms.Button
    Friend WithEvents Btn_HRA As System.Windows.Forms.Button
    Friend WithEvents txt_Formula As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_CloseBigBracket As System.Windows.Forms.Button
    Friend WithEvents btn_plus As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents btn_OpenMiddleBracket As System.Windows.Forms.Button
    Friend WithEvents btn_OpenBigBracket As System.Windows.Forms.Button
    Friend WithEvents btn_CloseSmallBracket As System.Windows.Forms.Button
    Friend WithEvents btn_divide As System.Windows.Forms.Button
    Friend WithEvents btn_multiply As System.Windows.Forms.Button
    Friend WithEvents btn_OpenMiddlelBracket As System.Windows.Forms.Button
    Friend WithEvents btn_OpenSmallBracket As System.Windows.Forms.Button
    Friend WithEvents btn_minus As System.Windows.Forms.Button
    Friend WithEvents btn_sqrt As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Clearall As System.Windows.Forms.Button
    Friend WithEvents btnBackspace As System.Windows.Forms.Button
    Friend WithEvents btn_factorial As System.Windows.Forms.Button
    Friend WithEvents btn_cos As System.Windows.Forms.Button
    Friend WithEvents btn_Sin As System.Windows.Forms.Button
    Friend WithEvents btn_Power As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents btn_Ok As System.Windows.Forms.Button
    Friend WithEvents btn_VerifyFormula As System.Windows.Forms.Button
End Class
