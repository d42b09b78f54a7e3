Imports System.Environment
Imports System.IO
Imports eTimeTrackLiteLibrary.Utilities.CommonFunctions
Imports System.Security.Cryptography

'This Form is Used for the User Login 

Public Class frmLogin

    'Declaration of Variables used in this Form
    Public IsOnlineDownload As Boolean = False
    ''' <summary>
    ''' The caller sets these before showing the form. Load uses them to pick the title and picture.
    ''' </summary>
    Public IsVisitorTrack As Boolean = False
    Public IsPayTrack As Boolean = False

    'Used When User Clicks btn_Login Button.
    'Verifies User Name and Password. Displays error message if Credentials are Invalid.
    Private Sub btn_Login_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Login.Click
        Dim ErrObj As eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim EncryptedMD5Password As String


        Main.objLoginUser = New eTimeTrackLiteLibrary.Data.Admin.User
        If Trim(txt_LoginName.Text) = "" Then
            MessageBox.Show("Please Enter Login Name.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If
        If txt_password.Text = "" Then
            MessageBox.Show("Please Enter Password.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If
        ' Apostrophes are stripped here as well as blocked in KeyPress, because auto-login fills
        ' the text box directly and bypasses the keystroke filter.
        Main.objLoginUser.Login = txt_LoginName.Text.Replace("'", "")
        ' Presetting 1 and clearing Password lets CheckForMigratedToOtherCryptography decide the
        ' path. A 0 selects the web-service branch, and any other value selects the local
        ' encryption branch.
        Main.objLoginUser.MigrateToOtherCryptography = 1
        Main.objLoginUser.Password = ""
        eTimeTrackLiteLibrary.Manage.UserManagement.AutoUpdateProductVersion(ErrObj)
        eTimeTrackLiteLibrary.Manage.UserManagement.CheckForMigratedToOtherCryptography(Main.objLoginUser, ErrObj)
        If Main.objLoginUser.MigrateToOtherCryptography = 0 Then
            Try
                Dim ErrMesg As String = ""
                EncryptedMD5Password = ""
                Dim DeviceWebClient As New DeviceActivationReference.DeviceActivationCodeWebService
                ' The proxy timeout is in milliseconds, so a service silent for 10 seconds throws
                ' and aborts the login through the Catch below.
                DeviceWebClient.Timeout = 10000
                EncryptedMD5Password = DeviceWebClient.GetEncryptedMD5Password(txt_password.Text.ToString, ErrMesg)
                ' An empty reply leaves Password as the empty string set above. GetLoginDetails is
                ' then called with it.
                If EncryptedMD5Password <> "" Then
                    Main.objLoginUser.APassword = txt_password.Text
                    Main.objLoginUser.Password = EncryptedMD5Password
                    Main.objLoginUser.NewPassword = eTimeTrackLiteLibrary.Utilities.EncryptPassword.getEncryptedPassword(txt_password.Text)
                End If
            Catch ex As Exception
                MessageBox.Show("Can't Login, unable to verify password: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End Try
        Else
            ' Always true here, because an empty password already returned earlier.
            If txt_password.Text <> "" Then
                Main.objLoginUser.APassword = txt_password.Text
                Main.objLoginUser.Password = eTimeTrackLiteLibrary.Utilities.EncryptPassword.getEncryptedPassword(txt_password.Text)
            End If
        End If

        ' A fresh error object keeps messages from the version and migration calls from counting
        ' as a login failure.
        ErrObj = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        ' Reset to 0 so that a UserId still 0 after GetLoginDetails is read below as unknown
        ' credentials.
        Main.objLoginUser.UserId = 0

        eTimeTrackLiteLibrary.Manage.UserManagement.GetLoginDetails(Main.objLoginUser, ErrObj)

        'Generate AuditLogs
        Dim oAuditLogs As New eTimeTrackLiteLibrary.Data.Master.AuditLogs
        oAuditLogs.AuditLogType = "AdminAuditLogs"

        ' Each of the three outcomes writes one audit entry. A lookup error and an unknown user
        ' both record "Failure.". Success is logged before the company-access check, so a user
        ' with no companies is logged as a success but still cannot log in.
        If ErrObj.Message <> "" Then
            oAuditLogs.UserName = txt_LoginName.Text
            oAuditLogs.OperationType = "User Log In"
            oAuditLogs.Description = "Failure."
            GenerateAuditLog(oAuditLogs)
            eTimeTrackLiteLibrary.Manage.AuditLogManagement.AddAuditLogDetails(oAuditLogs)

            MessageBox.Show(ErrObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        ElseIf Main.objLoginUser.UserId = 0 Then
            oAuditLogs.UserName = txt_LoginName.Text
            oAuditLogs.OperationType = "User Log In"
            oAuditLogs.Description = "Failure."
            GenerateAuditLog(oAuditLogs)
            eTimeTrackLiteLibrary.Manage.AuditLogManagement.AddAuditLogDetails(oAuditLogs)
            MessageBox.Show("Can't Login, Invalid UserName or Password.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        Else
            oAuditLogs.UserName = txt_LoginName.Text
            oAuditLogs.OperationType = "User Log In"
            oAuditLogs.Description = "Success."
            GenerateAuditLog(oAuditLogs)
            eTimeTrackLiteLibrary.Manage.AuditLogManagement.AddAuditLogDetails(oAuditLogs)
            If Main.objLoginUser.CompanyIdList = "" Then
                MessageBox.Show("Can't Login, You dont have any Company Access.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
        End If

        ' Settings are loaded before the licence check, because ValidateLicenseKey reads
        ' IsValidLicense, ExpiryDate and LicenseStatus from them.
        eTimeTrackLiteLibrary.Manage.MasterSettingsManagement.GetMasterSettingsDetails(Main.ObjMasterSettings, ErrObj, True)
        'Validate Licence Key 
        ValidateLicenseKey()
        If Main.objLoginUser Is Nothing Then
            Exit Sub
        End If

        ' AutoBackup
        If Main.ObjMasterSettings.IsAutoBackUp = True Then
            Autobackup()
        End If

        'Code Added for saving License Key in the hidden file for prevention from Deleting-Starts 
        Try
            ' Only when LEmployees equals 200 does WriteTrialLicenseFile run, and it lowers the
            ' stored attempt count on each such login once the trial days are used up. Its errors
            ' are swallowed so the login still completes.
            If (Main.ObjMasterSettings.LEmployees = 200) Then
                Dim intLeftTrialDays As Integer = 0
                Dim intLeftLoginAttempts As Integer = 0
                Dim strErrorMsg As String = ""
                WriteTrialLicenseFile(intLeftTrialDays, intLeftLoginAttempts, 200, strErrorMsg)
            End If
        Catch ex As Exception

        End Try
        'Code Added for saving License Key in the hidden file for prevention from Deleting-Ends
        Me.Close()
    End Sub

    'This Function Auto Backup Databases after the particular day if AutoBackup Enabled in Masters Form Of eTimeTrackLite Application.
    Private Sub Autobackup()
        ' The times of day are stripped before DateDiff, and the difference is taken as an
        ' absolute value. A last-backup date 3 days ago with BackUpdays = 3 triggers a backup, as
        ' does a date 3 days ahead.
        If Math.Abs(DateDiff(DateInterval.Day, CDate(Now.ToString("yyyy-MM-dd")), CDate(Main.ObjMasterSettings.LastBackUpDate.ToString("yyyy-MM-dd")))) >= Main.ObjMasterSettings.BackUpdays Then
            If Main.ObjMasterSettings.AutoBackuppath = "" Then
                ' This fallback changes only the in-memory settings object.
                Main.ObjMasterSettings.AutoBackuppath = My.Application.Info.DirectoryPath
            End If
            Dim ErrObj As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
            Dim strServerName As String = ""
            Dim strDatabaseName As String = ""
            Dim strUserName As String = ""
            Dim strPasswords As String = ""
            Dim blnWindowsNTAuthentication As Boolean
            Dim strPrivilagedUser As String = ""
            Dim strPrivilagedPassword As String = ""
            Dim strSqlServerName As String = ""
            Dim strSqlPass As String = ""
            eTimeTrackLiteLibrary.Manage.SettingsManagement.GetDBSettings(strServerName, strPasswords, strDatabaseName, strUserName, blnWindowsNTAuthentication, strPrivilagedPassword, strPrivilagedUser, strSqlServerName, strSqlPass, ErrObj)
            If ErrObj.Message <> "" Then
                MessageBox.Show(ErrObj.Message, "error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Else
                ' The database name is used below as a file path to copy. An empty name falls back
                ' to the .mdb in the application folder.
                If strDatabaseName = "" Then
                    strDatabaseName = My.Application.Info.DirectoryPath & "\eTimeTrackLite1.mdb"
                End If
            End If
            Dim count As Integer = 1
            ' The loop finds the first unused number for today. If _1 and _2 already exist, the
            ' copy is written as _3.
            Do While System.IO.File.Exists(Main.ObjMasterSettings.AutoBackuppath & "\eTimeTrackLite_" & Now.ToString("yyyy_MM_dd") & "_" & count & ".mdb") = True
                count = count + 1
            Loop
            Try
                System.IO.File.Copy(strDatabaseName, Main.ObjMasterSettings.AutoBackuppath & "\eTimeTrackLite_" & Now.ToString("yyyy_MM_dd") & "_" & count & ".mdb")
                ' The last-backup date is saved only after the copy succeeds. A failure shows a
                ' message and the login continues.
                eTimeTrackLiteLibrary.Manage.MasterSettingsManagement.SaveLastBackupDate(ErrObj)
            Catch ex As Exception
                MessageBox.Show("Backup Failed:" & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End Try
        End If
    End Sub

    'Used When User Clicks btn_Close Button.
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        ' The database is unloaded before End, because End stops the process at once and no form
        ' events follow.
        eTimeTrackLiteLibrary.DatabaseConnection.UnloadDB(True)
        End

    End Sub

    'Displays the Database Setting Form.
    Private Sub lnk_DatabaseSettings_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_DatabaseSettings.LinkClicked
        Dim frm_DatabaseSettings As New frmDatabaseSettings
        frm_DatabaseSettings.ShowDialog()

    End Sub

    'Reads Noof Trail days remaining and Noof Login attempts remaining that are stored in the application folder
    'This codeblock is intorduced to prevent updating the system date and deleting the file.
    Private Sub ReadTrialLicenseFile(ByRef nLeftTrialDays As Integer, ByRef nLeftLoginAttempts As Integer, ByVal nDefaultLoginAttempts As Integer, ByRef strError As String, Optional ByRef StoredLicenseDetails As String = "")
        ' The trial file holds one encrypted line of the form "date_attempts". It is kept hidden,
        ' unhidden only while being read, and re-hidden in the Finally.
        Dim strLicenseFilename As String = My.Application.Info.DirectoryPath & "\Random.dat"
        Dim strValidLicenseKey As String
        strError = ""
        strValidLicenseKey = Now.AddDays(7).ToString("yyyy-MM-dd") & "_195"
        strValidLicenseKey = eTimeTrackLiteLibrary.Utilities.Encryption64.Encrypt(strValidLicenseKey, "torraniaER1234")

        ' A missing file is created with a date 7 days ahead and the default attempt count. This
        ' call then reports 7 days and those attempts.
        If Not System.IO.File.Exists(strLicenseFilename) Then
            'If filename is not created.
            Dim BodLicenceKey As String
            BodLicenceKey = Now.AddDays(7).ToString("yyyy-MM-dd") & "_" & nDefaultLoginAttempts.ToString 'Defalut value of Evalution days to be assigned.
            StoredLicenseDetails = BodLicenceKey
            BodLicenceKey = eTimeTrackLiteLibrary.Utilities.Encryption64.Encrypt(BodLicenceKey, "torraniaER1234")
            ' Create's handle is disposed at once, so the writer opened next can take the file.
            System.IO.File.Create(strLicenseFilename).Dispose()
            Dim writer As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(strLicenseFilename, False)
            writer.WriteLine(BodLicenceKey)
            writer.Close()
            File.SetAttributes(strLicenseFilename, FileAttributes.Hidden)
            nLeftTrialDays = 7
            nLeftLoginAttempts = nDefaultLoginAttempts
        Else
            Dim intLines As Integer
            File.SetAttributes(strLicenseFilename, FileAttributes.Normal)
            nLeftLoginAttempts = 0
            nLeftTrialDays = 0
            Try
                intLines = File.ReadAllLines(strLicenseFilename).Length
                ' More than one line, a blank line, or a line that fails to decrypt or parse sets
                ' "File manipulation detected.". In each of those cases both outputs stay 0.
                If intLines <= 1 Then
                    Dim filereader As System.IO.StreamReader
                    filereader = System.IO.File.OpenText(strLicenseFilename)
                    Dim strLine As String = filereader.ReadLine()
                    filereader.Close()
                    filereader.Dispose()
                    If String.IsNullOrEmpty(strLine) Or String.IsNullOrWhiteSpace(strLine) Then
                        nLeftLoginAttempts = 0
                        nLeftTrialDays = 0
                        strError = "File manipulation detected."
                    Else
                        Try
                            Dim strValidLicenseKey1 As String
                            Dim arrSplit As String()
                            Dim lnLeftTrialDays As Integer
                            strValidLicenseKey1 = eTimeTrackLiteLibrary.Utilities.Encryption64.Decrypt(strLine, "torraniaER1234")
                            StoredLicenseDetails = strValidLicenseKey1
                            arrSplit = strValidLicenseKey1.Split("_"c)
                            ' Days left are the absolute difference between the stored date and
                            ' today. A stored date 4 days ahead gives 4. Any stored date earlier
                            ' than Now, including today's date once past midnight, forces 0.
                            lnLeftTrialDays = CInt(Math.Abs(DateDiff(DateInterval.Day, CDate(arrSplit(0).ToString()), CDate(Now.ToString("yyyy-MM-dd")))))
                            If CDate(arrSplit(0).ToString()) < Now Then
                                lnLeftTrialDays = 0
                            End If

                            nLeftTrialDays = lnLeftTrialDays
                            nLeftLoginAttempts = CInt(arrSplit(1))
                        Catch ex As Exception
                            strError = "File manipulation detected."
                        End Try
                    End If
                Else
                    strError = "File manipulation detected."
                End If
                File.SetAttributes(strLicenseFilename, FileAttributes.Hidden)
            Catch ex As Exception
            Finally
                ' Read errors are swallowed by the empty Catch, and the hidden attribute is
                ' restored either way.
                File.SetAttributes(strLicenseFilename, FileAttributes.Hidden)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The file is read first. When the days left fall outside 1 to 7, the attempt count is lowered
    ''' by one, never below 0, and written back with the same stored date. A stored count of 5
    ''' becomes 4, and 4 is returned. Inside the trial window nothing is written.
    ''' </summary>
    Private Sub WriteTrialLicenseFile(ByRef nLeftTrialDays As Integer, ByRef nLeftLoginAttempts As Integer, ByVal nDefaultLoginAttempts As Integer, ByRef strError As String)
        Dim strLicenseFilename As String = My.Application.Info.DirectoryPath & "\Random.dat"
        strError = ""
        nLeftLoginAttempts = 0
        Dim StoredLicenseDetails As String
        ' If the file did not exist, this read creates it with 7 days left, so no attempt is
        ' deducted on that call.
        ReadTrialLicenseFile(nLeftTrialDays, nLeftLoginAttempts, nDefaultLoginAttempts, strError, StoredLicenseDetails)
        If (nLeftTrialDays <= 0 Or nLeftTrialDays > 7) Then
            If nLeftLoginAttempts > 0 Then
                nLeftLoginAttempts = nLeftLoginAttempts - 1
            Else
                nLeftLoginAttempts = 0
            End If
            Try
                ' When the read produced no stored details, Split throws and the Catch skips the
                ' rewrite.
                Dim arrSplit As String() = StoredLicenseDetails.Split("_"c)
                Dim strValidLicenseKey As String
                strValidLicenseKey = CDate(arrSplit(0)).ToString("yyyy-MM-dd") & "_" & nLeftLoginAttempts.ToString
                strValidLicenseKey = eTimeTrackLiteLibrary.Utilities.Encryption64.Encrypt(strValidLicenseKey, "torraniaER1234")

                File.SetAttributes(strLicenseFilename, FileAttributes.Normal)
                Dim writer As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(strLicenseFilename, False)
                writer.WriteLine(strValidLicenseKey)
                writer.Close()
                File.SetAttributes(strLicenseFilename, FileAttributes.Hidden)
            Catch ex As Exception
            End Try
        Else
            nLeftLoginAttempts = nLeftLoginAttempts
        End If

    End Sub

    'Validate License Key
    Private Function ValidateLicenseKey() As Boolean
        ' A valid licence returns True with no prompts. Otherwise the expiry date decides the
        ' path. Between 1 and 30 days left, with no "Blocked" status, only a reminder is shown.
        ' Anything else falls to the trial file.
        lbl_Error.Text = ""
        Dim blnLicenseKeyAdd As Boolean
        blnLicenseKeyAdd = False
        Dim strDefaultEmployees As String = eTimeTrackLiteLibrary.Utilities.Encryption64.Encrypt("145", "torraniaER1234")
        Dim strDefaultDevices As String = eTimeTrackLiteLibrary.Utilities.Encryption64.Encrypt("2", "torraniaER1234")
        Dim strDefaultReports As String = eTimeTrackLiteLibrary.Utilities.Encryption64.Encrypt("190", "torraniaER1234")
        WebCheck()
        blnLicenseKeyAdd = Main.ObjMasterSettings.IsValidLicense
        Main.UnderEvaluation = False
        If Main.ObjMasterSettings.IsValidLicense = False Then
            Dim lnLeftTrialDays As Integer
            ' This is the same day count used by the trial file: the absolute difference from
            ' today, forced to 0 once ExpiryDate is earlier than Now.
            lnLeftTrialDays = CInt(Math.Abs(DateDiff(DateInterval.Day, CDate(Main.ObjMasterSettings.ExpiryDate), CDate(Now.ToString("yyyy-MM-dd")))))
            If CDate(Main.ObjMasterSettings.ExpiryDate) < Now Then
                lnLeftTrialDays = 0
            End If
            If lnLeftTrialDays = 0 Or lnLeftTrialDays > 30 Or Main.ObjMasterSettings.LicenseStatus = "Blocked" Then
                Try
                    Dim TotalLoginAttempts As Integer = 0
                    Dim LeftTrialDays As Integer = 0
                    Dim ErrMesg As String = ""
                    ' This only reads the trial file. Attempts are deducted later in
                    ' btn_Login_Click, and only under the LEmployees test there.
                    ReadTrialLicenseFile(LeftTrialDays, TotalLoginAttempts, 200, ErrMesg)
                    If ErrMesg <> "" Then
                        lbl_Error.Text = ErrMesg
                    End If
                    If (LeftTrialDays <= 0 Or LeftTrialDays > 7) Then

                        ' With no attempts left, objLoginUser is cleared and the expired-licence
                        ' form is shown. The caller's Nothing check then ends the login.
                        If TotalLoginAttempts <= 0 Then
                            Main.objLoginUser = Nothing
                            Dim License As New frmLicenseExpiredForm
                            License.Owner = Me
                            License.ShowDialog()
                            Return False
                        Else
                            Main.UnderEvaluation = True
                            ' Choosing Yes opens frmAbout and falls through to return
                            ' blnLicenseKeyAdd, which is still False here. Choosing No returns
                            ' True. The login continues either way, because the caller ignores the
                            ' result.
                            If MessageBox.Show("You have " & TotalLoginAttempts & " login attempts remaining,before your software expires! Do you want to Update Your LicenseKey Now ?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                                Dim License As New frmAbout
                                License.Owner = Me
                                License.ShowDialog()
                            Else
                                blnLicenseKeyAdd = True
                                Return blnLicenseKeyAdd
                            End If
                        End If
                    Else
                        Main.UnderEvaluation = True
                        If MessageBox.Show("Evaluation period will be expired in " & LeftTrialDays & " days. Do you want to Update Your LicenseKey Now ?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                            Dim License As New frmAbout
                            License.Owner = Me
                            License.ShowDialog()
                        Else
                            blnLicenseKeyAdd = True
                            Return blnLicenseKeyAdd
                        End If
                    End If
                Catch ex As Exception
                End Try
            Else
                Main.UnderEvaluation = True
                If MessageBox.Show("Evaluation period will be expired in " & lnLeftTrialDays & " days. Do you want to Update Your LicenseKey Now ?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                    Dim License As New frmAbout
                    License.Owner = Me
                    License.ShowDialog()
                Else
                    blnLicenseKeyAdd = True
                    Return blnLicenseKeyAdd
                End If
            End If
        End If
        Return blnLicenseKeyAdd
    End Function

    Private Sub WebCheck()
    End Sub

    'Displays The Form Based on Application Purpose.
    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Neither flag set leaves both product pictures hidden and the designer title unchanged.
        If Me.IsVisitorTrack Then
            Me.Text = "torraNia eVisitorTrack Login"
            pic_visitor.Visible = True
            pcb_PayTrack.Visible = False
        ElseIf Me.IsPayTrack Then
            Me.Text = "torraNia ePayTrack Login"
            Me.pcb_PayTrack.Visible = True
            pic_visitor.Visible = False
        Else
            pcb_PayTrack.Visible = False
            pic_visitor.Visible = False
        End If
    End Sub

    'Used For AutoLogin When DownLoad SoftWare Selected in the Settings Form
    Private Sub frmLogin_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        ' Auto-login fills the stored user name and password and calls the click handler directly,
        ' so every check and audit entry of a manual login applies.
        If IsOnlineDownload = True Then
            eTimeTrackLiteLibrary.DatabaseConnection.GetDownloaderSettings(Main.DownloadInterval, Main.DownloadText, Main.DownLoadPath, Main.AutoLogin, Main.User, Main.Password)
            If Main.AutoLogin = True Then
                txt_LoginName.Text = Main.User
                txt_password.Text = Main.Password
                btn_Login_Click(sender, e)
            End If
        End If


    End Sub

    Private Sub txt_LoginName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_LoginName.GotFocus
        Dim i As Integer
        i = 0
    End Sub

    Private Sub txt_LoginName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_LoginName.KeyPress
        ' Marking the apostrophe handled keeps it out of the login name as it is typed.
        If e.KeyChar = "'" Then
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' The caller sets the log type, user name, operation and description first, and saves the
    ''' entry after this call. Only the IP address, the timestamp as a "yyyy-MM-dd HH:mm:ss" string
    ''' and the form name are filled here.
    ''' </summary>
    Private Sub GenerateAuditLog(ByRef objAuditLog As eTimeTrackLiteLibrary.Data.Master.AuditLogs)
        Dim strIPAddress As String
        strIPAddress = eTimeTrackLiteLibrary.Utilities.CommonFunctions.GetIpAddress()
        objAuditLog.IPAddress = strIPAddress
        objAuditLog.LogDateTime = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")
        objAuditLog.URLDetail = "Login Form"
    End Sub

End Class
