''' <summary>
''' Shows a set of device counts: the caller sets the public Integer fields before the form loads,
''' and the Load handler copies each one into its label, so values changed after loading are not
''' shown.
''' </summary>
Public Class frmViewDeviceStatus
    Public AdminCount As Integer
    Public RegisterUserCount As Integer
    Public FingerPrintTemplateCount As Integer
    Public PasswordUserCount As Integer
    Public AttLogsCount As Integer
    Public FaceCount As Integer
    Public PalmCount As Integer
    ''' <summary>
    ''' Each Integer is implicitly converted to its decimal text, so 250 shows as "250"; a field the
    ''' caller never sets shows 0.
    ''' </summary>
    Private Sub frmViewDeviceStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lbl_AttLogsCount.Text = AttLogsCount
        Me.lbl_FpCounts.Text = FingerPrintTemplateCount
        Me.lbl_AdminCount.Text = AdminCount
        Me.lbl_UsersCount.Text = RegisterUserCount
        Me.lbl_PwdUserCount.Text = PasswordUserCount
        lbl_FaceCount.Text = FaceCount
        lbl_PalmUserCount.Text = PalmCount
    End Sub
End Class
