''' <summary>
''' Displays error text; set Errormsg before showing, since Load copies it once.
''' </summary>
Public Class frmDisplayError
    Public Errormsg As String
    Private Sub frmDisplayError_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txt_Errormessage.Text = Errormsg
    End Sub
End Class
