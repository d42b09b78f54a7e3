<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_WebDownloaderSettings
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
        Me.chk_IsDownloadToWeb = New System.Windows.Forms.CheckBox
        Me.chk_IsDownloadToWeb.Location = New System.Drawing.Point(12, 12)
        Me.chk_IsDownloadToWeb.Size = New System.Drawing.Size(250, 20)
        Me.chk_IsDownloadToWeb.Text = "Upload downloaded logs to the web server"
        Me.lbl_WebServer = New System.Windows.Forms.Label
        Me.lbl_WebServer.Location = New System.Drawing.Point(12, 45)
        Me.lbl_WebServer.Size = New System.Drawing.Size(80, 17)
        Me.lbl_WebServer.Text = "Web Server"
        Me.txt_WebServer = New System.Windows.Forms.TextBox
        Me.txt_WebServer.Name = "txt_WebServer"
        Me.txt_WebServer.Location = New System.Drawing.Point(95, 42)
        Me.txt_WebServer.Size = New System.Drawing.Size(260, 20)
        Me.lbl_UserName = New System.Windows.Forms.Label
        Me.lbl_UserName.Location = New System.Drawing.Point(12, 73)
        Me.lbl_UserName.Size = New System.Drawing.Size(80, 17)
        Me.lbl_UserName.Text = "User Name"
        Me.txt_UserName = New System.Windows.Forms.TextBox
        Me.txt_UserName.Name = "txt_UserName"
        Me.txt_UserName.Location = New System.Drawing.Point(95, 70)
        Me.txt_UserName.Size = New System.Drawing.Size(260, 20)
        Me.lbl_Password = New System.Windows.Forms.Label
        Me.lbl_Password.Location = New System.Drawing.Point(12, 101)
        Me.lbl_Password.Size = New System.Drawing.Size(80, 17)
        Me.lbl_Password.Text = "Password"
        Me.txt_Password = New System.Windows.Forms.TextBox
        Me.txt_Password.Name = "txt_Password"
        Me.txt_Password.Location = New System.Drawing.Point(95, 98)
        Me.txt_Password.Size = New System.Drawing.Size(260, 20)
        Me.txt_Password.PasswordChar = "*"c
        Me.btn_Save = New System.Windows.Forms.Button
        Me.btn_Save.Location = New System.Drawing.Point(199, 134)
        Me.btn_Save.Size = New System.Drawing.Size(75, 23)
        Me.btn_Save.Text = "Save"
        Me.btn_Close = New System.Windows.Forms.Button
        Me.btn_Close.Location = New System.Drawing.Point(280, 134)
        Me.btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Close.Text = "Close"
        Me.Controls.Add(Me.chk_IsDownloadToWeb)
        Me.Controls.Add(Me.lbl_WebServer)
        Me.Controls.Add(Me.txt_WebServer)
        Me.Controls.Add(Me.lbl_UserName)
        Me.Controls.Add(Me.txt_UserName)
        Me.Controls.Add(Me.lbl_Password)
        Me.Controls.Add(Me.txt_Password)
        Me.Controls.Add(Me.btn_Save)
        Me.Controls.Add(Me.btn_Close)
        Me.ClientSize = New System.Drawing.Size(367, 169)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "Frm_WebDownloaderSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Web Downloader Settings"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents chk_IsDownloadToWeb As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_WebServer As System.Windows.Forms.Label
    Friend WithEvents txt_WebServer As System.Windows.Forms.TextBox
    Friend WithEvents lbl_UserName As System.Windows.Forms.Label
    Friend WithEvents txt_UserName As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Password As System.Windows.Forms.Label
    Friend WithEvents txt_Password As System.Windows.Forms.TextBox
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
End Class
