<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGrpTimeZone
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGrpTimeZone))
        Me.grp_grpTZ = New System.Windows.Forms.GroupBox
        Me.btn_Save = New System.Windows.Forms.Button
        Me.drp_Tp3 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.drp_Tp2 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.drp_Tp1 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.mstxt_GrpId = New System.Windows.Forms.MaskedTextBox
        Me.btn_GetTZ = New System.Windows.Forms.Button
        Me.eDataTransfer = New Axzkemkeeper.AxCZKEM
        Me.grp_grpTZ.SuspendLayout()
        CType(Me.eDataTransfer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grp_grpTZ
        '
        Me.grp_grpTZ.Controls.Add(Me.eDataTransfer)
        Me.grp_grpTZ.Controls.Add(Me.btn_Save)
        Me.grp_grpTZ.Controls.Add(Me.drp_Tp3)
        Me.grp_grpTZ.Controls.Add(Me.Label3)
        Me.grp_grpTZ.Controls.Add(Me.drp_Tp2)
        Me.grp_grpTZ.Controls.Add(Me.Label2)
        Me.grp_grpTZ.Controls.Add(Me.drp_Tp1)
        Me.grp_grpTZ.Controls.Add(Me.Label1)
        Me.grp_grpTZ.Enabled = False
        Me.grp_grpTZ.Location = New System.Drawing.Point(5, 39)
        Me.grp_grpTZ.Name = "grp_grpTZ"
        Me.grp_grpTZ.Size = New System.Drawing.Size(249, 148)
        Me.grp_grpTZ.TabIndex = 0
        Me.grp_grpTZ.TabStop = False
        Me.grp_grpTZ.Text = "Group Time Zone"
        '
        'btn_Save
        '
        Me.btn_Save.Location = New System.Drawing.Point(163, 116)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(75, 23)
        Me.btn_Save.TabIndex = 2
        Me.btn_Save.Text = "Save"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'drp_Tp3
        '
        Me.drp_Tp3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Tp3.FormattingEnabled = True
        Me.drp_Tp3.Location = New System.Drawing.Point(77, 86)
        Me.drp_Tp3.Name = "drp_Tp3"
        Me.drp_Tp3.Size = New System.Drawing.Size(161, 21)
        Me.drp_Tp3.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Time Zone 3"
        '
        'drp_Tp2
        '
        Me.drp_Tp2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Tp2.FormattingEnabled = True
        Me.drp_Tp2.Location = New System.Drawing.Point(77, 52)
        Me.drp_Tp2.Name = "drp_Tp2"
        Me.drp_Tp2.Size = New System.Drawing.Size(161, 21)
        Me.drp_Tp2.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Time Zone 2"
        '
        'drp_Tp1
        '
        Me.drp_Tp1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_Tp1.FormattingEnabled = True
        Me.drp_Tp1.Location = New System.Drawing.Point(77, 18)
        Me.drp_Tp1.Name = "drp_Tp1"
        Me.drp_Tp1.Size = New System.Drawing.Size(161, 21)
        Me.drp_Tp1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Time Zone 1"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Group Id"
        '
        'mstxt_GrpId
        '
        Me.mstxt_GrpId.Location = New System.Drawing.Point(82, 12)
        Me.mstxt_GrpId.Mask = "00000"
        Me.mstxt_GrpId.Name = "mstxt_GrpId"
        Me.mstxt_GrpId.Size = New System.Drawing.Size(63, 20)
        Me.mstxt_GrpId.TabIndex = 2
        Me.mstxt_GrpId.ValidatingType = GetType(Integer)
        '
        'btn_GetTZ
        '
        Me.btn_GetTZ.Location = New System.Drawing.Point(151, 10)
        Me.btn_GetTZ.Name = "btn_GetTZ"
        Me.btn_GetTZ.Size = New System.Drawing.Size(92, 23)
        Me.btn_GetTZ.TabIndex = 3
        Me.btn_GetTZ.Text = "Get Time Zone"
        Me.btn_GetTZ.UseVisualStyleBackColor = True
        '
        'eDataTransfer
        '
        Me.eDataTransfer.Enabled = True
        Me.eDataTransfer.Location = New System.Drawing.Point(8, 115)
        Me.eDataTransfer.Name = "eDataTransfer"
        Me.eDataTransfer.OcxState = CType(resources.GetObject("eDataTransfer.OcxState"), System.Windows.Forms.AxHost.State)
        Me.eDataTransfer.Size = New System.Drawing.Size(35, 27)
        Me.eDataTransfer.TabIndex = 6
        Me.eDataTransfer.Visible = False
        '
        'frmGrpTimeZone
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(261, 198)
        Me.Controls.Add(Me.btn_GetTZ)
        Me.Controls.Add(Me.mstxt_GrpId)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.grp_grpTZ)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGrpTimeZone"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Define Group Time Zone"
        Me.grp_grpTZ.ResumeLayout(False)
        Me.grp_grpTZ.PerformLayout()
        CType(Me.eDataTransfer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grp_grpTZ As System.Windows.Forms.GroupBox
    Friend WithEvents drp_Tp3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents drp_Tp2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents drp_Tp1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents mstxt_GrpId As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btn_GetTZ As System.Windows.Forms.Button
    Friend WithEvents eDataTransfer As Axzkemkeeper.AxCZKEM
End Class
