''' <summary>
''' Records which radio button the user picked, as "Register" or "Compensate", then closes.
''' </summary>
Public Class frmRegisterOrCompensate

    Public Status As String

    Private Sub btn_ok_Click(sender As System.Object, e As System.EventArgs) Handles btn_ok.Click
        If rbtn_register.Checked Then
            Status = "Register"
        Else
            Status = "Compensate"
        End If
        Me.Close()
    End Sub
End Class
