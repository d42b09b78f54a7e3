Imports eTimeTrackLiteLibrary

''' <summary>
''' Shows the punches of the day as they reach the device logs (downloads from the terminals, the
''' online downloader), newest first. The timer reads the logs stored after the last one shown.
''' </summary>
Public Class frmPunchMonitoring

    Private objError As New Data.Common.ErrorObj
    Private LastDeviceLogId As Integer = 0
    Private Punches As DataTable

    Private Sub frmPunchMonitoring_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dg_Punches.AutoGenerateColumns = False
        RefreshPunches()
        tmr_Refresh.Enabled = True
    End Sub

    Private Sub tmr_Refresh_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_Refresh.Tick
        RefreshPunches()
    End Sub

    ''' <summary>Adds the punches stored since the last refresh to the grid.</summary>
    Public Sub RefreshPunches()
        Dim dv As New DataView
        objError = New Data.Common.ErrorObj
        Manage.DeviceManagement.GetDeviceLogsForMonitoring(dv, LastDeviceLogId, Today, objError)
        If objError.Message <> "" Then
            ' A timer tick must not pile up message boxes: the error is shown in the status bar.
            lbl_TotalRecords.Text = objError.Message
            Return
        End If
        If Punches Is Nothing Then
            Punches = dv.Table
            Dg_Punches.DataSource = New DataView(Punches, "", "DeviceLogId DESC", DataViewRowState.CurrentRows)
        Else
            Punches.Merge(dv.Table)
        End If
        If dv.Count > 0 Then LastDeviceLogId = CInt(dv(dv.Count - 1)("DeviceLogId"))
        lbl_TotalRecords.Text = "Total Records :  " & Punches.Rows.Count
    End Sub

    Private Sub frmPunchMonitoring_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        tmr_Refresh.Enabled = False
    End Sub

End Class
