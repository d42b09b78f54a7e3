Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Utilities
Imports eTimeTrackLiteLibrary.Data
Public Class frmLogin

    Public IsOnlineDownload As Boolean = False
    Public IsVisitorTrack As Boolean = False

    ''' <summary>
    ''' Runs for the Login button and for auto-login from frmLogin_Shown. It checks the inputs,
    ''' looks up the user, saves the remember and auto-login choices, and checks company access.
    ''' Then it loads master settings, runs the license check, the auto backup and the trial-attempt
    ''' update, and finally opens frmMain. Several of these steps depend on the order, because later
    ''' ones read ObjMasterSettings and objLoginUser, which earlier ones fill or clear.
    ''' </summary>
    Private Sub btn_Login_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Login.Click

        ' objLoginUser is shared state that is replaced on every attempt. ValidateLicenseKey may
        ' later set it to Nothing to stop the login.
        objLoginUser = New eTimeTrackLiteLibrary.Data.Admin.User
        ' Trim rejects a login name made only of spaces. The password is not trimmed, so spaces
        ' count as a valid password.
        If Trim(txt_LoginName.Text) = "" Then
            MessageBox.Show("Please Enter Login Name.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If txt_password.Text = "" Then
            MessageBox.Show("Please Enter Password.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Apostrophes are removed here as well as blocked in txt_LoginName_KeyPress, because
        ' pasted text can still contain them.
        objLoginUser.Login = txt_LoginName.Text.Replace("'", "")
        objLoginUser.MigrateToOtherCryptography = 1

        Dim objerr As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Manage.UserManagement.AutoUpdateProductVersion(objerr)
        If txt_password.Text <> "" Then
            ' Both the typed password and its encrypted form are set on the user object before
            ' GetLoginDetails runs.
            objLoginUser.APassword = txt_password.Text
            objLoginUser.Password = Utilities.EncryptPassword.getEncryptedPassword(txt_password.Text)
        End If
        ' UserId is reset to 0 so that a nonzero value after GetLoginDetails can only mean a
        ' matched user. If it is still 0 and there is no error message, the credentials were
        ' rejected.
        objLoginUser.UserId = 0
        ' A fresh ErrorObj is used so that a message left by AutoUpdateProductVersion is not
        ' reported as a login failure.
        objerr = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Manage.UserManagement.GetLoginDetails(objLoginUser, objerr)
        If objerr.Message <> "" Then
            MessageBox.Show(objerr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            ' This runs before the UserId check. So the checkbox states and the typed credentials
            ' are saved even when the credentials then prove invalid, and frmLogin_Load reads them
            ' back next time.
            Manage.SettingsManagement.SaveSchedularLoginSettings(Chk_AutoLogin.Checked, Chk_Remeberlogin.Checked, Trim(txt_LoginName.Text), txt_password.Text)

            If objLoginUser.UserId <> 0 Then
                ' A user with an empty company list is refused even though the credentials
                ' matched.
                If objLoginUser.CompanyIdList = "" Then
                    MessageBox.Show("Can't Login, You dont have any Company Access.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ' ObjMasterSettings must be filled before ValidateLicenseKey and Autobackup,
                ' because both read it.
                Manage.MasterSettingsManagement.GetMasterSettingsDetails(ObjMasterSettings, objerr, True)
                ' The Boolean result is not used. A blocked login is signalled only by
                ' ValidateLicenseKey setting objLoginUser to Nothing, which the next line checks.
                ValidateLicenseKey()
                If objLoginUser Is Nothing Then Exit Sub
                If ObjMasterSettings.IsAutoBackUp = True Then
                    Autobackup()
                End If
                Try
                    ' When LEmployees is 200, each successful login calls WriteTrialLicenseFile.
                    ' Once the trial days are used up, that call spends one stored login attempt.
                    ' Any exception is swallowed so the login still completes.
                    If ObjMasterSettings.LEmployees = 200 Then
                        Dim nLeftLoginAttempts As Integer = 0
                        Dim nLeftTrialDays As Integer = 0
                        Dim strError As String = ""
                        WriteTrialLicenseFile(nLeftTrialDays, nLeftLoginAttempts, 200, strError)
                    End If
                Catch ex As Exception

                End Try


                ' The login form owns the main form and is only hidden, not closed, so it stays
                ' alive while frmMain runs.
                Dim f As New frmMain
                f.Owner = Me
                f.Show()
                Me.Visible = False
            Else
                MessageBox.Show("Can't Login, Invalid UserName or Password.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

        End If

    End Sub
    ''' <summary>
    ''' Reads the hidden Random.dat next to the executable, which holds one encrypted line of the
    ''' form "yyyy-MM-dd_attempts". If the file is missing, it creates one expiring today plus 7
    ''' days with nDefaultLoginAttempts. Any unreadable or altered file leaves both outputs at 0 and
    ''' sets strError.
    ''' </summary>
    Private Sub ReadTrialLicenseFile(ByRef nLeftTrialDays As Integer, ByRef nLeftLoginAttempts As Integer, ByVal nDefaultLoginAttempts As Integer, ByRef strError As String, Optional ByRef StoredLicenseDetails As String = "")
        Dim nTrialFile As String = My.Application.Info.DirectoryPath & "\Random.dat"
        strError = ""
        If System.IO.File.Exists(nTrialFile) = False Then
            Dim strLine As String = Now.AddDays(7).ToString("yyyy-MM-dd") & "_" & nDefaultLoginAttempts.ToString
            ' StoredLicenseDetails receives the plain text, before encryption, so
            ' WriteTrialLicenseFile can rebuild the line.
            StoredLicenseDetails = strLine
            strLine = Encryption64.Encrypt(strLine, "ENCRYPTION_KEY_PLACEHOLDER")
            ' The handle from File.Create is disposed so that OpenTextFileWriter can open the same
            ' file.
            System.IO.File.Create(nTrialFile).Dispose()
            Dim objNewFile As IO.StreamWriter
            objNewFile = My.Computer.FileSystem.OpenTextFileWriter(nTrialFile, False)
            Call objNewFile.WriteLine(strLine)
            objNewFile.Close()
            System.IO.File.SetAttributes(nTrialFile, IO.FileAttributes.Hidden)
            nLeftTrialDays = 7
            nLeftLoginAttempts = nDefaultLoginAttempts
        Else
            System.IO.File.SetAttributes(nTrialFile, IO.FileAttributes.Normal)

            ' Zeroing first means every failure path reports no days and no attempts, which
            ' ValidateLicenseKey treats as expired.
            nLeftLoginAttempts = 0
            nLeftTrialDays = 0
            Try
                Dim nFileLines As Integer = System.IO.File.ReadAllLines(nTrialFile).Length
                ' An empty file (0 lines) also takes this branch. ReadLine then returns Nothing
                ' and the file is reported as manipulated, just like a file with two or more
                ' lines.
                If nFileLines <= 1 Then
                    Dim sr As IO.StreamReader = System.IO.File.OpenText(nTrialFile)
                    Dim line As String = sr.ReadLine()
                    sr.Close()
                    sr.Dispose()
                    If String.IsNullOrEmpty(line) = True Or String.IsNullOrWhiteSpace(line) = True Then
                        nLeftLoginAttempts = 0
                        nLeftTrialDays = 0
                        strError = "File manipulation detected."
                    Else
                        Try
                            ' A failed decrypt, an unparsable date, or a missing "_" (which makes
                            ' arrDetails(1) out of range) is caught below and reported as
                            ' manipulation.
                            Dim strRequest As String = Encryption64.Decrypt(line, "ENCRYPTION_KEY_PLACEHOLDER")
                            StoredLicenseDetails = strRequest
                            Dim arrDetails() As String = strRequest.Split("_")
                            ' DateDiff gives today minus the stored date. With a stored date 3
                            ' days ahead this is -3, and Abs turns it into 3 days left.
                            Dim nLeftDays As Integer = Math.Abs(DateDiff(DateInterval.Day, CDate(arrDetails(0).ToString), CDate(Now.ToString("yyyy-MM-dd"))))
                            ' The stored date is midnight but Now includes the time. So on the
                            ' stored date itself the comparison is already true and the days drop
                            ' to 0.
                            If CDate(arrDetails(0).ToString) < Now Then
                                nLeftDays = 0
                            End If
                            nLeftTrialDays = nLeftDays
                            ' The text is converted implicitly to Integer. A non-numeric count
                            ' throws and lands in the catch.
                            nLeftLoginAttempts = arrDetails(1)
                        Catch ex As Exception
                            strError = "File manipulation detected."
                        End Try
                    End If
                Else
                    strError = "File manipulation detected."
                End If
                System.IO.File.SetAttributes(nTrialFile, IO.FileAttributes.Hidden)
            Catch ex As Exception
            Finally
                ' Finally puts the Hidden attribute back even when reading threw.
                System.IO.File.SetAttributes(nTrialFile, IO.FileAttributes.Hidden)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Spends one trial login attempt once the trial days are used up. For example, "date_200" with
    ''' 0 days left is rewritten as "date_199" and 199 is returned. While days remain, the file is
    ''' left unchanged.
    ''' </summary>
    Private Sub WriteTrialLicenseFile(ByRef nLeftTrialDays As Integer, ByRef nLeftLoginAttempts As Integer, ByVal nDefaultLoginAttempts As Integer, ByRef strError As String)
        Dim nTrialFile As String = My.Application.Info.DirectoryPath & "\Random.dat"
        strError = ""

        nLeftLoginAttempts = 0
        Dim strStoredLicenseDetails As String
        ReadTrialLicenseFile(nLeftTrialDays, nLeftLoginAttempts, nDefaultLoginAttempts, strError, strStoredLicenseDetails)
        ' A stored date more than 7 days ahead also counts as used up, so it cannot extend the
        ' trial.
        If (nLeftTrialDays <= 0 Or nLeftTrialDays > 7) Then
            If nLeftLoginAttempts > 0 Then
                '--Decrement one
                nLeftLoginAttempts = nLeftLoginAttempts - 1
            Else
                ' The count never goes below zero.
                nLeftLoginAttempts = 0
            End If
            Try
                ' If the read produced no details, Split or CDate throws here. The empty catch
                ' then leaves the file untouched.
                Dim arrDetails() As String = strStoredLicenseDetails.Split("_")
                ' The stored date is written back unchanged; only the attempt count changes.
                Dim strLine As String = CDate(arrDetails(0)).ToString("yyyy-MM-dd") & "_" & nLeftLoginAttempts.ToString
                strLine = Encryption64.Encrypt(strLine, "ENCRYPTION_KEY_PLACEHOLDER")

                ' Overwriting a hidden file with OpenTextFileWriter raises an access error, so the
                ' attribute is cleared first and set again afterwards.
                System.IO.File.SetAttributes(nTrialFile, IO.FileAttributes.Normal)
                Dim objNewFile As IO.StreamWriter
                objNewFile = My.Computer.FileSystem.OpenTextFileWriter(nTrialFile, False)
                objNewFile.WriteLine(strLine)
                objNewFile.Close()
                System.IO.File.SetAttributes(nTrialFile, IO.FileAttributes.Hidden)
            Catch ex As Exception
            End Try

        Else
            nLeftLoginAttempts = nLeftLoginAttempts
        End If

    End Sub

    ''' <summary>
    ''' Chooses among the license outcomes. A valid license returns True with UnderEvaluation False.
    ''' An expiry 1 to 30 days away, not Blocked, gives a days warning. Otherwise the trial file
    ''' decides: days left or attempts left each give a warning, and with neither, objLoginUser is
    ''' cleared, the expired form is shown and False is returned.
    ''' </summary>
    Private Function ValidateLicenseKey() As Boolean
        ' The label is cleared so it shows only the trial-file error from this attempt.
        lbl_Error.Text = ""
        Dim blnValidateLic As Boolean
        Dim productIdBasic As String = eTimeTrackLiteLibrary.Utilities.Encryption64.Encrypt("145", "ENCRYPTION_KEY_PLACEHOLDER")
        Dim productIdPlus As String = eTimeTrackLiteLibrary.Utilities.Encryption64.Encrypt("2", "ENCRYPTION_KEY_PLACEHOLDER")
        Dim productIdPro As String = eTimeTrackLiteLibrary.Utilities.Encryption64.Encrypt("190", "ENCRYPTION_KEY_PLACEHOLDER")
        Dim productVersion As String = "9.9.8"
        WebCheck()
        blnValidateLic = ObjMasterSettings.IsValidLicense
        ' UnderEvaluation is shared and is set True on every warning path below.
        UnderEvaluation = False
        If ObjMasterSettings.IsValidLicense = False Then
            ' For example, an ExpiryDate 12 days ahead gives 12 and a warning, while 45 days ahead
            ' exceeds 30 and falls through to the trial file.
            Dim nLeftDays As Integer = Math.Abs(DateDiff(DateInterval.Day, CDate(ObjMasterSettings.ExpiryDate), CDate(Now.ToString("yyyy-MM-dd"))))
            If CDate(ObjMasterSettings.ExpiryDate) < Now Then
                nLeftDays = 0
            End If
            If nLeftDays = 0 Or nLeftDays > 30 Or ObjMasterSettings.LicenseStatus = "Blocked" Then
                Try
                    Dim nLeftTrialDays As Integer = 0
                    Dim nLeftLoginAttempts As Integer = 0
                    Dim strError As String = ""
                    ' The default of 200 attempts matches the value btn_Login_Click passes when it
                    ' writes the file.
                    ReadTrialLicenseFile(nLeftTrialDays, nLeftLoginAttempts, 200, strError)
                    If strError <> "" Then
                        lbl_Error.Text = strError
                    End If
                    If nLeftTrialDays <= 0 Or nLeftTrialDays > 7 Then
                        If nLeftLoginAttempts <= 0 Then
                            ' Setting objLoginUser to Nothing is what makes btn_Login_Click stop
                            ' before opening frmMain.
                            objLoginUser = Nothing
                            Dim objNew As New frmLicenseExpiredForm
                            objNew.Owner = Me
                            objNew.ShowDialog()
                            Return False
                        Else
                            UnderEvaluation = True
                            ' Choosing Yes opens frmAbout and then falls through to return
                            ' blnValidateLic. That value was taken from IsValidLicense before
                            ' frmAbout ran, and objLoginUser stays set, so the login continues.
                            If MessageBox.Show("You have " & nLeftLoginAttempts & " login attempts remaining,before your software expires! Do you want to Update Your LicenseKey Now ?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                                Dim objabout As New frmAbout
                                objabout.Owner = Me
                                objabout.ShowDialog()
                            Else
                                blnValidateLic = True
                                Return blnValidateLic
                            End If
                        End If
                    Else
                        UnderEvaluation = True
                        If MessageBox.Show("Evaluation period will be expired in " & nLeftTrialDays & " days. Do you want to Update Your LicenseKey Now ?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                            Dim objabout As New frmAbout
                            objabout.Owner = Me
                            objabout.ShowDialog()
                        Else
                            blnValidateLic = True
                            Return blnValidateLic
                        End If

                    End If
                Catch ex As Exception

                End Try
            Else
                UnderEvaluation = True
                If MessageBox.Show("Evaluation period will be expired in " & nLeftDays & " days. Do you want to Update Your LicenseKey Now ?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                    Dim objabout As New frmAbout
                    objabout.Owner = Me
                    objabout.ShowDialog()
                Else
                    blnValidateLic = True
                    Return blnValidateLic
                End If

            End If
        End If


        Return blnValidateLic
    End Function
    Private Sub WebCheck()
    End Sub


    ''' <summary>
    ''' Backs up the database file when at least BackUpdays days have passed since LastBackUpDate.
    ''' With BackUpdays 0 it runs on every login.
    ''' </summary>
    Private Sub Autobackup()
        If Math.Abs(DateDiff(DateInterval.Day, CDate(Now.ToString("yyyy-MM-dd")), CDate(ObjMasterSettings.LastBackUpDate.ToString("yyyy-MM-dd")))) >= ObjMasterSettings.BackUpdays Then
            ' An empty backup path is replaced with the application folder, but only in the
            ' in-memory settings.
            If ObjMasterSettings.AutoBackuppath = "" Then ObjMasterSettings.AutoBackuppath = My.Application.Info.DirectoryPath
            Dim objerror As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
            Dim Host As String = ""
            Dim Uname As String = ""
            Dim sourcePath As String = ""
            Dim PWD As String = ""
            Dim isIntegratedMode As Boolean
            Dim PORT As String = ""
            Dim Schema As String = ""
            Dim strDBType As String = ""
            Dim strDBEncrypted As String = ""


            eTimeTrackLiteLibrary.Manage.SettingsManagement.GetDBSettings(Host, Uname, sourcePath, PWD, isIntegratedMode, PORT, strDBType, Schema, strDBEncrypted, objerror)
            If objerror.Message <> "" Then
                MessageBox.Show(objerror.Message, "error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' With no configured source path, the default .mdb in the application folder is
                ' copied.
                If sourcePath = "" Then
                    sourcePath = My.Application.Info.DirectoryPath & "\eTimeTrackLite1.mdb"
                End If

            End If
            ' Finds the first free numbered name for today. If _1 and _2 already exist, i ends at
            ' 3.
            Dim i As Integer = 1
            While (True)
                If Not System.IO.File.Exists(ObjMasterSettings.AutoBackuppath & "\eTimeTrackLite_" & Now.ToString("yyyy_MM_dd") & "_" & i & ".mdb") Then

                    Exit While
                End If
                i = i + 1
            End While
            Try
                System.IO.File.Copy(sourcePath, ObjMasterSettings.AutoBackuppath & "\eTimeTrackLite_" & Now.ToString("yyyy_MM_dd") & "_" & i & ".mdb")
                ' The backup date is saved only after a successful copy, so a failed backup is
                ' tried again at the next login.
                eTimeTrackLiteLibrary.Manage.MasterSettingsManagement.SaveLastBackupDate(objerror)
            Catch ex As Exception
                MessageBox.Show("Backup Failed:" & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        ' The database is unloaded before End, because End stops the process at once without
        ' running any further form events.
        eTimeTrackLiteLibrary.DatabaseConnection.UnloadDB(True)
        End
    End Sub

    Private Sub lnk_DatabaseSettings_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_DatabaseSettings.LinkClicked
        Dim frmDatabaseSetting As New frmDatabaseSettings
        frmDatabaseSetting.Owner = Me
        frmDatabaseSetting.ShowDialog()
    End Sub

    ''' <summary>
    ''' Restores the saved checkbox states. The login name and password are filled only when
    ''' auto-login or remember was saved.
    ''' </summary>
    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If IsVisitorTrack Then
            Me.Text = "torraNia eVisitorTrack Login"
            Me.pic_visitor.Visible = True
        Else
            Me.pic_visitor.Visible = False
        End If
        Dim autoLogin As Boolean = False
        Dim remember As Boolean = False
        Dim Login As String = ""
        Dim Password As String = ""

        Manage.SettingsManagement.getSchedularLoginSettings(autoLogin, remember, Login, Password)


        Chk_AutoLogin.Checked = autoLogin
        Chk_Remeberlogin.Checked = remember
        If autoLogin Or remember Then
            txt_LoginName.Text = Login
            txt_password.Text = Password
        End If

    End Sub

    ''' <summary>
    ''' Shown fires after the form is visible. Auto-login then reuses the click handler with the
    ''' credentials restored in Load.
    ''' </summary>
    Private Sub frmLogin_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        If Chk_AutoLogin.Checked Then
            btn_Login_Click(sender, e)
        End If
    End Sub

    Private Sub txt_LoginName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_LoginName.KeyPress
        ' Setting Handled drops the apostrophe key press, so an apostrophe cannot be typed into
        ' the login name.
        If e.KeyChar = "'" Then e.Handled = True
    End Sub
End Class
