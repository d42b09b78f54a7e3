Imports eTimeTrackLiteLibrary
Imports System.IO
''' <summary>
''' Login dialog that checks the entered credentials, then runs the license, trial-file and
''' automatic-backup checks before closing. A successful login closes the form and leaves the
''' signed-in user in Main.objLoginUser. A fully expired evaluation clears that field and keeps the
''' form open.
''' </summary>
Public Class frmLogin
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set by the caller before the form is shown. Shown reads it to decide whether to log in
    ''' automatically with the stored downloader credentials.
    ''' </summary>
    Public IsOnlineDownload As Boolean = False
    ''' <summary>
    ''' Set before showing. Load uses this and IsPayTrack to pick the title and picture, and
    ''' IsVisitorTrack wins when both are True.
    ''' </summary>
    Public IsVisitorTrack As Boolean = False
    Public IsPayTrack As Boolean = False
    ''' <summary>
    ''' Steps run in a fixed order: check the input, look up the user, load master settings, check
    ''' the license, optionally back up, update the trial file, and only then close. Any early Exit
    ''' Sub leaves the dialog open for another try.
    ''' </summary>
    Private Sub btn_Login_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Login.Click

        ' A fresh user object is made on each attempt, so nothing from an earlier failed attempt
        ' carries over.
        Main.objLoginUser = New eTimeTrackLiteLibrary.Data.Admin.User()

        ' Trim means a name made only of spaces counts as empty. The password is not trimmed, so
        ' spaces still count as a password.
        If Trim(txt_LoginName.Text) = "" Then
            MessageBox.Show("Please Enter Login Name.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If txt_password.Text = "" Then
            MessageBox.Show("Please Enter Password.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Apostrophes are removed here as well as blocked in KeyPress, which also covers text set
        ' in code, such as the automatic login in Shown.
        Main.objLoginUser.Login = txt_LoginName.Text.Replace("'", "")
        If txt_password.Text <> "" Then
            ' The password is kept both as typed and in the encrypted form the library produces.
            Main.objLoginUser.APassword = txt_password.Text

            Main.objLoginUser.Password = eTimeTrackLiteLibrary.Utilities.EncryptPassword.getEncryptedPassword(txt_password.Text)
        End If
        ' Reset to zero so that a nonzero value after GetLoginDetails can only come from a
        ' matching user record.
        Main.objLoginUser.UserId = 0
        Dim ObjError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj()
        eTimeTrackLiteLibrary.Manage.UserManagement.GetLoginDetails(Main.objLoginUser, ObjError)
        ' A library error takes precedence, and the user id is not checked in that case.
        If ObjError.Message <> "" Then
            MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If Main.objLoginUser.UserId <> 0 Then
                ' A user with no company access is refused even when the credentials are correct.
                If Main.objLoginUser.CompanyIdList = "" Then
                    MessageBox.Show("Can't Login, You dont have any Company Access.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ' Settings must be loaded before ValidateLicenseKey and the backup check, because
                ' both read Main.ObjMasterSettings.
                eTimeTrackLiteLibrary.Manage.MasterSettingsManagement.GetMasterSettingsDetails(Main.ObjMasterSettings, ObjError, True)
                ValidateLicenseKey()
                ' ValidateLicenseKey sets the user to Nothing when the evaluation has run out.
                ' Stopping here keeps the form open, with no backup and no close.
                If Main.objLoginUser Is Nothing Then
                    Exit Sub
                End If
                If Main.ObjMasterSettings.IsAutoBackUp Then
                    Call Autobackup()
                End If
                Try
                    ' The trial file is updated only when this setting equals 200. The Try
                    ' discards any error, so a trial-file problem never blocks the login.
                    If Main.ObjMasterSettings.LEmployees = 200 Then
                        Dim nLeftloginAttempts As Integer = 0
                        Dim nLeftDays As Integer = 0
                        Dim strError As String = ""
                        WriteTrialLicenseFile(nLeftDays, nLeftloginAttempts, 200, strError)
                    End If
                Catch ex As Exception

                End Try

                ' Closing is the success signal, and the caller reads Main.objLoginUser after
                ' ShowDialog returns.
                Me.Close()
            Else
                MessageBox.Show("Can't Login, Invalid UserName or Password.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' Copies the database file into the backup folder once enough days have passed since the last
    ''' backup.
    ''' </summary>
    Private Sub Autobackup()

        ' Both dates are cut to their yyyy-MM-dd form, so the time of day is ignored. With a last
        ' backup five days ago and BackUpdays of 3, the absolute difference is 5, which is at
        ' least 3, so a backup runs. Math.Abs makes a last-backup date in the future count the
        ' same way.
        If Math.Abs(DateDiff(DateInterval.Day, CDate(Now.ToString("yyyy-MM-dd")), CDate(Main.ObjMasterSettings.LastBackUpDate.ToString("yyyy-MM-dd")))) >= Main.ObjMasterSettings.BackUpdays Then

            Dim ObjError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj()

            ' An empty folder setting falls back to the application directory, and the fallback is
            ' written into the shared settings object.
            If Main.ObjMasterSettings.AutoBackuppath = "" Then
                Main.ObjMasterSettings.AutoBackuppath = My.Application.Info.DirectoryPath
            End If
            Dim constring As String = ""
            Dim servername As String = ""
            Dim windowsauthentication As Boolean
            Dim userid As String = ""
            Dim password As String = ""
            Dim dbname As String = ""
            Dim dbpath As String = ""
            Dim dbtype As String = ""
            Dim port As String = ""
            eTimeTrackLiteLibrary.Manage.SettingsManagement.GetDBSettings(servername, dbname, dbpath, dbtype, windowsauthentication, userid, password, constring, port, ObjError)
            If ObjError.Message <> "" Then
                MessageBox.Show(ObjError.Message, "error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' When the settings name no path, the default database file in the application
                ' directory is copied.
                If dbpath = "" Then
                    dbpath = My.Application.Info.DirectoryPath & "\eTimeTrackLite1.mdb"
                End If
            End If


            ' Finds the first free suffix for today. If _1.mdb and _2.mdb already exist, Count
            ' ends at 3, so an existing backup is never overwritten.
            Dim Count As Integer = 1
            Do While File.Exists(Main.ObjMasterSettings.AutoBackuppath & (Chr(92) & "eTimeTrackLite_" & Now.ToString("yyyy_MM_dd") & "_" & Count & ".mdb"))

                Count += 1
            Loop
            Try

                ' The last-backup date is saved only after the copy succeeds, so a failed copy is
                ' tried again at the next login.
                File.Copy(dbpath, Main.ObjMasterSettings.AutoBackuppath & (Chr(92) & "eTimeTrackLite_" & Now.ToString("yyyy_MM_dd") & "_" & Count & ".mdb"))
                eTimeTrackLiteLibrary.Manage.MasterSettingsManagement.SaveLastBackupDate(ObjError)
            Catch ex As Exception
                MessageBox.Show("Backup Failed:" & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If


    End Sub
    ''' <summary>
    ''' Unloads the database, then End stops the whole application, not just this dialog.
    ''' </summary>
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click

        DatabaseConnection.UnloadDB(True)
        End

    End Sub

    Private Sub lnk_DatabaseSettings_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_DatabaseSettings.LinkClicked
        Dim obj As New frmDatabaseSettings
        obj.ShowDialog()

    End Sub
    ''' <summary>
    ''' Reads the hidden trial file, creating it on first use, and returns the trial days and login
    ''' attempts left. The file holds one encrypted line of the form yyyy-MM-dd_attempts.
    ''' </summary>
    Private Sub ReadTrialLicenseFile(ByRef nLeftTrialDays As Integer, ByRef nLeftLoginAttempts As Integer, ByVal nDefaultLoginAttempts As Integer, ByRef strError As String, Optional ByRef StoredLicenseDetails As String = "")
        Dim filepath As String = My.Application.Info.DirectoryPath & "\Random.dat"
        strError = ""
        If File.Exists(filepath) = False Then
            Dim strCombined As String
            ' First use grants seven days from now plus the default attempts. With a default of
            ' 200, the plain text is the date seven days ahead, an underscore, then 200.
            strCombined = Now.AddDays(7.0).ToString("yyyy-MM-dd") & "_" & nDefaultLoginAttempts.ToString()
            StoredLicenseDetails = strCombined
            strCombined = eTimeTrackLiteLibrary.Utilities.Encryption64.Encrypt(strCombined, "YOUR_ENCRYPTION_KEY")
            ' Create and Dispose first so the file exists before the writer opens it. Hidden is
            ' applied only after writing.
            File.Create(filepath).Dispose()
            Dim objWriter As IO.StreamWriter
            objWriter = My.Computer.FileSystem.OpenTextFileWriter(filepath, False)
            objWriter.WriteLine(strCombined)
            objWriter.Close()
            File.SetAttributes(filepath, IO.FileAttributes.Hidden)
            nLeftTrialDays = 7
            nLeftLoginAttempts = nDefaultLoginAttempts
        Else
            ' Set to Normal while reading, and the Finally sets it back to Hidden whatever
            ' happens.
            File.SetAttributes(filepath, IO.FileAttributes.Normal)
            ' Zero is the result on every failure path below.
            nLeftLoginAttempts = 0
            nLeftTrialDays = 0
            Try
                Dim nLinesCount As Integer
                nLinesCount = System.IO.File.ReadAllLines(filepath).Length
                ' A file written by this class has exactly one line, so extra lines or an empty
                ' line are reported as manipulation.
                If nLinesCount <= 1 Then
                    Dim objReader As StreamReader = File.OpenText(filepath)
                    Dim nextLine As String = objReader.ReadLine()
                    objReader.Close()
                    objReader.Dispose()
                    If String.IsNullOrEmpty(nextLine) Or String.IsNullOrWhiteSpace(nextLine) Then
                        nLeftLoginAttempts = 0
                        nLeftTrialDays = 0
                        strError = "File manipulation detected."
                    Else
                        Try
                            Dim strDecrypted As String
                            strDecrypted = eTimeTrackLiteLibrary.Utilities.Encryption64.Decrypt(nextLine, "YOUR_ENCRYPTION_KEY")
                            StoredLicenseDetails = strDecrypted
                            Dim strArray As String()
                            Dim nLeftDays As Integer
                            strArray = strDecrypted.Split("_"c)
                            ' Counts the days between the stored date and today, made absolute. A
                            ' past date is forced to 0 below. Because the stored date is midnight
                            ' and Now includes the time, the expiry day itself already counts as
                            ' 0.
                            nLeftDays = Math.Abs(DateDiff(DateInterval.Day, CDate(strArray(0).ToString()), CDate(Now.ToString("yyyy-MM-dd"))))
                            If CDate(strArray(0).ToString()) < Now Then
                                nLeftDays = 0
                            End If
                            nLeftTrialDays = nLeftDays
                            ' A second part that is missing or not a number throws, and the Catch
                            ' reports manipulation.
                            nLeftLoginAttempts = CInt(strArray(1))
                        Catch ex As Exception
                            strError = "File manipulation detected."
                        End Try
                    End If
                Else
                    strError = "File manipulation detected."
                End If
                File.SetAttributes(filepath, IO.FileAttributes.Hidden)
            Catch Outerex As Exception
            Finally
                File.SetAttributes(filepath, IO.FileAttributes.Hidden)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Reads the trial file and, once the trial days are used up, takes one login attempt from the
    ''' count and rewrites the file with the same date.
    ''' </summary>
    Private Sub WriteTrialLicenseFile(ByRef nLeftTrialDays As Integer, ByRef nLeftLoginAttempts As Integer, ByVal nDefaultLoginAttempts As Integer, ByRef strError As String)
        Dim filepath As String = My.Application.Info.DirectoryPath & "\Random.dat"
        strError = ""
        nLeftLoginAttempts = 0
        Dim strStored As String
        ' strStored receives the decrypted line, or the newly created one on first use, and is
        ' reused below to keep the original date.
        Call ReadTrialLicenseFile(nLeftTrialDays, nLeftLoginAttempts, nDefaultLoginAttempts, strError, strStored)
        ' Only a used-up or out-of-range day count spends an attempt. Within the seven days the
        ' file is left unchanged. A stored count of 200 becomes 199, and a count already at 0
        ' stays 0.
        If nLeftTrialDays <= 0 Or nLeftTrialDays > 7 Then
            If nLeftLoginAttempts > 0 Then
                nLeftLoginAttempts = nLeftLoginAttempts - 1
            Else
                nLeftLoginAttempts = 0
            End If
            Dim strDate As String
            Dim objWriter As IO.StreamWriter

            Try

                Dim strArray As String()
                strArray = strStored.Split("_"c)
                ' The date is parsed and reformatted so the rewritten line keeps the yyyy-MM-dd
                ' form that ReadTrialLicenseFile expects. If reading failed and strStored is
                ' empty, CDate throws and the file is left as it was.
                strDate = CDate(strArray(0)).ToString("yyyy-MM-dd") & "_" & nLeftLoginAttempts.ToString()
                strDate = eTimeTrackLiteLibrary.Utilities.Encryption64.Encrypt(strDate, "YOUR_ENCRYPTION_KEY")
                ' Hidden is cleared before the overwrite and restored after it, because opening a
                ' hidden file for overwrite is refused.
                File.SetAttributes(filepath, IO.FileAttributes.Normal)
                objWriter = My.Computer.FileSystem.OpenTextFileWriter(filepath, False)
                objWriter.WriteLine(strDate)
                objWriter.Close()
                File.SetAttributes(filepath, IO.FileAttributes.Hidden)
            Catch ex As Exception

            End Try
        Else
            nLeftLoginAttempts = nLeftLoginAttempts
        End If

    End Sub
    ''' <summary>
    ''' Refreshes the license status online, then decides whether the login may go on. Returns True
    ''' when the license is valid or the user declines to update.
    ''' </summary>
    Private Function ValidateLicenseKey() As Boolean
        ' Cleared on each run so a trial-file error from an earlier attempt does not stay on
        ' screen.
        lbl_Error.Text = ""
        Dim ValidateLicense As Boolean = False

        Dim strTime As String = eTimeTrackLiteLibrary.Utilities.Encryption64.Encrypt("145", "YOUR_ENCRYPTION_KEY")
        Dim strDate As String = eTimeTrackLiteLibrary.Utilities.Encryption64.Encrypt("2", "YOUR_ENCRYPTION_KEY")
        Dim strLicense As String = eTimeTrackLiteLibrary.Utilities.Encryption64.Encrypt("190", "YOUR_ENCRYPTION_KEY")

        ' WebCheck may change LicenseStatus and reloads the settings, so IsValidLicense is read
        ' only after it.
        Call WebCheck()
        ValidateLicense = Main.ObjMasterSettings.IsValidLicense
        ' Reset on each login and set to True only on the branches that let an unlicensed copy
        ' continue.
        Main.UnderEvaluation = False
        If Main.ObjMasterSettings.IsValidLicense = False Then

            ' Uses the same day count as the trial file: an absolute difference, forced to 0 once
            ' ExpiryDate has passed. An expiry 10 days ahead gives 10 and a warning. An expiry 45
            ' days ahead gives 45, which is over 30 and goes to the trial-file branch.
            Dim nLeftDays As Integer = Math.Abs(DateDiff(DateInterval.Day, CDate(Main.ObjMasterSettings.ExpiryDate), CDate(Now.ToString("yyyy-MM-dd"))))
            If CDate(Main.ObjMasterSettings.ExpiryDate) < Now Then
                nLeftDays = 0
            End If
            ' A Blocked status always sends control to the trial file, whatever the expiry date.
            If nLeftDays = 0 Or nLeftDays > 30 Or Main.ObjMasterSettings.LicenseStatus = "Blocked" Then
                Try
                    Dim nLeftTrialDays As Integer = 0
                    Dim nLeftLoginAttempts As Integer = 0
                    Dim strError As String = ""
                    Call ReadTrialLicenseFile(nLeftLoginAttempts, nLeftTrialDays, 200, strError)
                    ' A trial-file error is shown on the form but does not stop the login by
                    ' itself.
                    If strError <> "" Then
                        lbl_Error.Text = strError
                    End If
                    If nLeftLoginAttempts <= 0 Or nLeftLoginAttempts > 7 Then
                        If nLeftTrialDays <= 0 Then
                            ' Clearing the user is what makes btn_Login_Click stop before closing
                            ' the form.
                            Main.objLoginUser = Nothing
                            Dim objLic As New frmLicenseExpiredForm
                            objLic.Owner = Me
                            objLic.ShowDialog()
                            Return False
                        Else
                            Main.UnderEvaluation = True
                            ' Yes opens the About dialog and then falls through to return the
                            ' stored validity, which is False here. No returns True and lets the
                            ' login continue.
                            If (MessageBox.Show("You have " & nLeftTrialDays & " login attempts remaining,before your software expires! Do you want to Update Your LicenseKey Now ?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)) = Windows.Forms.DialogResult.Yes Then
                                Dim frmab = New frmAbout
                                frmab.Owner = Me
                                frmab.ShowDialog()
                            Else
                                ValidateLicense = True
                                Return ValidateLicense
                            End If

                        End If

                    Else
                        Main.UnderEvaluation = True
                        If (MessageBox.Show("Evaluation period will be expired in " & nLeftLoginAttempts & " days. Do you want to Update Your LicenseKey Now ?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)) = Windows.Forms.DialogResult.Yes Then
                            Dim frmab = New frmAbout
                            frmab.Owner = Me
                            frmab.ShowDialog()
                        Else
                            ValidateLicense = True
                            Return ValidateLicense
                        End If
                    End If
                Catch ex As Exception

                End Try
            Else
                Main.UnderEvaluation = True
                If (MessageBox.Show("Evaluation period will be expired in " & nLeftDays & " days. Do you want to Update Your LicenseKey Now ?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)) = Windows.Forms.DialogResult.Yes Then
                    Dim frmab = New frmAbout
                    frmab.Owner = Me
                    frmab.ShowDialog()
                Else
                    ValidateLicense = True
                    Return ValidateLicense
                End If
            End If

        End If
        Return ValidateLicense

    End Function
    ''' <summary>
    ''' Contacts the license web service at most once every WebCheckDays days and applies the action
    ''' it returns to the master settings.
    ''' </summary>
    Private Sub WebCheck()
        ' With the last check five days ago and WebCheckDays of 7, Diff is 5, so no call is made.
        Dim Diff As Integer = Math.Abs(DateDiff(DateInterval.Day, CDate(Main.ObjMasterSettings.LastWebCheckDate), CDate(Now.ToString("yyyy-MM-dd"))))
        If Diff >= Main.ObjMasterSettings.WebCheckDays Then
            Dim objws As New eVisitorTrack.torraNiaWebLicense.WebService
            objws.Url = Main.ObjMasterSettings.WebURL
            ' The timeout is two seconds, so an unreachable service delays the login only briefly.
            objws.Timeout = 2000
            Dim ds As New DataSet
            Dim dsAction As New System.Data.DataSet

            ' The service receives one row carrying the activation code and license key, and
            ' GetLicenseInfo is passed the same set before the call.
            ds.Tables.Add("LiecenceDetails")
            ds.Tables("LiecenceDetails").Columns.Add("ActivationCode")
            ds.Tables("LiecenceDetails").Columns.Add("LiecenceKey")
            Dim dr As DataRow = ds.Tables("LiecenceDetails").NewRow
            dr("ActivationCode") = Main.ObjMasterSettings.ActivationCode
            dr("LiecenceKey") = Main.ObjMasterSettings.License
            ds.Tables("LiecenceDetails").Rows.Add(dr)

            Dim objerror = New eTimeTrackLiteLibrary.Data.Common.ErrorObj()
            eTimeTrackLiteLibrary.Manage.MasterSettingsManagement.GetLicenseInfo(ds, objerror)

            'Action:0-Unblock
            'Action:1-ChangeWebCheckDays
            'Action:2-URL
            'Action:3-Message
            'Action:4-Block
            Try
                ' Only the first row of the returned "aaa" table is read. Its Action value picks
                ' one of the cases listed above, and ActionString carries the new days, URL or
                ' message.
                objws.CheckLicense(ds, dsAction)
                If dsAction.Tables("aaa").Rows(0)("Action") = 0 Then
                    Main.ObjMasterSettings.LicenseStatus = "Not Blocked"
                ElseIf dsAction.Tables("aaa").Rows(0)("Action") = 1 Then
                    Main.ObjMasterSettings.LicenseStatus = "Not Blocked"
                    Main.ObjMasterSettings.WebCheckDays = CInt(dsAction.Tables("aaa").Rows(0)("ActionString"))
                ElseIf dsAction.Tables("aaa").Rows(0)("Action") = 2 Then
                    Main.ObjMasterSettings.LicenseStatus = "Not Blocked"
                    Main.ObjMasterSettings.WebURL = CStr(dsAction.Tables("aaa").Rows(0)("ActionString"))
                ElseIf dsAction.Tables("aaa").Rows(0)("Action") = 3 Then
                    Main.ObjMasterSettings.LicenseStatus = "Not Blocked"
                    MessageBox.Show(CStr(dsAction.Tables("aaa").Rows(0)("ActionString")))
                ElseIf dsAction.Tables("aaa").Rows(0)("Action") = 4 Then
                    Main.ObjMasterSettings.LicenseStatus = "Blocked"
                End If
                ' The check date is saved and the settings reloaded only when the call and the
                ' reading of its result succeed. Any exception, such as a timeout, skips this
                ' step, so the check is tried again at the next login.
                Main.ObjMasterSettings.LastWebCheckDate = Now.ToString("yyyy-MM-dd")
                eTimeTrackLiteLibrary.Manage.MasterSettingsManagement.SaveLicenseKey(Main.ObjMasterSettings)

                eTimeTrackLiteLibrary.Manage.MasterSettingsManagement.GetMasterSettingsDetails(Main.ObjMasterSettings, objerror, True)

            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' The flags must be set before the form is shown, because Load reads them only once.
    ''' </summary>
    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If IsVisitorTrack Then
            Me.Text = "torraNia eVisitorTrack Login"
            pic_visitor.Visible = True
            pcb_PayTrack.Visible = False
        ElseIf IsPayTrack Then
            Me.Text = "torraNia ePayTrack Login"
            pcb_PayTrack.Visible = True
            pic_visitor.Visible = False
        Else
            pcb_PayTrack.Visible = False
            pic_visitor.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Shown runs after the form is first displayed, so the automatic login's message boxes appear
    ''' over a visible dialog. It calls the click handler directly with the stored name and
    ''' password.
    ''' </summary>
    Private Sub frmLogin_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If IsOnlineDownload Then
            eTimeTrackLiteLibrary.DatabaseConnection.GetDownloaderSettings(Main.DownloadInterval, Main.DownloadText, Main.DownLoadPath, Main.AutoLogin, Main.User, Main.Password)
            If Main.AutoLogin Then
                txt_LoginName.Text = Main.User
                txt_password.Text = Main.Password
                btn_Login_Click(sender, e)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Chr(39) is the apostrophe. Blocking it keeps the typed name the same as the value sent to
    ''' the lookup, which strips apostrophes anyway.
    ''' </summary>
    Private Sub txt_LoginName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_LoginName.KeyPress
        If e.KeyChar = Chr(39) Then
            e.Handled = True
        End If
    End Sub
End Class
