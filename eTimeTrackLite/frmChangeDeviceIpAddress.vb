''' <summary>
''' Asks for a terminal's new IP address. frmDeviceDetails passes the current IpAddress and
''' DeviceId; on OK, IpAddress holds the new address and IsDirty is set, and the caller sends it to
''' the terminal and saves it.
''' </summary>
Public Class frmChangeDeviceIpAddress

    Public IpAddress As String = ""
    Public DeviceId As Integer
    Public IsDirty As Boolean = False

    Private Sub frmChangeDeviceIpAddress_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txt_CurrentIpAddress.Text = IpAddress
        txt_NewIpAddress.Text = IpAddress
    End Sub

    Private Sub btn_Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Ok.Click
        Dim NewIp As String = Trim(txt_NewIpAddress.Text)
        ' Four numbers from 0 to 255, as a terminal's network settings take them.
        Dim Parts() As String = NewIp.Split("."c)
        Dim Octet As Integer
        If Parts.Length <> 4 OrElse Not Parts.All(Function(p) Integer.TryParse(p, Octet) AndAlso Octet >= 0 AndAlso Octet <= 255) Then
            MessageBox.Show("Please enter a valid IP Address.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        If NewIp = Trim(IpAddress) Then
            MessageBox.Show("Please Set Different Ip Address", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        IpAddress = NewIp
        IsDirty = True
        Me.Close()
    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub

End Class
