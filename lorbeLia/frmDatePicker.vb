''' <summary>Sets a job's "Last Run" link: the chosen date at the job's hour and minute, as
''' "Last Run:yyyy-MM-dd HH:mm". The job is due again a day after that date, at its time.</summary>
Public Class frmDatePicker

    ''' <summary>The "Last Run" link label the chosen date is written to.</summary>
    Public mTargetlnkLabel As LinkLabel
    ''' <summary>The job's time as "H:m", from its hour and minute lists.</summary>
    Public HourMinuteValue As String = "0:0"

    Private Sub frmDatePicker_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim LastRun As String = mTargetlnkLabel.Text.Replace("Last Run:", "")
        If IsDate(LastRun) Then dtp_LastRun.Value = CDate(LastRun).Date
    End Sub

    Private Sub btn_OK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_OK.Click
        mTargetlnkLabel.Text = "Last Run:" & dtp_LastRun.Value.ToString("yyyy-MM-dd") & " " & CDate(HourMinuteValue).ToString("HH:mm")
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub
End Class
