' Backs up device log records in a chosen date range to a file, writing one encrypted line per
' record, and can delete each record after writing it. The browse button fills the path box, and
' the save handler refuses to run while that box is blank. The save handler loads the logs into a
' DataView and walks it row by row. As it goes, it advances a progress bar through two form
' fields.
Imports eTimeTrackLiteLibrary

Public Class frmBackupLogs

    Private Sub btn_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Browse.Click
        FolderBrowserDialog1.ShowDialog()
        If FolderBrowserDialog1.SelectedPath <> "" Then
            txt_filepath.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub
    ''' <summary>
    ''' Percentage each row adds to the bar. The divisor is the row count plus one, so with 3 rows
    ''' each step is 25 and the loop ends at 75, leaving the jump to 100 to after the loop.
    ''' </summary>
    Private ProgressBarIncrementValue As Double
    Private ProgressBarValue As Double = 0.0

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        Dim FromDate As String = Dtp_FromDate.Value.ToString("yyyy-MM-dd")
        Dim ToDate As String = Dtp_Todate.Value.ToString("yyyy-MM-dd")

        Dim dvDeviceLogs As New DataView
        Dim err As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        If Trim(txt_filepath.Text) = "" Then
            MessageBox.Show("Please Specify Backup Path", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        eTimeTrackLiteLibrary.Manage.ManualEntryManagement.GetDeviceLogEntryDetailsByFromAndTodate(dvDeviceLogs, FromDate, ToDate, err)
        ' The library reports failure through err.Message rather than by throwing, so a non-empty
        ' message ends the backup here.
        If err.Message <> "" Then
            MessageBox.Show(err.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim LogCount As Integer = 0
        If dvDeviceLogs.Count > 0 Then

            ProgressBar_Calculate.Value = 0
            ProgressBarValue = 0.0
            ProgressBarIncrementValue = 100 / (dvDeviceLogs.Count + 1)
            ' The file name embeds both formatted dates, so backing up the same range again
            ' overwrites the earlier file through CreateText.
            Dim Path As String = txt_filepath.Text & "\FromDate_" & FromDate & "ToDate_" & ToDate
            Using FS As System.IO.StreamWriter = System.IO.File.CreateText(Path + ".bck")
            Dim EncryptedLogs As String
            While (dvDeviceLogs.Count > LogCount)
                ' Each record becomes UserId;LogDate;Direction;WorkCode, with LogDate as
                ' yyyy-MM-dd HH:mm:ss, and is encrypted as a single line.
                EncryptedLogs = eTimeTrackLiteLibrary.Utilities.Encryption64.Encrypt(CStr(dvDeviceLogs(LogCount)("UserId")) & ";" & CDate(dvDeviceLogs(LogCount)("LogDate")).ToString("yyyy-MM-dd HH:mm:ss") & ";" & CStr(dvDeviceLogs(LogCount)("Direction")) & ";" & CStr(dvDeviceLogs(LogCount)("WorkCode")), "<backup-encryption-key>")
                FS.WriteLine(EncryptedLogs)
                If CheckBox1.Checked Then
                    ' The delete targets the monthly table named from this row's own log date, so
                    ' a range spanning months deletes from several tables.
                    Dim currenctablename As String = "DeviceLogs_" & CDate(dvDeviceLogs(LogCount)("LogDate")).Month.ToString & "_" & CDate(dvDeviceLogs(LogCount)("LogDate")).Year.ToString
                    eTimeTrackLiteLibrary.Manage.ManualEntryManagement.DeleteManualEntryById(CInt(dvDeviceLogs(LogCount)("DeviceLogId")), err, currenctablename)
                    If err.Message <> "" Then
                        MessageBox.Show(err.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                End If
                LogCount += 1

                ' Checking the rounded sum first keeps accumulated steps from pushing the bar past
                ' its maximum of 100.
                If Math.Round(ProgressBarValue + ProgressBarIncrementValue) <= 100 Then
                    ProgressBarValue = ProgressBarValue + ProgressBarIncrementValue
                    ProgressBar_Calculate.Value = CInt(ProgressBarValue)
                    lbl_message.Text = ProgressBar_Calculate.Value & "%"
                End If
                ' Lets the bar and label repaint while the loop holds the UI thread.
                Application.DoEvents()
            End While
            ProgressBar_Calculate.Value = 100
            lbl_message.Text = ProgressBar_Calculate.Value & "%"
            MessageBox.Show("Backup of LogRecords created Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            FS.Close()
            End Using
        Else
            MessageBox.Show("No Logs exists.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub
End Class
