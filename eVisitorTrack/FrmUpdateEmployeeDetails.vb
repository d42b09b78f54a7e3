' Lets the user enter one value and applies it, together with the item named by UpdateName, to
' every employee in EmployeeList through EmployeeManagement.UpdateMultipleEmployee, then reports
' success or the returned error. The caller sets UpdateName and EmployeeList before showing the
' form and reads IsDirty after it closes to learn whether an update went through.
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Manage

Public Class FrmUpdateEmployeeDetails

    Public UpdateName As String
    Public EmployeeList As New ArrayList
    Private ObjError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    Public IsDirty As Boolean = False
    Private MessageName As String
    Private Sub FrmUpdateEmployeeDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MessageName = Me.UpdateName
        Me.Text = "Update Employee " & UpdateName
        Me.Label1.Text = Me.UpdateName

    End Sub

    Private Sub btn_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_update.Click
        ' A fresh ErrorObj is created on each click so that a message left from an earlier failed
        ' attempt cannot make this attempt look failed.
        ObjError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim objLogin As String
        Dim ApplyData As String
        ApplyData = Me.TextBox1.Text
        objLogin = Main.objLoginUser.Login
        Call EmployeeManagement.UpdateMultipleEmployee(EmployeeList, UpdateName, ApplyData, objLogin, ObjError)

        ' An empty message means success; on an error the form stays open so the user can correct
        ' the value and retry.
        If ObjError.Message = Nothing Then

            MessageBox.Show("Employee  " & MessageName & "  Updated Sucessfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.IsDirty = True
            Me.Close()
        Else
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub
End Class
