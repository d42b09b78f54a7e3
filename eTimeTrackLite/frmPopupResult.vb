''' <summary>
''' Shows the strResult text, set by the caller, in a rich text box on load; OK closes the form.
''' </summary>
Public Class frmPopupResult
    Public strResult As String


    Private Sub frmPopupResult_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        richtxtResult.Text = strResult
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Me.Close()
    End Sub
End Class
