<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShiftGroups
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
        Me.btn_Remove = New System.Windows.Forms.Button()
        Me.btn_add = New System.Windows.Forms.Button()
        Me.btn_RemoveAll = New System.Windows.Forms.Button()
        Me.btn_addAll = New System.Windows.Forms.Button()
        Me.lst_AllowedShiftList = New System.Windows.Forms.ListBox()
        Me.lst_Shift = New System.Windows.Forms.ListBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txt_Shortname = New System.Windows.Forms.TextBox()
        Me.label = New System.Windows.Forms.Label()
        Me.txt_ShiftGroupName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn_Remove)
        Me.GroupBox1.Controls.Add(Me.btn_add)
        Me.GroupBox1.Controls.Add(Me.btn_RemoveAll)
        Me.GroupBox1.Controls.Add(Me.btn_addAll)
        Me.GroupBox1.Controls.Add(Me.lst_AllowedShiftList)
        Me.GroupBox1.Controls.Add(Me.lst_Shift)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.txt_Shortname)
        Me.GroupBox1.Controls.Add(Me.label)
        Me.GroupBox1.Controls.Add(Me.txt_ShiftGroupName)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(513, 252)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Shift Group Details"
        '
        'btn_Remove
        '
        Me.btn_Remove.Location = New System.Drawing.Point(280, 143)
        Me.btn_Remove.Name = "btn_Remove"
        Me.btn_Remove.Size = New System.Drawing.Size(42, 23)
        Me.btn_Remove.TabIndex = 137
        Me.btn_Remove.Text = "<"
        Me.btn_Remove.UseVisualStyleBackColor = True
        '
        'btn_add
        '
        Me.btn_add.Location = New System.Drawing.Point(280, 61)
        Me.btn_add.Name = "btn_add"
        Me.btn_add.Size = New System.Drawing.Size(42, 23)
        Me.btn_add.TabIndex = 136
        Me.btn_add.Text = ">"
        Me.btn_add.UseVisualStyleBackColor = True
        '
        'btn_RemoveAll
        '
        Me.btn_RemoveAll.Location = New System.Drawing.Point(280, 172)
        Me.btn_RemoveAll.Name = "btn_RemoveAll"
        Me.btn_RemoveAll.Size = New System.Drawing.Size(42, 23)
        Me.btn_RemoveAll.TabIndex = 135
        Me.btn_RemoveAll.Text = "<<"
        Me.btn_RemoveAll.UseVisualStyleBackColor = True
        '
        'btn_addAll
        '
        Me.btn_addAll.Location = New System.Drawing.Point(280, 90)
        Me.btn_addAll.Name = "btn_addAll"
        Me.btn_addAll.Size = New System.Drawing.Size(42, 23)
        Me.btn_addAll.TabIndex = 134
        Me.btn_addAll.Text = ">>"
        Me.btn_addAll.UseVisualStyleBackColor = True
        '
        'lst_AllowedShiftList
        '
        Me.lst_AllowedShiftList.FormattingEnabled = True
        Me.lst_AllowedShiftList.Location = New System.Drawing.Point(341, 46)
        Me.lst_AllowedShiftList.Name = "lst_AllowedShiftList"
        Me.lst_AllowedShiftList.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lst_AllowedShiftList.Size = New System.Drawing.Size(162, 199)
        Me.lst_AllowedShiftList.TabIndex = 133
        '
        'lst_Shift
        '
        Me.lst_Shift.FormattingEnabled = True
        Me.lst_Shift.Location = New System.Drawing.Point(92, 45)
        Me.lst_Shift.Name = "lst_Shift"
        Me.lst_Shift.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lst_Shift.Size = New System.Drawing.Size(162, 199)
        Me.lst_Shift.TabIndex = 132
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 46)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(66, 13)
        Me.Label17.TabIndex = 131
        Me.Label17.Text = "Shift Access"
        '
        'txt_Shortname
        '
        Me.txt_Shortname.Location = New System.Drawing.Point(341, 19)
        Me.txt_Shortname.Name = "txt_Shortname"
        Me.txt_Shortname.Size = New System.Drawing.Size(162, 20)
        Me.txt_Shortname.TabIndex = 129
        '
        'label
        '
        Me.label.AutoSize = True
        Me.label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label.Location = New System.Drawing.Point(258, 21)
        Me.label.Name = "label"
        Me.label.Size = New System.Drawing.Size(77, 13)
        Me.label.TabIndex = 130
        Me.label.Text = "Short  Name"
        '
        'txt_ShiftGroupName
        '
        Me.txt_ShiftGroupName.Location = New System.Drawing.Point(92, 18)
        Me.txt_ShiftGroupName.Name = "txt_ShiftGroupName"
        Me.txt_ShiftGroupName.Size = New System.Drawing.Size(162, 20)
        Me.txt_ShiftGroupName.TabIndex = 127
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(47, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 128
        Me.Label1.Text = "Name"
        '
        'btn_close
        '
        Me.btn_close.Location = New System.Drawing.Point(449, 268)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(75, 23)
        Me.btn_close.TabIndex = 28
        Me.btn_close.Text = "Close"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'btn_save
        '
        Me.btn_save.Location = New System.Drawing.Point(368, 268)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(75, 23)
        Me.btn_save.TabIndex = 27
        Me.btn_save.Text = "Add"
        Me.btn_save.UseVisualStyleBackColor = True
        '
        'frmShiftGroups
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(532, 297)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.btn_save)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmShiftGroups"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Shift Groups Details"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Remove As System.Windows.Forms.Button
    Friend WithEvents btn_add As System.Windows.Forms.Button
    Friend WithEvents btn_RemoveAll As System.Windows.Forms.Button
    Friend WithEvents btn_addAll As System.Windows.Forms.Button
    Friend WithEvents lst_AllowedShiftList As System.Windows.Forms.ListBox
    Friend WithEvents lst_Shift As System.Windows.Forms.ListBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txt_Shortname As System.Windows.Forms.TextBox
    Friend WithEvents label As System.Windows.Forms.Label
    Friend WithEvents txt_ShiftGroupName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents btn_save As System.Windows.Forms.Button
End Class
