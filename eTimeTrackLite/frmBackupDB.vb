' Backs up the application's database into a folder the user picks. Browse puts the chosen folder
' into txt_filepath, which Save then reads. Save loads the database settings and picks the first
' unused numbered file name. When the backend is "Oracle" it runs the exp export tool, and
' otherwise it copies the .mdb file. Close shuts the form without making a backup.
Imports System.Windows.Forms
Imports eTimeTrackLiteLibrary
Imports System.IO
Imports System.Diagnostics
Public Class frmBackupDB

    Private Sub btn_Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Browse.Click

        FolderBrowserDialog1.ShowDialog()
        ' Only a non-empty selected path overwrites the textbox, so leaving the dialog without a
        ' choice keeps any earlier text.
        If FolderBrowserDialog1.SelectedPath <> "" Then
            txt_filepath.Text = FolderBrowserDialog1.SelectedPath

        End If
    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        Dim _is_passivedb As Boolean
        If txt_filepath.Text = "" Then
            MessageBox.Show("Please Specify Backup Path", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else
            Dim obj As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
            Dim port As String
            Dim oradb, server, dbname, pwd, uid, dbase As String
            Dim exePath, uniqid As String
            port = ""
            oradb = ""
            server = ""
            dbname = ""
            pwd = ""
            uid = ""
            dbase = ""
            uniqid = ""
            exePath = ""
            ' GetDBSettings fills these ByRef values and reports problems through obj.Message,
            ' which is why every string starts as "".
            Manage.SettingsManagement.GetDBSettings(dbase, server, exePath, uniqid, _is_passivedb, uid, pwd, port, oradb, obj)


            If obj.Message <> "" Then
                MessageBox.Show(obj.Message, "error", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            ElseIf exePath = "" Then
                ' With no configured database path, the fallback is eTimeTrackLite1.mdb in the
                ' application folder.
                exePath = My.Application.Info.DirectoryPath & "\eTimeTrackLite1.mdb"

            End If

            Dim v As Object
            v = 1
            ' Counts up to the first free suffix. If eTimeTrackLite1.mdb and eTimeTrackLite2.mdb
            ' exist, v ends at 3. The extension checked follows the backend, so .dmp and .mdb
            ' numbering are separate.
            Do While If(dbase = "Oracle", File.Exists(txt_filepath.Text & "\" & "eTimeTrackLite" & CStr(v) & ".dmp"), File.Exists(txt_filepath.Text & "\" & "eTimeTrackLite" & CStr(v) & ".mdb"))

                v = v + 1
            Loop

            Dim oradbname, expcommand As String

            If dbase = "Oracle" Then
                lbl_message.Visible = True
                ' DoEvents lets the label paint before WaitForExit blocks the UI thread.
                Application.DoEvents()
                oradbname = """(DESCRIPTION\=(ADDRESS_LIST\=(ADDRESS\=(PROTOCOL\=TCP)(HOST\=" & server & ")(PORT\=" & port & ")))(CONNECT_DATA\=(SERVICE_NAME\=" & oradb & ")))"""
                ' The dump and log file names are relative, so they land in the WorkingDirectory
                ' set below.
                expcommand = uid & "/" & pwd & "@" & oradbname & " file=eTimeTrackLite" & CStr(v) & ".dmp log=eTimeTrackLite" & CStr(v) & ".log owner=" & uid & " statistics=""none"""
                Dim psi As New ProcessStartInfo("exp", expcommand)
                psi.WorkingDirectory = txt_filepath.Text
                ' UseShellExecute must be False for CreateNoWindow to apply.
                psi.UseShellExecute = False
                psi.CreateNoWindow = True
                psi.WindowStyle = ProcessWindowStyle.Hidden
                Try
                    Using proc As Process = Process.Start(psi)
                        proc.WaitForExit()
                        ' A non-zero exit code counts as failure and skips the success message.
                        If proc.ExitCode <> 0 Then
                            lbl_message.Visible = False
                            MessageBox.Show("Error:" & "Export failed with exit code " & proc.ExitCode)
                            Exit Sub
                        End If
                    End Using
                Catch ex As Exception
                    lbl_message.Visible = False
                    MessageBox.Show("Error:" & ex.Message)
                    Exit Sub
                End Try
                lbl_message.Visible = False
            Else

                Try
                    ' File.Copy does not overwrite, but the loop above already chose a name that
                    ' does not exist.
                    File.Copy(exePath, txt_filepath.Text & "/" & "eTimeTrackLite" & CStr(v) & ".mdb")

                Catch ex As Exception
                    MessageBox.Show("Error:" & ex.Message)
                    Exit Sub
                End Try

            End If
            ' Reached only when neither branch exited early.
            MessageBox.Show("Backup Created Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        End If
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub


End Class
