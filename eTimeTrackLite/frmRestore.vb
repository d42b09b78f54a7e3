' Restores time-log records from a backup file the user picks with Browse. Save reads every line,
' decrypts it with the fixed key, splits it into fields and hands each as a manual entry to the
' library's restore routine. A shared progress value advances once per line, and the run stops at
' the first error reported through the error object. On success the bar is forced to 100 and the
' form closes.
Imports eTimeTrackLiteLibrary

Public Class frmRestore
    ''' <summary>
    ''' Per-line share of the bar, set fresh on every Save.
    ''' </summary>
    Dim ProgressBarIncrementValue As Double
    Dim ProgressBarValue As Double = 0
    Private Sub btn_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Browse.Click
        OpenFileDialog1.Filter = "BackUp File |*.bck;"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            txt_filepath.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        Dim pathbackup As String
        pathbackup = txt_filepath.Text
        If pathbackup = "" Then
            MessageBox.Show("Please Specify restore File Path.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        ElseIf IO.File.Exists(pathbackup) Then
            Dim lines As String() = IO.File.ReadAllLines(pathbackup)
            Dim lineno As Integer
            Dim ProgressBarPercentage As Integer
            ProgressBar_Calculate.Value = 0
            ProgressBarValue = 0
            ' The extra 1 keeps the divisor positive for an empty file; with 3 lines each step is
            ' 25, reaching 75 before the final 100 is forced.
            ProgressBarIncrementValue = 100 / (lines.Length + 1)
            lineno = 0
            For Each line In lines
                Dim decrypted = Utilities.Encryption64.Decrypt(line, "<backup-encryption-key>")
                Dim data As String()
                ' Fields are user id, date, direction and work code; a line with fewer than four
                ' fields throws at the indexing below.
                data = decrypted.Split(";"c)
                Dim manual As New eTimeTrackLiteLibrary.Data.Master.ManualEntry()
                manual.DeviceId = 1
                manual.UserId = data(0)
                ' CDate parses the date text using the current culture.
                manual.ManualEntryDate = CDate(data(1))
                manual.Direction = data(2)
                manual.WorkCode = data(3)
                Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
                Manage.ManualEntryManagement.RestoreDeviceLogs(manual, objError)
                ' Rounding before the check keeps accumulated fractional steps from pushing the
                ' value past the bar's maximum.
                If Math.Round(ProgressBarValue + ProgressBarIncrementValue) <= 100 Then
                    ProgressBarValue = ProgressBarValue + ProgressBarIncrementValue
                End If
                If (lineno Mod (1000) = 0) Then
                    ProgressBar_Calculate.Value = CInt(ProgressBarValue)
                    lbl_message.Text = ProgressBar_Calculate.Value & "%"
                    Application.DoEvents()
                End If
                ' Lines before the failing one have already been sent to RestoreDeviceLogs; the
                ' bar resets but nothing is undone here.
                If objError.Message <> "" Then
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ProgressBar_Calculate.Value = 0
                    ProgressBarValue = 0
                    Exit Sub
                End If
                lineno = lineno + 1
            Next
            ProgressBar_Calculate.Value = 100
            lbl_message.Text = ProgressBar_Calculate.Value & "%"
            MessageBox.Show("Log Records Restore Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Else
            MessageBox.Show("File not Exists", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
End Class
