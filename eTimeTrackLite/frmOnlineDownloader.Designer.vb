<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOnlineDownloader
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOnlineDownloader))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btn_Exit = New System.Windows.Forms.Button()
        Me.btn_StopAll = New System.Windows.Forms.Button()
        Me.btn_Start = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.tv_Controller = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.dg_OnlineDownloader = New System.Windows.Forms.DataGridView()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SlNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DownloadDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeviceName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmployeeCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VerifyType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LogDateTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Eventdescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InOutState = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.dg_OnlineDownloader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1118, 39)
        Me.Panel1.TabIndex = 0
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.btn_Exit)
        Me.Panel5.Controls.Add(Me.btn_StopAll)
        Me.Panel5.Controls.Add(Me.btn_Start)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel5.Location = New System.Drawing.Point(828, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(288, 37)
        Me.Panel5.TabIndex = 1
        '
        'btn_Exit
        '
        Me.btn_Exit.Location = New System.Drawing.Point(215, 7)
        Me.btn_Exit.Name = "btn_Exit"
        Me.btn_Exit.Size = New System.Drawing.Size(57, 23)
        Me.btn_Exit.TabIndex = 5
        Me.btn_Exit.Text = "Exit"
        Me.btn_Exit.UseVisualStyleBackColor = True
        '
        'btn_StopAll
        '
        Me.btn_StopAll.Location = New System.Drawing.Point(154, 7)
        Me.btn_StopAll.Name = "btn_StopAll"
        Me.btn_StopAll.Size = New System.Drawing.Size(55, 23)
        Me.btn_StopAll.TabIndex = 3
        Me.btn_StopAll.Text = "Stop"
        Me.btn_StopAll.UseVisualStyleBackColor = True
        '
        'btn_Start
        '
        Me.btn_Start.Location = New System.Drawing.Point(93, 7)
        Me.btn_Start.Name = "btn_Start"
        Me.btn_Start.Size = New System.Drawing.Size(55, 23)
        Me.btn_Start.TabIndex = 0
        Me.btn_Start.Text = "Start"
        Me.btn_Start.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(200, 37)
        Me.Panel4.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(11, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(151, 18)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Online Downloader"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.tv_Controller)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 39)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(243, 452)
        Me.Panel2.TabIndex = 1
        '
        'tv_Controller
        '
        Me.tv_Controller.CheckBoxes = True
        Me.tv_Controller.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tv_Controller.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.tv_Controller.ImageIndex = 0
        Me.tv_Controller.ImageList = Me.ImageList1
        Me.tv_Controller.Location = New System.Drawing.Point(0, 0)
        Me.tv_Controller.Name = "tv_Controller"
        Me.tv_Controller.SelectedImageIndex = 0
        Me.tv_Controller.Size = New System.Drawing.Size(243, 452)
        Me.tv_Controller.TabIndex = 0
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "controller.ico")
        Me.ImageList1.Images.SetKeyName(1, "door.ico")
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.dg_OnlineDownloader)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(243, 39)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(875, 452)
        Me.Panel3.TabIndex = 2
        '
        'dg_OnlineDownloader
        '
        Me.dg_OnlineDownloader.AllowUserToAddRows = False
        Me.dg_OnlineDownloader.AllowUserToResizeRows = False
        Me.dg_OnlineDownloader.BackgroundColor = System.Drawing.Color.White
        Me.dg_OnlineDownloader.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg_OnlineDownloader.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SlNo, Me.DownloadDate, Me.DeviceName, Me.EmployeeCode, Me.VerifyType, Me.LogDateTime, Me.Eventdescription, Me.InOutState})
        Me.dg_OnlineDownloader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg_OnlineDownloader.Location = New System.Drawing.Point(0, 0)
        Me.dg_OnlineDownloader.MultiSelect = False
        Me.dg_OnlineDownloader.Name = "dg_OnlineDownloader"
        Me.dg_OnlineDownloader.RowHeadersVisible = False
        Me.dg_OnlineDownloader.RowTemplate.ReadOnly = True
        Me.dg_OnlineDownloader.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg_OnlineDownloader.Size = New System.Drawing.Size(873, 450)
        Me.dg_OnlineDownloader.TabIndex = 0
        '
        'Timer1
        '
        Me.Timer1.Interval = 60000
        '
        'SlNo
        '
        Me.SlNo.DataPropertyName = "SlNo"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.SlNo.DefaultCellStyle = DataGridViewCellStyle1
        Me.SlNo.HeaderText = "SlNo"
        Me.SlNo.Name = "SlNo"
        Me.SlNo.Width = 70
        '
        'DownloadDate
        '
        Me.DownloadDate.DataPropertyName = "DownloadDateTime"
        Me.DownloadDate.HeaderText = "Download Date"
        Me.DownloadDate.Name = "DownloadDate"
        Me.DownloadDate.Width = 120
        '
        'DeviceName
        '
        Me.DeviceName.DataPropertyName = "ControllerName"
        Me.DeviceName.HeaderText = "Device Name"
        Me.DeviceName.Name = "DeviceName"
        '
        'EmployeeCode
        '
        Me.EmployeeCode.DataPropertyName = "UserId"
        Me.EmployeeCode.HeaderText = "Emp Device Code"
        Me.EmployeeCode.Name = "EmployeeCode"
        Me.EmployeeCode.Width = 120
        '
        'VerifyType
        '
        Me.VerifyType.DataPropertyName = "VerifyType"
        Me.VerifyType.HeaderText = "Verify Mode"
        Me.VerifyType.Name = "VerifyType"
        Me.VerifyType.Width = 88
        '
        'LogDateTime
        '
        Me.LogDateTime.DataPropertyName = "LogDate"
        DataGridViewCellStyle2.Format = "dd MMM yyyy HH:mm:ss"
        Me.LogDateTime.DefaultCellStyle = DataGridViewCellStyle2
        Me.LogDateTime.HeaderText = "Log Date"
        Me.LogDateTime.Name = "LogDateTime"
        Me.LogDateTime.Width = 120
        '
        'Eventdescription
        '
        Me.Eventdescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Eventdescription.DataPropertyName = "EventType"
        Me.Eventdescription.HeaderText = "Event Description"
        Me.Eventdescription.Name = "Eventdescription"
        '
        'InOutState
        '
        Me.InOutState.DataPropertyName = "InOutState"
        Me.InOutState.HeaderText = "Status"
        Me.InOutState.Name = "InOutState"
        Me.InOutState.Width = 65
        '
        'frmOnlineDownloader
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1118, 491)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOnlineDownloader"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Online Downloader"
        Me.Panel1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.dg_OnlineDownloader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents tv_Controller As System.Windows.Forms.TreeView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btn_Start As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_Exit As System.Windows.Forms.Button
    Friend WithEvents btn_StopAll As System.Windows.Forms.Button
    Friend WithEvents dg_OnlineDownloader As System.Windows.Forms.DataGridView
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents SlNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DownloadDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeviceName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmployeeCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VerifyType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LogDateTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Eventdescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InOutState As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
