''' <summary>The start-up splash of the main window: shows the product and closes itself.</summary>
Public Class frmSplash

    Private Sub frmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbl_Product.Text = "torraNia eTimeTrackLite 10.0"
        tmr_Close.Start()
    End Sub

    Private Sub tmr_Close_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_Close.Tick
        tmr_Close.Stop()
        Me.Close()
    End Sub

End Class
