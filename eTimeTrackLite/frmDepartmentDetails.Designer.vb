<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDepartmentDetails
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
        Me.components = New System.ComponentModel.Container()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tbl_DetailsPage = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txt_Description = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_DepartmentShortName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_DepartmentFullName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_Add = New System.Windows.Forms.Button()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.tbl_HeadPage = New System.Windows.Forms.TabPage()
        Me.dg_DepartmentHeads = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddDepartmentHeadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveDepartmentHeadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1.SuspendLayout()
        Me.tbl_DetailsPage.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tbl_HeadPage.SuspendLayout()
        CType(Me.dg_DepartmentHeads, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tbl_DetailsPage)
        Me.TabControl1.Controls.Add(Me.tbl_HeadPage)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(551, 310)
        Me.TabControl1.TabIndex = 7
        '
        'tbl_DetailsPage
        '
        Me.tbl_DetailsPage.Controls.Add(Me.Panel1)
        Me.tbl_DetailsPage.Location = New System.Drawing.Point(4, 22)
        Me.tbl_DetailsPage.Name = "tbl_DetailsPage"
        Me.tbl_DetailsPage.Padding = New System.Windows.Forms.Padding(3)
        Me.tbl_DetailsPage.Size = New System.Drawing.Size(543, 284)
        Me.tbl_DetailsPage.TabIndex = 0
        Me.tbl_DetailsPage.Text = "General Details"
        Me.tbl_DetailsPage.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.btn_Add)
        Me.Panel1.Controls.Add(Me.btn_close)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(537, 278)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txt_Description)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txt_DepartmentShortName)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txt_DepartmentFullName)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(12, 14)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(334, 170)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'txt_Description
        '
        Me.txt_Description.Location = New System.Drawing.Point(128, 76)
        Me.txt_Description.Multiline = True
        Me.txt_Description.Name = "txt_Description"
        Me.txt_Description.Size = New System.Drawing.Size(196, 81)
        Me.txt_Description.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Description"
        '
        'txt_DepartmentShortName
        '
        Me.txt_DepartmentShortName.Location = New System.Drawing.Point(128, 45)
        Me.txt_DepartmentShortName.Name = "txt_DepartmentShortName"
        Me.txt_DepartmentShortName.Size = New System.Drawing.Size(196, 20)
        Me.txt_DepartmentShortName.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(10, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Short Name"
        '
        'txt_DepartmentFullName
        '
        Me.txt_DepartmentFullName.Location = New System.Drawing.Point(128, 14)
        Me.txt_DepartmentFullName.Name = "txt_DepartmentFullName"
        Me.txt_DepartmentFullName.Size = New System.Drawing.Size(196, 20)
        Me.txt_DepartmentFullName.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Department Name"
        '
        'btn_Add
        '
        Me.btn_Add.Location = New System.Drawing.Point(190, 198)
        Me.btn_Add.Name = "btn_Add"
        Me.btn_Add.Size = New System.Drawing.Size(75, 23)
        Me.btn_Add.TabIndex = 5
        Me.btn_Add.Text = "Add"
        Me.btn_Add.UseVisualStyleBackColor = True
        '
        'btn_close
        '
        Me.btn_close.Location = New System.Drawing.Point(271, 198)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(75, 23)
        Me.btn_close.TabIndex = 6
        Me.btn_close.Text = "Close"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'tbl_HeadPage
        '
        Me.tbl_HeadPage.Controls.Add(Me.dg_DepartmentHeads)
        Me.tbl_HeadPage.Location = New System.Drawing.Point(4, 22)
        Me.tbl_HeadPage.Name = "tbl_HeadPage"
        Me.tbl_HeadPage.Padding = New System.Windows.Forms.Padding(3)
        Me.tbl_HeadPage.Size = New System.Drawing.Size(543, 284)
        Me.tbl_HeadPage.TabIndex = 1
        Me.tbl_HeadPage.Text = "Department Heads"
        Me.tbl_HeadPage.UseVisualStyleBackColor = True
        '
        'dg_DepartmentHeads
        '
        Me.dg_DepartmentHeads.AllowUserToAddRows = False
        Me.dg_DepartmentHeads.AllowUserToDeleteRows = False
        Me.dg_DepartmentHeads.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dg_DepartmentHeads.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dg_DepartmentHeads.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg_DepartmentHeads.ContextMenuStrip = Me.ContextMenuStrip1
        Me.dg_DepartmentHeads.Location = New System.Drawing.Point(8, 11)
        Me.dg_DepartmentHeads.Name = "dg_DepartmentHeads"
        Me.dg_DepartmentHeads.ReadOnly = True
        Me.dg_DepartmentHeads.RowHeadersVisible = False
        Me.dg_DepartmentHeads.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.dg_DepartmentHeads.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg_DepartmentHeads.Size = New System.Drawing.Size(527, 263)
        Me.dg_DepartmentHeads.TabIndex = 1
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddDepartmentHeadToolStripMenuItem, Me.RemoveDepartmentHeadToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(215, 70)
        '
        'AddDepartmentHeadToolStripMenuItem
        '
        Me.AddDepartmentHeadToolStripMenuItem.Name = "AddDepartmentHeadToolStripMenuItem"
        Me.AddDepartmentHeadToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.AddDepartmentHeadToolStripMenuItem.Text = "Add Department Head"
        '
        'RemoveDepartmentHeadToolStripMenuItem
        '
        Me.RemoveDepartmentHeadToolStripMenuItem.Name = "RemoveDepartmentHeadToolStripMenuItem"
        Me.RemoveDepartmentHeadToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.RemoveDepartmentHeadToolStripMenuItem.Text = "Remove Department Head"
        '
        'frmDepartmentDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(551, 310)
        Me.Controls.Add(Me.TabControl1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDepartmentDetails"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Department Details"
        Me.TabControl1.ResumeLayout(False)
        Me.tbl_DetailsPage.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tbl_HeadPage.ResumeLayout(False)
        CType(Me.dg_DepartmentHeads, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tbl_DetailsPage As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_Description As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_DepartmentShortName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_DepartmentFullName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_Add As System.Windows.Forms.Button
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents tbl_HeadPage As System.Windows.Forms.TabPage
    Friend WithEvents dg_DepartmentHeads As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddDepartmentHeadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveDepartmentHeadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
