<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTragetDirectorySettings
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.lbl_DeviceLogsDirectoryPath = New System.Windows.Forms.Label
        Me.lbl_DeviceLogsDirectoryPath.Location = New System.Drawing.Point(12, 15)
        Me.lbl_DeviceLogsDirectoryPath.Size = New System.Drawing.Size(130, 17)
        Me.lbl_DeviceLogsDirectoryPath.Text = "Device Logs Folder"
        Me.txt_DeviceLogsDirectoryPath = New System.Windows.Forms.TextBox
        Me.txt_DeviceLogsDirectoryPath.Name = "txt_DeviceLogsDirectoryPath"
        Me.txt_DeviceLogsDirectoryPath.Location = New System.Drawing.Point(145, 12)
        Me.txt_DeviceLogsDirectoryPath.Size = New System.Drawing.Size(220, 20)
        Me.btn_BrowseDeviceLogs = New System.Windows.Forms.Button
        Me.btn_BrowseDeviceLogs.Location = New System.Drawing.Point(370, 11)
        Me.btn_BrowseDeviceLogs.Size = New System.Drawing.Size(30, 22)
        Me.btn_BrowseDeviceLogs.Text = "..."
        Me.lbl_AttendanceLogsDirectoryPath = New System.Windows.Forms.Label
        Me.lbl_AttendanceLogsDirectoryPath.Location = New System.Drawing.Point(12, 43)
        Me.lbl_AttendanceLogsDirectoryPath.Size = New System.Drawing.Size(130, 17)
        Me.lbl_AttendanceLogsDirectoryPath.Text = "Attendance Logs Folder"
        Me.txt_AttendanceLogsDirectoryPath = New System.Windows.Forms.TextBox
        Me.txt_AttendanceLogsDirectoryPath.Name = "txt_AttendanceLogsDirectoryPath"
        Me.txt_AttendanceLogsDirectoryPath.Location = New System.Drawing.Point(145, 40)
        Me.txt_AttendanceLogsDirectoryPath.Size = New System.Drawing.Size(220, 20)
        Me.btn_BrowseAttendanceLogs = New System.Windows.Forms.Button
        Me.btn_BrowseAttendanceLogs.Location = New System.Drawing.Point(370, 39)
        Me.btn_BrowseAttendanceLogs.Size = New System.Drawing.Size(30, 22)
        Me.btn_BrowseAttendanceLogs.Text = "..."
        Me.lbl_prefixText = New System.Windows.Forms.Label
        Me.lbl_prefixText.Location = New System.Drawing.Point(12, 71)
        Me.lbl_prefixText.Size = New System.Drawing.Size(130, 17)
        Me.lbl_prefixText.Text = "File Name Prefix"
        Me.txt_prefixText = New System.Windows.Forms.TextBox
        Me.txt_prefixText.Name = "txt_prefixText"
        Me.txt_prefixText.Location = New System.Drawing.Point(145, 68)
        Me.txt_prefixText.Size = New System.Drawing.Size(120, 20)
        Me.lbl_FileNameFormat = New System.Windows.Forms.Label
        Me.lbl_FileNameFormat.Location = New System.Drawing.Point(12, 99)
        Me.lbl_FileNameFormat.Size = New System.Drawing.Size(130, 17)
        Me.lbl_FileNameFormat.Text = "File Name Format"
        Me.txt_FileNameFormat = New System.Windows.Forms.TextBox
        Me.txt_FileNameFormat.Name = "txt_FileNameFormat"
        Me.txt_FileNameFormat.Location = New System.Drawing.Point(145, 96)
        Me.txt_FileNameFormat.Size = New System.Drawing.Size(120, 20)
        Me.lbl_FileExtension = New System.Windows.Forms.Label
        Me.lbl_FileExtension.Location = New System.Drawing.Point(12, 127)
        Me.lbl_FileExtension.Size = New System.Drawing.Size(130, 17)
        Me.lbl_FileExtension.Text = "File Extension"
        Me.txt_FileExtension = New System.Windows.Forms.TextBox
        Me.txt_FileExtension.Name = "txt_FileExtension"
        Me.txt_FileExtension.Location = New System.Drawing.Point(145, 124)
        Me.txt_FileExtension.Size = New System.Drawing.Size(120, 20)
        Me.lbl_FieldSeperartor = New System.Windows.Forms.Label
        Me.lbl_FieldSeperartor.Location = New System.Drawing.Point(12, 155)
        Me.lbl_FieldSeperartor.Size = New System.Drawing.Size(130, 17)
        Me.lbl_FieldSeperartor.Text = "Field Separator"
        Me.drp_FieldSeperartor = New System.Windows.Forms.ComboBox
        Me.drp_FieldSeperartor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_FieldSeperartor.Items.AddRange(New Object() {"None", "Comma", "Space", "TAB"})
        Me.drp_FieldSeperartor.Location = New System.Drawing.Point(145, 152)
        Me.drp_FieldSeperartor.Size = New System.Drawing.Size(120, 21)
        Me.btn_Save = New System.Windows.Forms.Button
        Me.btn_Save.Location = New System.Drawing.Point(245, 188)
        Me.btn_Save.Size = New System.Drawing.Size(75, 23)
        Me.btn_Save.Text = "Save"
        Me.btn_Close = New System.Windows.Forms.Button
        Me.btn_Close.Location = New System.Drawing.Point(325, 188)
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.Text = "Close"
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.Controls.Add(Me.lbl_DeviceLogsDirectoryPath)
        Me.Controls.Add(Me.txt_DeviceLogsDirectoryPath)
        Me.Controls.Add(Me.btn_BrowseDeviceLogs)
        Me.Controls.Add(Me.lbl_AttendanceLogsDirectoryPath)
        Me.Controls.Add(Me.txt_AttendanceLogsDirectoryPath)
        Me.Controls.Add(Me.btn_BrowseAttendanceLogs)
        Me.Controls.Add(Me.lbl_prefixText)
        Me.Controls.Add(Me.txt_prefixText)
        Me.Controls.Add(Me.lbl_FileNameFormat)
        Me.Controls.Add(Me.txt_FileNameFormat)
        Me.Controls.Add(Me.lbl_FileExtension)
        Me.Controls.Add(Me.txt_FileExtension)
        Me.Controls.Add(Me.lbl_FieldSeperartor)
        Me.Controls.Add(Me.drp_FieldSeperartor)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.btn_Close)
        Me.ClientSize = New System.Drawing.Size(412, 223)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmTragetDirectorySettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Target Directory Settings"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents lbl_DeviceLogsDirectoryPath As System.Windows.Forms.Label
    Friend WithEvents txt_DeviceLogsDirectoryPath As System.Windows.Forms.TextBox
    Friend WithEvents btn_BrowseDeviceLogs As System.Windows.Forms.Button
    Friend WithEvents lbl_AttendanceLogsDirectoryPath As System.Windows.Forms.Label
    Friend WithEvents txt_AttendanceLogsDirectoryPath As System.Windows.Forms.TextBox
    Friend WithEvents btn_BrowseAttendanceLogs As System.Windows.Forms.Button
    Friend WithEvents lbl_prefixText As System.Windows.Forms.Label
    Friend WithEvents txt_prefixText As System.Windows.Forms.TextBox
    Friend WithEvents lbl_FileNameFormat As System.Windows.Forms.Label
    Friend WithEvents txt_FileNameFormat As System.Windows.Forms.TextBox
    Friend WithEvents lbl_FileExtension As System.Windows.Forms.Label
    Friend WithEvents txt_FileExtension As System.Windows.Forms.TextBox
    Friend WithEvents lbl_FieldSeperartor As System.Windows.Forms.Label
    Friend WithEvents drp_FieldSeperartor As System.Windows.Forms.ComboBox
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
End Class
