<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmServerSentCommands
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Dg_ServerSentCommands = New System.Windows.Forms.DataGridView()
        Me.Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ControllerName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CreatedDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CommandContent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ExecutionDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Status1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ct_ServerSentCommands = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lbl_TotalRecords = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lnk_Refresh = New System.Windows.Forms.LinkLabel()
        CType(Me.Dg_ServerSentCommands, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ct_ServerSentCommands.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Dg_ServerSentCommands
        '
        Me.Dg_ServerSentCommands.AllowUserToAddRows = False
        Me.Dg_ServerSentCommands.AllowUserToDeleteRows = False
        Me.Dg_ServerSentCommands.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.Dg_ServerSentCommands.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Dg_ServerSentCommands.BackgroundColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Dg_ServerSentCommands.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.Menu
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dg_ServerSentCommands.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.Dg_ServerSentCommands.ColumnHeadersHeight = 25
        Me.Dg_ServerSentCommands.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Dg_ServerSentCommands.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Id, Me.ControllerName, Me.CreatedDate, Me.CommandContent, Me.ExecutionDate, Me.Status, Me.Status1})
        Me.Dg_ServerSentCommands.ContextMenuStrip = Me.ct_ServerSentCommands
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Dg_ServerSentCommands.DefaultCellStyle = DataGridViewCellStyle7
        Me.Dg_ServerSentCommands.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dg_ServerSentCommands.EnableHeadersVisualStyles = False
        Me.Dg_ServerSentCommands.GridColor = System.Drawing.Color.Black
        Me.Dg_ServerSentCommands.Location = New System.Drawing.Point(0, 0)
        Me.Dg_ServerSentCommands.Name = "Dg_ServerSentCommands"
        Me.Dg_ServerSentCommands.ReadOnly = True
        Me.Dg_ServerSentCommands.RowHeadersVisible = False
        Me.Dg_ServerSentCommands.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dg_ServerSentCommands.Size = New System.Drawing.Size(977, 344)
        Me.Dg_ServerSentCommands.TabIndex = 0
        '
        'Id
        '
        Me.Id.DataPropertyName = "ControllerCommandId"
        Me.Id.HeaderText = "ControllerCommandId"
        Me.Id.Name = "Id"
        Me.Id.ReadOnly = True
        Me.Id.Visible = False
        '
        'ControllerName
        '
        Me.ControllerName.DataPropertyName = "ControllerName"
        Me.ControllerName.HeaderText = "Controller Name"
        Me.ControllerName.Name = "ControllerName"
        Me.ControllerName.ReadOnly = True
        Me.ControllerName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ControllerName.Width = 135
        '
        'CreatedDate
        '
        Me.CreatedDate.DataPropertyName = "CreatedDate"
        DataGridViewCellStyle3.Format = "dd MMM yyyy HH:mm"
        Me.CreatedDate.DefaultCellStyle = DataGridViewCellStyle3
        Me.CreatedDate.HeaderText = "Created Date"
        Me.CreatedDate.Name = "CreatedDate"
        Me.CreatedDate.ReadOnly = True
        Me.CreatedDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CreatedDate.Width = 110
        '
        'CommandContent
        '
        Me.CommandContent.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.CommandContent.DataPropertyName = "CommandContent"
        Me.CommandContent.HeaderText = "Commands"
        Me.CommandContent.Name = "CommandContent"
        Me.CommandContent.ReadOnly = True
        Me.CommandContent.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ExecutionDate
        '
        Me.ExecutionDate.DataPropertyName = "ExecutionDate"
        DataGridViewCellStyle5.Format = "dd MMM yyyy HH:mm"
        Me.ExecutionDate.DefaultCellStyle = DataGridViewCellStyle5
        Me.ExecutionDate.HeaderText = "Execution Date"
        Me.ExecutionDate.Name = "ExecutionDate"
        Me.ExecutionDate.ReadOnly = True
        Me.ExecutionDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ExecutionDate.Width = 110
        '
        'Status
        '
        Me.Status.DataPropertyName = "Status"
        Me.Status.HeaderText = "Status"
        Me.Status.Name = "Status"
        Me.Status.ReadOnly = True
        Me.Status.Visible = False
        Me.Status.Width = 10
        '
        'Status1
        '
        Me.Status1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Status1.HeaderText = "Status"
        Me.Status1.Name = "Status1"
        Me.Status1.ReadOnly = True
        Me.Status1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Status1.Width = 85
        '
        'ct_ServerSentCommands
        '
        Me.ct_ServerSentCommands.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteToolStripMenuItem})
        Me.ct_ServerSentCommands.Name = "ct_ServerSentCommands"
        Me.ct_ServerSentCommands.Size = New System.Drawing.Size(117, 26)
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Dg_ServerSentCommands)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 38)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(977, 344)
        Me.Panel1.TabIndex = 11
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.LightGray
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbl_TotalRecords})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 382)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(977, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 9
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lbl_TotalRecords
        '
        Me.lbl_TotalRecords.Name = "lbl_TotalRecords"
        Me.lbl_TotalRecords.Size = New System.Drawing.Size(111, 17)
        Me.lbl_TotalRecords.Text = "ToolStripStatusLabel1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(3, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(187, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Server Sent Commands"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Panel2.Controls.Add(Me.lnk_Refresh)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(977, 38)
        Me.Panel2.TabIndex = 8
        '
        'lnk_Refresh
        '
        Me.lnk_Refresh.AutoSize = True
        Me.lnk_Refresh.Location = New System.Drawing.Point(921, 9)
        Me.lnk_Refresh.Name = "lnk_Refresh"
        Me.lnk_Refresh.Size = New System.Drawing.Size(44, 13)
        Me.lnk_Refresh.TabIndex = 1
        Me.lnk_Refresh.TabStop = True
        Me.lnk_Refresh.Text = "Refresh"
        '
        'frmServerSentCommands
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(977, 404)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmServerSentCommands"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Server Sent Commands"
        CType(Me.Dg_ServerSentCommands, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ct_ServerSentCommands.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Dg_ServerSentCommands As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lbl_TotalRecords As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ct_ServerSentCommands As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ControllerName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CreatedDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CommandContent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExecutionDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Status1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lnk_Refresh As System.Windows.Forms.LinkLabel
End Class
