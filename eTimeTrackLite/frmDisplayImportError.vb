''' <summary>
''' Displays the rows of dtError in a grid, binding it once when the form loads.
''' </summary>
Public Class frmDisplayImportError
    Public dtError As New DataTable
    Private Sub frmDisplayImportError_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DataGridView1.DataSource = dtError
    End Sub
End Class
