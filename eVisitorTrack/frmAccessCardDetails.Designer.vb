<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAccessCardDetails
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl_CardNumber = New System.Windows.Forms.Label()
        Me.txt_CardNumber = New System.Windows.Forms.TextBox()
        Me.lbl_CardName = New System.Windows.Forms.Label()
        Me.txt_CardName = New System.Windows.Forms.TextBox()
        Me.lbl_Description = New System.Windows.Forms.Label()
        Me.txt_Description = New System.Windows.Forms.TextBox()
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl_CardNumber
        '
        Me.lbl_CardNumber.AutoSize = True
        Me.lbl_CardNumber.Location = New System.Drawing.Point(12, 15)
        Me.lbl_CardNumber.Name = "lbl_CardNumber"
        Me.lbl_CardNumber.Text = "Card Number"
        '
        'txt_CardNumber
        '
        Me.txt_CardNumber.Location = New System.Drawing.Point(110, 12)
        Me.txt_CardNumber.Name = "txt_CardNumber"
        Me.txt_CardNumber.Size = New System.Drawing.Size(200, 20)
        Me.txt_CardNumber.TabIndex = 0
        '
        'lbl_CardName
        '
        Me.lbl_CardName.AutoSize = True
        Me.lbl_CardName.Location = New System.Drawing.Point(12, 45)
        Me.lbl_CardName.Name = "lbl_CardName"
        Me.lbl_CardName.Text = "Card Name"
        '
        'txt_CardName
        '
        Me.txt_CardName.Location = New System.Drawing.Point(110, 42)
        Me.txt_CardName.Name = "txt_CardName"
        Me.txt_CardName.Size = New System.Drawing.Size(200, 20)
        Me.txt_CardName.TabIndex = 1
        '
        'lbl_Description
        '
        Me.lbl_Description.AutoSize = True
        Me.lbl_Description.Location = New System.Drawing.Point(12, 75)
        Me.lbl_Description.Name = "lbl_Description"
        Me.lbl_Description.Text = "Description"
        '
        'txt_Description
        '
        Me.txt_Description.Location = New System.Drawing.Point(110, 72)
        Me.txt_Description.Multiline = True
        Me.txt_Description.Name = "txt_Description"
        Me.txt_Description.Size = New System.Drawing.Size(200, 50)
        Me.txt_Description.TabIndex = 2
        '
        'btn_Save
        '
        Me.btn_Save.Location = New System.Drawing.Point(154, 135)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(75, 25)
        Me.btn_Save.TabIndex = 3
        Me.btn_Save.Text = "Add"
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(235, 135)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(75, 25)
        Me.btn_Close.TabIndex = 4
        Me.btn_Close.Text = "Close"
        '
        'frmAccessCardDetails
        '
        Me.AcceptButton = Me.btn_Save
        Me.CancelButton = Me.btn_Close
        Me.ClientSize = New System.Drawing.Size(324, 172)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbl_CardNumber, Me.txt_CardNumber, Me.lbl_CardName, Me.txt_CardName, Me.lbl_Description, Me.txt_Description, Me.btn_Save, Me.btn_Close})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAccessCardDetails"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Access Card Details"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents lbl_CardNumber As System.Windows.Forms.Label
    Friend WithEvents txt_CardNumber As System.Windows.Forms.TextBox
    Friend WithEvents lbl_CardName As System.Windows.Forms.Label
    Friend WithEvents txt_CardName As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Description As System.Windows.Forms.Label
    Friend WithEvents txt_Description As System.Windows.Forms.TextBox
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
End Class
