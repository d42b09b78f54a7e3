<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBuildingLocationDetails
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btn_ParentBuildingLocation = New System.Windows.Forms.Button()
        Me.txt_ParentBuildingLocation = New System.Windows.Forms.TextBox()
        Me.txt_Description = New System.Windows.Forms.TextBox()
        Me.drp_BuildingLocationType = New System.Windows.Forms.ComboBox()
        Me.txt_BuildingLocationName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.btn_Cancel = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn_ParentBuildingLocation)
        Me.GroupBox1.Controls.Add(Me.txt_ParentBuildingLocation)
        Me.GroupBox1.Controls.Add(Me.txt_Description)
        Me.GroupBox1.Controls.Add(Me.drp_BuildingLocationType)
        Me.GroupBox1.Controls.Add(Me.txt_BuildingLocationName)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(4, -2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(370, 182)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'btn_ParentBuildingLocation
        '
        Me.btn_ParentBuildingLocation.Location = New System.Drawing.Point(344, 63)
        Me.btn_ParentBuildingLocation.Name = "btn_ParentBuildingLocation"
        Me.btn_ParentBuildingLocation.Size = New System.Drawing.Size(21, 23)
        Me.btn_ParentBuildingLocation.TabIndex = 4
        Me.btn_ParentBuildingLocation.Text = "..."
        Me.btn_ParentBuildingLocation.UseVisualStyleBackColor = True
        '
        'txt_ParentBuildingLocation
        '
        Me.txt_ParentBuildingLocation.Enabled = False
        Me.txt_ParentBuildingLocation.Location = New System.Drawing.Point(238, 64)
        Me.txt_ParentBuildingLocation.Name = "txt_ParentBuildingLocation"
        Me.txt_ParentBuildingLocation.Size = New System.Drawing.Size(106, 20)
        Me.txt_ParentBuildingLocation.TabIndex = 3
        '
        'txt_Description
        '
        Me.txt_Description.Location = New System.Drawing.Point(68, 101)
        Me.txt_Description.Multiline = True
        Me.txt_Description.Name = "txt_Description"
        Me.txt_Description.Size = New System.Drawing.Size(297, 66)
        Me.txt_Description.TabIndex = 5
        '
        'drp_BuildingLocationType
        '
        Me.drp_BuildingLocationType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_BuildingLocationType.FormattingEnabled = True
        Me.drp_BuildingLocationType.Location = New System.Drawing.Point(68, 62)
        Me.drp_BuildingLocationType.Name = "drp_BuildingLocationType"
        Me.drp_BuildingLocationType.Size = New System.Drawing.Size(121, 21)
        Me.drp_BuildingLocationType.TabIndex = 2
        '
        'txt_BuildingLocationName
        '
        Me.txt_BuildingLocationName.Location = New System.Drawing.Point(68, 24)
        Me.txt_BuildingLocationName.Name = "txt_BuildingLocationName"
        Me.txt_BuildingLocationName.Size = New System.Drawing.Size(297, 20)
        Me.txt_BuildingLocationName.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 129)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Description"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(198, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Parent"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(30, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Type"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(26, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Name"
        '
        'btn_save
        '
        Me.btn_save.Location = New System.Drawing.Point(218, 186)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(75, 23)
        Me.btn_save.TabIndex = 6
        Me.btn_save.Text = "Add"
        Me.btn_save.UseVisualStyleBackColor = True
        '
        'btn_Cancel
        '
        Me.btn_Cancel.Location = New System.Drawing.Point(299, 186)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(75, 23)
        Me.btn_Cancel.TabIndex = 7
        Me.btn_Cancel.Text = "Cancel"
        Me.btn_Cancel.UseVisualStyleBackColor = True
        '
        'frmBuildingLocationDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(377, 214)
        Me.Controls.Add(Me.btn_save)
        Me.Controls.Add(Me.btn_Cancel)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBuildingLocationDetails"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Building Location Details"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents txt_Description As System.Windows.Forms.TextBox
    Friend WithEvents drp_BuildingLocationType As System.Windows.Forms.ComboBox
    Friend WithEvents txt_BuildingLocationName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_ParentBuildingLocation As System.Windows.Forms.Button
    Friend WithEvents txt_ParentBuildingLocation As System.Windows.Forms.TextBox
End Class
