Imports System.IO
Imports eTimeTrackLiteLibrary.Data.Admin

''' <summary>The online downloader's start and the state its forms share: the logged-in user, the
''' master settings, the downloader, text-export, web-server and mailer settings.</summary>
Public Module Main
    ''' <summary>
    ''' The logged-in user; frmMain reads its UserId for every punch it saves, when it maps the
    ''' device employee code to an employee.
    ''' </summary>
    Public objLoginUser As User
    ''' <summary>
    ''' Created when the module loads, so frmMain can read and write IsAutoClearLogs and pass the
    ''' object to the activation-code check without a null test.
    ''' </summary>
    Public ObjMasterSettings As New MasterSettings
    Public UnderEvaluation As Boolean
    Public SupportingCompanyName As String = ""
    Public Address1 As String = ""
    Public Address2 As String = ""
    Public CompanyContactNo As String = ""
    Public Website As String = ""

    ' Downloader settings (DatabaseConnection.GetDownloaderSettings / SaveDownloaderSettings).
    Public DownloadInterval As Integer = 1
    Public DownloadText As Boolean
    Public DownLoadPath As String = ""
    Public AutoLogin As Boolean
    Public User As String = ""
    Public Password As String = ""

    ' The text-export layout (DeviceManagement.GetLogRecordsFormatSettings, frmCustomFormatLogs).
    Public CheckStatus As Boolean
    Public FileName As String = ""
    Public PrefixFileName As String = ""
    Public FileExtension As String = ""
    Public Separator As String = ""
    Public DataField1 As String = "", DataField2 As String = "", DataField3 As String = "", DataField4 As String = "", DataField5 As String = ""
    Public DataField6 As String = "", DataField7 As String = "", DataField8 As String = "", DataField9 As String = ""
    Public Format1 As String = "", Format2 As String = "", Format3 As String = "", Format4 As String = "", Format5 As String = ""
    Public Format6 As String = "", Format7 As String = "", Format8 As String = "", Format9 As String = ""
    Public lbl1 As String = ""
    Public Lbl2 As String = ""
    Public InDir As String = ""
    Public OutDir As String = ""
    Public BreakIn As String = ""
    Public BreakOut As String = ""
    Public SqlStatus As Boolean
    Public MSAccessStatus As Boolean
    Public OracleStatus As Boolean

    ' The logs web server (Frm_WebDownloaderSettings, WebDownloaderSettings.txt).
    Public IsDownloadToWeb As Boolean
    Public WebServer As String = ""
    Public WebServerUserName As String = ""
    ''' <summary>
    ''' Holds the plain password after LoadWebDownloaderSettings decrypts it. Only the settings file
    ''' keeps the encrypted form.
    ''' </summary>
    Public WebServerPassword As String = ""

    ' The status mails (Frm_MailSettings, MailerSettings.txt).
    Public MailSettings_ForDeviceStatus As Boolean
    ''' <summary>
    ''' The interval fields get whole numbers with CInt. If a line in MailerSettings.txt is not
    ''' numeric, that assignment throws and the loader stops there.
    ''' </summary>
    Public MailSettings_ForDeviceStatus_Hour_Interval As Integer
    Public MailSettings_ForDeviceLogCount As Boolean
    Public MailSettings_ForDeviceLogCount_Hour_Interval As Integer
    ''' <summary>
    ''' Uses Val instead of CInt directly, so text that starts with digits is accepted and other
    ''' text gives 0. For example, "25 logs" becomes 25 and "abc" becomes 0.
    ''' </summary>
    Public MailSettings_ForDeviceRecordCount As Integer
    Public MailSettings_ToEmail As String = ""
    Public Arr_DeviceLogRecordCount As New ArrayList

    ''' <summary>
    ''' Both settings files are read before the first form runs, so frmOnlineDownloader starts with
    ''' these values. Each loader swallows its own errors, so a missing file leaves the field
    ''' defaults in place.
    ''' </summary>
    Public Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        LoadMailSettings()
        LoadWebDownloaderSettings()
        Application.Run(New frmOnlineDownloader)
    End Sub

    ''' <summary>Reads back the six lines Frm_MailSettings writes, in its order.</summary>
    Public Sub LoadMailSettings()
        ' A missing file, fewer than six lines or a bad number is swallowed. Fields assigned
        ' before the failing line keep their new values, and later ones keep what they held. With
        ' three lines, the first three fields load and Lines(3) throws.
        Try
            Dim Lines() As String = File.ReadAllLines(AppDomain.CurrentDomain.BaseDirectory + "\MailerSettings.txt")
            ' The line holds a CheckState number. Only 1 (Checked) gives True; 0 and 2 give False.
            MailSettings_ForDeviceStatus = (CInt(Lines(0)) = CheckState.Checked)
            MailSettings_ForDeviceStatus_Hour_Interval = CInt(Lines(1))
            MailSettings_ForDeviceLogCount = (CInt(Lines(2)) = CheckState.Checked)
            MailSettings_ForDeviceLogCount_Hour_Interval = CInt(Lines(3))
            MailSettings_ForDeviceRecordCount = CInt(Val(Lines(4)))
            MailSettings_ToEmail = Lines(5)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>Reads back the four lines Frm_WebDownloaderSettings writes: upload on/off, the server
    ''' address, the user name and the encrypted password.</summary>
    Public Sub LoadWebDownloaderSettings()
        ' Partial loads work the same way as for the mail settings. If the password line fails to
        ' decrypt, the server and user name are already set and the password keeps its previous
        ' value.
        Try
            Dim Lines() As String = File.ReadAllLines(AppDomain.CurrentDomain.BaseDirectory + "\WebDownloaderSettings.txt")
            ' The line is written by Boolean.ToString, so it holds "True" or "False". CBool also
            ' accepts numeric text, where any nonzero value gives True.
            IsDownloadToWeb = CBool(Lines(0))
            WebServer = Lines(1)
            WebServerUserName = Lines(2)
            ' The key passed here must be the same one used when the password was encrypted on
            ' save, or decryption fails.
            WebServerPassword = eTimeTrackLiteLibrary.Utilities.Encryption64.Decrypt(Lines(3), "WebDownloaderSettings")
        Catch ex As Exception
        End Try
    End Sub
End Module
