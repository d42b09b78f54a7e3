' Downloads attendance punches from the biometric terminals listed in Dg_Devices and passes each
' punch on to a web service, the local database, a formatted text file and an optional parallel
' database. A start click arms Timer1. Each tick reloads the grid, CreateDevice builds one AxCZKEM
' control per checked row, UploadLogs connects to each device in turn and reads its records, and
' StopDownloadingAttLogs then removes the controls through CheckStopDownloading. The whole run
' happens inside a Tick handler on the form's thread and calls Application.DoEvents throughout, so
' StopFlag (set by Stop, Exit or closing) is polled between steps rather than interrupting them.
' UploadLogsrunning is a busy flag shared by both timers and the closing handler, so a download
' and the status mails never overlap. Tmr_DeviceStatus separately mails HTML reports on connection
' state and on devices whose log count reaches a threshold.
Imports System.IO
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.DatabaseConnection
Imports eTimeTrackLiteLibrary.Manage.EmployeeManagement
Imports eTimeTrackLiteLibrary.Manage.DeviceManagement
Imports eTimeTrackLiteLibrary.Manage.MailManagement
Imports eTimeTrackLiteLibrary.Manage.MasterSettingsManagement
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Utilities.Encryption64
Imports alraFen.eTimeTrackWeb
Imports Axzkemkeeper
Imports System.Threading
Friend Class frmOnlineDownloader

    Dim LogsCount As Integer

#Region "Variables Declaration"
    ''' <summary>
    ''' Shared error holder: UploadLogToWeb and UploadLogToDB replace it with a fresh object, and
    ''' PopulateDatagrid and GetLastLogDownloadDate report through it.
    ''' </summary>
    Dim objError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    Dim CurrentRowindex As Integer
    ''' <summary>
    ''' Highest index used in eDataTransfer1 during CreateDevice; it starts at -1 so the first
    ''' selected device lands at index 0.
    ''' </summary>
    Dim eDatatransferNumber As Integer = 0
    Dim TotalDownloadLogsCount As Integer = 0
    Dim TotalDLogsInMachine As Integer = 0
    Dim objDownloadedDevicesList As New ArrayList
    ''' <summary>
    ''' Cooperative cancel request. Stop, Exit and closing set it, StartDownloading clears it, and
    ''' CheckStopDownloading acts on it whenever the running loop polls.
    ''' </summary>
    Dim StopFlag As Boolean = False
    Dim AnyDeviceSelected As Boolean = False
    Dim DeviceNameRowIndex As Integer
    Dim USBDeviceName As String
    Dim USBDeviceId As String
    Dim USBRowIndex As Integer
    Dim USBFileName As String
    ''' <summary>
    ''' One SDK control per selected grid row, in grid order. Each control's AccessibleName holds
    ''' its grid row index. The array is Nothing whenever no run is prepared.
    ''' </summary>
    Private eDataTransfer1() As AxCZKEM
    ''' <summary>
    ''' Both mail timestamps start at form creation, so the first status or log-full mail waits a
    ''' full configured interval.
    ''' </summary>
    Private DevicesStatusLastSentDate As Date = Now()
    Private DevicesLogsFullLastSentDate As Date = Now()
    ''' <summary>
    ''' True while UploadLogs or a mail check is in progress; Timer1_Tick, Tmr_DeviceStatus_Tick,
    ''' StopDownloadingAttLogs and FormClosing all read it to avoid overlapping work.
    ''' </summary>
    Dim UploadLogsrunning As Boolean
    Dim IsInValid As Integer

    Dim AttState As Integer
    Dim VerifyMethod As Integer
    Dim Dg_MachineRowIndex As Integer
    Dim StaffDeviceCode As Integer
    Dim VerifyMode As Integer
    Dim PunchDirection As Integer
    Dim Year As Integer
    Dim Month As Integer
    Dim Day As Integer
    Dim Hour As Integer
    Dim Minute As Integer
    Dim Second As Integer
    Dim Workcode As Integer
    Dim LastDownloadDate As DateTime


    Dim FinalFormat As String
    Dim FinalFormatwithValue As String
    ''' <summary>
    ''' Set by UploadLogToText from Main.Separator and appended after every field by
    ''' CreateFinalFormat.
    ''' </summary>
    Dim FieldSeparator As String = ""
    Dim FormatedStaffCode As String
    Dim FormatedDevice As String
    Dim FormatedDeviceID As String
    Dim FormatedDirection As String
    Dim FormatedTimeInMinute As String
    ''' <summary>
    ''' Counts CreateFinalFormat calls for one text line; UploadLogToText resets it to zero after
    ''' the nine calls.
    ''' </summary>
    Dim Direction_DataFieldSequenceNo As Integer
    Dim EmpCode_DataFieldSequenceNo As Integer
    Dim DirectionCount As Integer
    Dim LastDirectionFlag As Boolean = True
    Dim TableFieldString As String
    Dim TableFieldFormatstring As String
    Dim TableFieldvalue As String
    Dim FinalTableFieldvalue As String
    Dim TableFieldvalueForAccess As String
    Dim FinalFileFormat As String
    Dim LogCount As Integer
    ''' <summary>
    ''' Web upload outcome for the current punch. UploadLogToWeb writes it, it is cleared when web
    ''' upload is off, and PopulateDeviceLogsGrid shows it in the UploadedStatus column.
    ''' </summary>
    Dim UploadedLogRecordStatus As String
    Dim objSendDeviceStatusThread As Threading.Thread
    Dim objSendDeviceLogFullThread As Threading.Thread
    ''' <summary>
    ''' Column names, formats and connection details for the optional second database; loaded in
    ''' Load and updated by the parallel-download checkbox.
    ''' </summary>
    Dim objParallelDatabaseDetails As New eTimeTrackLiteLibrary.Data.Master.ParallelDatabaseDetails
    ''' <summary>
    ''' Set when the user closes during a run; Timer1_Tick calls Close once the run ends, and the
    ''' second FormClosing then finds the run finished and cleans up.
    ''' </summary>
    Dim CloseAfterRun As Boolean = False
#End Region

#Region "Events"


    Private Sub frmOnlineDownloader_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        StopFlag = True
        ' A download running inside DoEvents must not resume on a closed form: it stops at its next
        ' check, and the form closes when the timer's run has ended.
        If UploadLogsrunning Then
            e.Cancel = True
            CloseAfterRun = True
            Exit Sub
        End If
        ' When no run is active, the device controls are disconnected and disposed at once before
        ' the database is unloaded.
        CheckStopDownloading()
        UnloadDB(True)
    End Sub
    Private Sub frmOnlineDownloader_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadCompanyDetails(Main.SupportingCompanyName, Main.Address1, Main.Address2, Main.CompanyContactNo, Main.Website)
        ' Loading these details also sets the parallel-download checkbox, whose CheckedChanged
        ' handler writes the value straight back.
        GetParallelDatabaseDetails()

        Dim errobj As New ErrorObj
        GetLogRecordsFormatSettings(Main.CheckStatus, Main.FileName, Main.PrefixFileName, Main.FileExtension, Main.Separator, Main.DataField1, Main.DataField2, Main.DataField3, Main.DataField4, Main.DataField5, Main.DataField6, Main.DataField7, Main.DataField8, Main.DataField9, Main.Format1, Main.Format2, Main.Format3, Main.Format4, Main.Format5, Main.Format6, Main.Format7, Main.Format8, Main.Format9, Main.lbl1, Main.Lbl2, Main.InDir, Main.OutDir, Main.BreakIn, Main.BreakOut, Main.SqlStatus, Main.MSAccessStatus, Main.OracleStatus, errobj)

        stllbl_link1.Text = Main.Website
        ' The second link and its separator label are hidden when the configured website is the
        ' same address the stlbl_Link label already opens.
        If stllbl_link1.Text = "http://www.timeattendance.example" Then
            tsAndLabel.Visible = False
            stllbl_link1.Visible = False
        Else
            tsAndLabel.Visible = True
            stllbl_link1.Visible = True
        End If
        Dim LoginPermission As Boolean = False
        ' The login dialog is shown again and again until the logged-in user's permission list
        ' holds "OnlineDownloader"; the form cannot get past Load without it.
        While LoginPermission = False
            Dim objlogin As New frmLogin
            objlogin.IsOnlineDownload = True
            objlogin.Owner = Me
            objlogin.ShowDialog()
            If Main.objLoginUser.PermissionNameList.Contains("OnlineDownloader") Then
                LoginPermission = True
            Else
                MessageBox.Show("You donot have permission to use Online Downloader.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End While
        Show_Hide_WebUploadLogStatusColumn()
        PopulateDatagrid()
        btn_StopDownload.Enabled = False

        ' With AutoLogin, the form is shown first, and the start click only arms Timer1, so the
        ' first download begins on the first tick after Load returns.
        If Main.AutoLogin = True Then
            Me.Show()
            btn_Start_Click(sender, e)
        End If

    End Sub

    Private Sub btn_Stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_StopDownload.Click
        ' The timer is stopped first so no new cycle starts. StopDownloadingAttLogs then either
        ' tears down at once or, during a run, leaves teardown to the loop's next poll.
        Timer1.Stop()
        StopDownloadingAttLogs()
    End Sub

    Private Sub btn_Start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_StartDownload.Click
        ' A 1 ms interval makes the first tick fire almost immediately; Timer1_Tick then resets
        ' the interval to the configured period.
        Timer1.Interval = 1
        Timer1.Start()
    End Sub
#End Region

    ''' <summary>
    ''' Builds the AxCZKEM controls for this run and locks the settings links and checkboxes. If no
    ''' row is selected, it reports this (unless AutoLogin is on) and resets the form to idle.
    ''' </summary>
    Public Sub CreateDevice()
        Application.DoEvents()
        TotalDownloadLogsCount = 0

        AnyDeviceSelected = False

        btn_StartDownload.Enabled = False
        btn_StopDownload.Enabled = True
        lnk_Settings.Enabled = False
        lnk_WebdownloaderSetting.Enabled = False
        lnk_lblMailerSettings.Enabled = False
        chk_IsParallelDatabaseDownloadEnable.Enabled = False
        chk_AutoClearAfterDownload.Enabled = False
        ch_DownloadBegining.Enabled = False

        ' Passing True makes the Check cells read-only and disables chk_All, so the selection
        ' cannot change mid-run.
        EnableDisableCheckBoxes(True)

        eDatatransferNumber = -1

        For Dg_MachineRowIndex As Integer = 0 To Dg_Devices.Rows.Count - 1
            Application.DoEvents()
            ' EditedFormattedValue includes a checkbox edit that has not been committed yet. Rows
            ' with an empty connection type are skipped, and so is every remaining row once
            ' StopFlag is set.
            If (Dg_Devices("Check", Dg_MachineRowIndex).EditedFormattedValue = True And Dg_Devices("ConnectionType", Dg_MachineRowIndex).Value <> "" And StopFlag = False) Then

                eDatatransferNumber = eDatatransferNumber + 1
                AnyDeviceSelected = True
                ' ReDim Preserve grows the array by one slot and keeps the controls already
                ' created.
                ReDim Preserve eDataTransfer1(eDatatransferNumber)
                eDataTransfer1(eDatatransferNumber) = New AxCZKEM
                ' UploadLogs reads the grid row index back from AccessibleName as an Integer to
                ' find the IP, connection type and status cells for this device.
                eDataTransfer1(eDatatransferNumber).AccessibleName = Dg_MachineRowIndex
                ' The ActiveX control is created and added to the form's Controls so it is hosted
                ' before any Connect call; CheckStopDownloading later removes it from the same
                ' collection.
                eDataTransfer1(eDatatransferNumber).CreateControl()
                Me.Controls.Add(eDataTransfer1(eDatatransferNumber))

            End If
            Application.DoEvents()

        Next

        ' Nothing was added, so eDataTransfer1 stays Nothing and StartDownloading will skip
        ' UploadLogs.
        If AnyDeviceSelected = False Then
            If Main.AutoLogin = False Then
                MessageBox.Show("Please select atleast one Device for downloading.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            StopDownloadingAttLogs()
            CheckStopDownloading()
            Return
        End If

    End Sub

    ''' <summary>
    ''' Runs one download cycle: clears the stop request, builds the controls, and runs UploadLogs
    ''' with the busy flag raised around it.
    ''' </summary>
    Public Sub StartDownloading()

        StopFlag = False

        CreateDevice()

        If eDataTransfer1 IsNot Nothing Then
            UploadLogsrunning = True
            UploadLogs()
            UploadLogsrunning = False
            ' "Download from beginning" lasts one cycle only; the next cycle goes back to the
            ' stored last-download date.
            ch_DownloadBegining.Checked = False
        End If

    End Sub


    ''' <summary>
    ''' Visits each control in eDataTransfer1. It connects, records online or offline status, reads
    ''' the device's records one by one, and sends every new punch with a positive employee code to
    ''' the web, DB, text and parallel targets. Optionally it then clears the device log. It returns
    ''' early as soon as CheckStopDownloading reports a stop.
    ''' </summary>
    Public Sub UploadLogs()
        Application.DoEvents()
        'Declaration

        Dim Success As Boolean
        Dim Sucess1 As Boolean = True

        Dim DeviceStatus As Boolean = False
        Dim Rowindex As Integer = 0

        Dim objDeviceStatus As Boolean

        Dim Arr_DeviceStatus As ArrayList
        ' This local variable hides the field of the same name. It holds the formatted time of the
        ' last punch handed to the DB path for the current device and is reset to 1900-01-01 for
        ' each device.
        Dim LastDownloadDate As String = "1900-01-01"
        Dim LogRecordsCount As Integer = 0
        Dim ProductCode As String

        Rowindex = 0
        objDeviceStatus = False
        Arr_DeviceStatus = New ArrayList
        LastDownloadDate = "1900-01-01"

        ' Declared once per call and not reset per device, so after the first parallel-database
        ' error no later punch in this run goes to the parallel database.
        Dim ErrorMsg As String = ""

        'Global Declarations
        Dim LogEmployeeCode As Long
        Dim LogRecordsDateTime As String
        Dim bIsTFTMachine As Boolean

        While Rowindex < eDataTransfer1.Length


            Application.DoEvents()
            LastDownloadDate = "1900-01-01"
            Dim AccessibleName As Integer = eDataTransfer1(Rowindex).AccessibleName

            DisplayMessage(AccessibleName, "Status", "Connecting...")

            Dim IpAddress As String = Dg_Devices("IpAddress", AccessibleName).Value
            Dim ConnectionType As String = Dg_Devices("ConnectionType", AccessibleName).Value

            If ConnectionType = "Tcp/IP" Then

                Application.DoEvents()
                ' Network connection to the row's IP address on port 4370; USB devices take the
                ' other branch.
                Success = CType(eDataTransfer1.GetValue(Rowindex), AxCZKEM).Connect_Net(IpAddress, 4370)
                Application.DoEvents()

                CType(eDataTransfer1.GetValue(Rowindex), AxCZKEM).GetProductCode(1, ProductCode)

                ' A device that connects but whose trimmed product code differs from the expected
                ' value is disconnected and skipped. It gets an error message but no
                ' online/offline status record.
                If (Success = True And (Not Trim(ProductCode) = "x 2008")) Then        '  need to check with todel machines

                    Application.DoEvents()
                    CType(eDataTransfer1.GetValue(Rowindex), AxCZKEM).Disconnect()
                    Application.DoEvents()
                    Success = False
                    DisplayMessage(AccessibleName, "Status", " S Device Error , Failed to Connect device")
                    Rowindex = Rowindex + 1
                    Continue While

                End If

                Application.DoEvents()
                ' Registers for device events after connecting; the same call is repeated after
                ' ReadAllGLogData.
                CType(eDataTransfer1.GetValue(Rowindex), AxCZKEM).RegEvent(1, 32767)

                DisplayMessage(AccessibleName, "Status", "Connected")
                Application.DoEvents()


            Else

                Application.DoEvents()
                Success = CType(eDataTransfer1.GetValue(Rowindex), AxCZKEM).Connect_USB(1)
                Application.DoEvents()

            End If


            ' A stop request has already disconnected every control and set eDataTransfer1 to
            ' Nothing, so the loop must leave at once instead of indexing the array.
            If (CheckStopDownloading()) Then
                DisplayMessage(AccessibleName, "Status", "")
                Exit Sub
            End If


            ' Despite the name, this is the device's Id column value, which AddDeviceStatus stores
            ' against the device.
            Dim DeviceRowIndex As Integer = Dg_Devices("Id", AccessibleName).Value

            'Adding Machine Status
            If (Success = False) Then

                AddDeviceStatus(DeviceRowIndex, "offline")
                DisplayMessage(AccessibleName, "Status", "Unable to connect the device")
                Dg_Devices("ConnectedStatus", AccessibleName).Value = "Device Not Connected"

            Else


                Dim DeviceLogCount As Integer
                Dim DeviceTime As Date

                AddDeviceStatus(DeviceRowIndex, "online")
                DisplayMessage(AccessibleName, "Status", "Machine Connected")
                Dg_Devices("ConnectedStatus", AccessibleName).Value = "Device Connected"

                ' The value returned for status index 6 is shown as TotalLogsCount;
                ' SendDeviceLogsFullMail compares it with the mail threshold. If this call fails,
                ' nothing is downloaded from the device.
                If CType(eDataTransfer1.GetValue(Rowindex), AxCZKEM).GetDeviceStatus(1, 6, DeviceLogCount) Then

                    Dg_Devices("TotalLogsCount", AccessibleName).Value = DeviceLogCount.ToString()


                    '=================================================

                    Dim Sucess12 As Boolean = False

                    Application.DoEvents()
                    ' ReadAllGLogData loads the device's records into the control. The Get…LogData
                    ' calls inside the loop then return them one per call until one returns False.
                    Sucess12 = CType(eDataTransfer1.GetValue(Rowindex), AxCZKEM).ReadAllGLogData(1)
                    CType(eDataTransfer1.GetValue(Rowindex), AxCZKEM).RegEvent(1, 32767)
                    Application.DoEvents()
                    If (Sucess12) Then

                        Dim LogDate As String
                        Dim UserRecord As Boolean = True
                        Dim LogsCountse As Integer = 0
                        Dim LastDownLoadDateinDB As String = "1900-01-01"
                        Dim LogDateTime As String
                        Dim VerifyMethod As Integer
                        Dim PunchDirection As Integer
                        Dim Year As Integer
                        Dim Month As Integer
                        Dim Day As Integer
                        Dim Hour As Integer
                        Dim Minute As Integer
                        Dim Second As Integer
                        Dim Workcode As Integer
                        Dim InvalidBit As Integer

                        ' The device type decides which record reader is used:
                        ' SSR_GetGeneralLogData or GetGeneralExtLogData.
                        bIsTFTMachine = CType(eDataTransfer1.GetValue(Rowindex), AxCZKEM).IsTFTMachine(1)
                        ' When the beginning-of-log option is off, the cutoff is the device's
                        ' stored last-download date cut back to midnight. A last download at 15:40
                        ' on some day therefore lets every record from 00:00 that day onward
                        ' through again.
                        If Not ch_DownloadBegining.Checked Then
                            'Get Last LogDownloadDate from DB for perticular UserDeviceCode
                            GetLastLogDownloadDate(Dg_Devices("Id", AccessibleName).Value, LastDownLoadDateinDB, objError)

                            Dim dtLastDate As Date = CDate(LastDownLoadDateinDB)
                            LastDownLoadDateinDB = dtLastDate.ToString("yyyy-MM-dd") + " 00:00:00"

                        End If

                        '===============================================================
                        DisplayMessage(AccessibleName, "Status", "Downloading...")
                        ' Ends when the reader returns False or when a web upload fails; each pass
                        ' first polls for a stop request.
                        While (UserRecord = True)
                            Application.DoEvents()
                            If (CheckStopDownloading()) Then
                                DisplayMessage(AccessibleName, "Status", "")
                                Exit Sub
                            End If
                            ' Both branches jump to the label just before Catch, so the jump
                            ' simply leaves the Try. An exception while reading is counted and the
                            ' loop continues with the next read.
                            Try
                                Application.DoEvents()
                                If bIsTFTMachine = True Then
                                    UserRecord = CType(eDataTransfer1.GetValue(Rowindex), AxCZKEM).SSR_GetGeneralLogData(1, LogEmployeeCode, VerifyMethod, PunchDirection, Year, Month, Day, Hour, Minute, Second, Workcode)
                                    ' The time is built as Year-Month-Day H:M:S without zero
                                    ' padding; CDate parses it below and reformats it with
                                    ' two-digit fields.
                                    LogDateTime = CStr(Year) + "-" + CStr(Month) + "-" + CStr(Day) + " " + CStr(Hour) + ":" + CStr(Minute) + ":" + CStr(Second)
                                    GoTo LogsDownload
                                Else
                                    UserRecord = CType(eDataTransfer1.GetValue(Rowindex), AxCZKEM).GetGeneralExtLogData(1, LogEmployeeCode, VerifyMethod, PunchDirection, Year, Month, Day, Hour, Minute, Second, Workcode, InvalidBit)
                                    LogDateTime = CStr(Year) + "-" + CStr(Month) + "-" + CStr(Day) + " " + CStr(Hour) + ":" + CStr(Minute) + ":" + CStr(Second)
                                    GoTo LogsDownload
                                End If
LogsDownload:
                            Catch ex As Exception
                                LogsCountse = LogsCountse + 1
                                UserRecord = True
                                Continue While

                            End Try

                            Application.DoEvents()
                            ' The last read returns False with no new data, and records with
                            ' employee code 0 or less are passed over without being stored.
                            If UserRecord And LogEmployeeCode > 0 Then
                                Application.DoEvents()

                                'Check whether the User Already Exists,otherwise Add User
                                Dim DeviceLogs = New Data.Master.DeviceLogs
                                Dim objErrorObj As New ErrorObj
                                LogDate = ""


                                LogsCountse = LogsCountse + 1

                                Try
                                    LogRecordsDateTime = LogDateTime
                                    DeviceTime = CDate(LogRecordsDateTime)
                                    ' Normalising to yyyy-MM-dd HH:mm:ss gives every target, the
                                    ' cutoff comparison and the auto-clear comparison the same
                                    ' text form.
                                    LogDate = DeviceTime.ToString("yyyy-MM-dd HH:mm:ss")
                                    DeviceLogs.DeviceEmpCode = CStr(LogEmployeeCode)
                                    DeviceLogs.LogDateInString = LogDate


                                    ' Codes outside 0–3 are replaced by the opposite of the
                                    ' employee's last direction: last "in" gives 1 (out), last
                                    ' "out" gives 0 (in). Any other lookup result leaves the code
                                    ' unchanged.
                                    If PunchDirection < 0 Or PunchDirection > 3 Then

                                        Dim EmpCode As String = ""
                                        Dim objError As New Data.Common.ErrorObj
                                        EmpCode = GetLastDirection(LogDate, LogEmployeeCode, objError)

                                        If EmpCode = "in" Then
                                            PunchDirection = 1
                                        ElseIf EmpCode = "out" Then
                                            PunchDirection = 0
                                        End If

                                    End If


                                    '=========================================================================================
                                    DeviceLogs.PunchDirectionId = PunchDirection
                                    ' Only code 0 becomes "in"; 1, 2, 3 and any unmapped code
                                    ' become "out" for the DB and the parallel database.
                                    If PunchDirection = "0" Then

                                        DeviceLogs.DeviceDirection = "in"

                                    Else
                                        DeviceLogs.DeviceDirection = "out"
                                    End If
                                    DeviceLogs.DownloadDate = Now.ToString("yyyy-MM-dd HH:mm")
                                    DeviceLogs.WorkCode = CStr(Workcode)


                                    '============ Web Server upload Option =======================================
                                    If Main.IsDownloadToWeb = True Then

                                        Dim ErrorMessageWeb As String = ""

                                        ' A successful or duplicate web upload jumps to the DB
                                        ' step so the punch is also stored locally. A failure
                                        ' shows the error and ends reading this device, so later
                                        ' records wait for the next cycle.
                                        If UploadLogToWeb(AccessibleName, DeviceLogs, LastDownLoadDateinDB, ErrorMessageWeb) = True Then
                                            GoTo UploadLogtoDB

                                        Else
                                            DisplayMessage(AccessibleName, "Status", ErrorMessageWeb)
                                            Sucess1 = False
                                            Exit While
                                        End If

                                    Else
                                        ' With web upload off, the grid's upload status is left
                                        ' blank for this punch.
                                        UploadedLogRecordStatus = ""
                                        GoTo UploadLogtoDB
UploadLogtoDB:
                                        'Upload Log
                                        LastDownloadDate = DeviceLogs.LogDateInString

                                        'Insert LogsFror DownloadedMachine and LogDateTime
                                        'Upload Log to Text File

                                        UploadLogToDB(AccessibleName, DeviceLogs, LastDownLoadDateinDB)
                                        Dim LogEmployeeCode1 As String = ""
                                        Dim DeviceCode1 As String = CStr(LogEmployeeCode)
                                        Dim objErrorObj2 As New ErrorObj
                                        ' The text export needs the employee code as well as the
                                        ' device code, so the device code is mapped here; the
                                        ' result stays empty if no employee matches.
                                        GetEmployeeCodeByEmployeeDeviceCode(DeviceCode1, LogEmployeeCode1, objErrorObj2)

                                        Dim punchtime As String = LogDate
                                        Dim direction As String = CStr(PunchDirection)
                                        Dim devicename As String = Dg_Devices("DeviceFName", AccessibleName).Value
                                        Dim devcicesname As String = Dg_Devices("DeviceSName", AccessibleName).Value
                                        Dim DeviceDirection1 As String = Dg_Devices("DeviceDirection", AccessibleName).Value

                                        If Main.DownloadText = True Then

                                            ' The short device name is passed as the device id and
                                            ' the full name as the device name; the punch
                                            ' direction code is passed as text.
                                            UploadLogToText(devcicesname, devicename, DeviceCode1, LogEmployeeCode1, punchtime, direction, DeviceDirection1)


                                        End If

                                        If chk_IsParallelDatabaseDownloadEnable.Checked AndAlso ErrorMsg = "" Then
                                            UploadLogsToParallelDatabase(DeviceLogs, ErrorMsg)
                                        End If
                                        If CheckStopDownloading() Then
                                            Exit Sub
                                        End If

                                    End If


                                Catch ex As Exception
                                    ' A failure on one punch shows its message and suppresses the
                                    ' "Last Download" message, but the loop carries on with the
                                    ' next record.
                                    DisplayMessage(AccessibleName, "Status", ex.Message)
                                    Sucess1 = False
                                End Try

                            End If

                        End While

                        ' The success stamp appears only if no punch failed; the flag is then
                        ' reset for the next device.
                        If Sucess1 Then
                            DisplayMessage(AccessibleName, "Status", "Last Download: " & Now().ToString("dd-MMM-yyyy HH:mm"))
                        End If

                        Sucess1 = True

                    Else

                        DisplayMessage(AccessibleName, "Status", "No Attendance logs exists")
                    End If
                End If
            End If
            Application.DoEvents()

            ' Runs for every device in the list, including ones that failed to connect; for those,
            ' ReadAllGLogData decides whether anything happens.
            If chk_AutoClearAfterDownload.Checked Then
                Dim LastDowlondeTime As Date = "1900-01-01"
                Dim Sucess3 As Boolean = True
                Dim EnrollNumber As Integer
                Dim WorkState As Integer

                If (CType(eDataTransfer1.GetValue(Rowindex), AxCZKEM).ReadAllGLogData(1)) Then

                    ' A second full pass over the device's records only finds the timestamp of the
                    ' last one; SSR and Ext readers are chosen with the same device-type flag as
                    ' before.
                    While Sucess3 = True

                        If bIsTFTMachine = True Then
                            Sucess3 = CType(eDataTransfer1.GetValue(Rowindex), AxCZKEM).SSR_GetGeneralLogData(1, EnrollNumber, 0, 0, Year, Month, Day, Hour, Minute, Second, Workcode)
                        Else
                            Sucess3 = CType(eDataTransfer1.GetValue(Rowindex), AxCZKEM).GetGeneralExtLogData(1, EnrollNumber, 0, 0, Year, Month, Day, Hour, Minute, Second, Workcode, WorkState)
                        End If

                        If Sucess3 Then
                            Dim LogRecordDateWithYear As String = CStr(Year) + "-" + CStr(Month) + "-" + CStr(Day) + " " + CStr(Hour) + ":" + CStr(Minute) + ":" + CStr(Second)
                            LastDowlondeTime = LogRecordDateWithYear

                        End If
                    End While

                    ' The device is cleared only when its last record is no later than the last
                    ' punch processed, so a punch arriving mid-run is kept. If no records were
                    ' read, both values stay at 1900-01-01 and the comparison is true.
                    If LastDowlondeTime <= CDate(LastDownloadDate) Then
                        CType(eDataTransfer1.GetValue(Rowindex), AxCZKEM).ClearGLog(1)
                        CType(eDataTransfer1.GetValue(Rowindex), AxCZKEM).RefreshData(1)
                    End If

                End If
            End If

            Application.DoEvents()
            Rowindex = Rowindex + 1
            Application.DoEvents()
        End While

        ' Picks up a stop requested during the last device so teardown happens before returning.
        CheckStopDownloading()
    End Sub

    ''' <summary>
    ''' Records an online/offline state for one device Id through the device-management library,
    ''' with its own error object.
    ''' </summary>
    Public Sub AddDeviceStatus(ByVal DeviceId As Integer, ByVal DeviceStatus As String)
        Dim objErrorstatus As New Data.Common.ErrorObj
        Manage.DeviceManagement.AddDeviceStatus(DeviceId, DeviceStatus, objErrorstatus)

    End Sub

#Region "Upload LogsMethods"

    ''' <summary>
    ''' Sends one punch to the configured web service if it is newer than the cutoff. It returns
    ''' False with a message on codes 0, 3, 4, 5 and 6 or when the call throws; codes 1, 2, other
    ''' codes and punches not newer than the cutoff all return True.
    ''' </summary>
    Public Function UploadLogToWeb(ByVal RowIndex As Integer, ByVal objDeviceLogs As eTimeTrackLiteLibrary.Data.Master.DeviceLogs, ByVal LastLogDownloadDate As String, ByRef ErrorMsg As String) As Boolean

        ' The DeviceId set here stays on the same DeviceLogs object, which UploadLogToDB receives
        ' next.
        objDeviceLogs.DeviceId = Dg_Devices("Id", RowIndex).Value

        ' The cutoff goes through text and back to a Date so both sides are compared as dates;
        ' punches at or before the cutoff are not sent.
        If CDate(CDate(LastLogDownloadDate).ToString("yyyy-MM-dd HH:mm:ss")) < CDate(objDeviceLogs.LogDateInString) Then

            objError = New ErrorObj

            Dim objWebService As New WebService    'Webservice
            objWebService.Url = Main.WebServer + "/Webservice.asmx"    'Webservice
            Dim status, Success As Integer

            status = Nothing
            Dim ErrorMessage As String = ""
            Dim DeviceErrorMessage As String = ""
            Dim DeviceNameList As String = ""
            Dim LastlogDate As String = ""
            Dim DeviceUpdatedDate As String = "1900-01-01"
            Dim UserLastDownload As String = ""
            Try

                ' The service reports its result as an integer status; the other ByRef outputs are
                ' not read here.
                status = objWebService.AppenedLogs(Main.WebServerUserName, Main.WebServerPassword, objDeviceLogs.DeviceEmpCode, objDeviceLogs.LogDateInString, objDeviceLogs.PunchDirectionId, objDeviceLogs.WorkCode, Dg_Devices("DeviceSName", RowIndex).Value, DeviceErrorMessage, DeviceNameList, UserLastDownload)
            Catch ex As Exception
                UploadedLogRecordStatus = "Server Not connected" 'aded to change the status if online not connected
                status = 0
            End Try

            ' Example: status 2 sets "Duplicate" but still returns True, so the punch continues to
            ' the local database; status 4 returns False with a message and leaves the status text
            ' empty.
            If status = 0 Then   'aded to change the status if online not connected

                UploadedLogRecordStatus = "Server Not connected"
                ErrorMsg = UploadedLogRecordStatus
                Return False
            ElseIf status = 1 Then
                UploadedLogRecordStatus = "Sucess"
            ElseIf status = 2 Then
                UploadedLogRecordStatus = "Duplicate"
            ElseIf status = 3 Then

                UploadedLogRecordStatus = "UnKnown Error"
                ErrorMsg = UploadedLogRecordStatus
                Return False

            ElseIf status = 4 Then
                UploadedLogRecordStatus = ""
                ErrorMsg = "Device is not exists on server."
                Return False

            ElseIf status = 5 Then
                UploadedLogRecordStatus = "Login Failed"
                ErrorMsg = UploadedLogRecordStatus
                Return False

            ElseIf status = 6 Then
                UploadedLogRecordStatus = "Access Denied"
                ErrorMsg = UploadedLogRecordStatus
                Return False

            End If


        End If

        Return True

    End Function

    ''' <summary>
    ''' Stores a punch newer than the cutoff in the local database, adds it to the log grid, and
    ''' looks up the matching employee for the device code.
    ''' </summary>
    Public Sub UploadLogToDB(ByVal RowIndex As Integer, ByVal objDeviceLogs As eTimeTrackLiteLibrary.Data.Master.DeviceLogs, ByVal LastLogDownloadDate As String)
        objDeviceLogs.DeviceId = Dg_Devices("Id", RowIndex).Value
        ' Same cutoff test as UploadLogToWeb, so a punch not sent to the web for being old is also
        ' not stored or shown.
        If CDate(CDate(LastLogDownloadDate).ToString("yyyy-MM-dd HH:mm:ss")) < CDate(objDeviceLogs.LogDateInString) Then
            objError = New ErrorObj
            AddDeviceLogs(objDeviceLogs, objError)
            PopulateDeviceLogsGrid(objDeviceLogs.LogDateInString, objDeviceLogs.DeviceEmpCode, Dg_Devices("DeviceSName", RowIndex).Value, objDeviceLogs.DeviceDirection)

            Dim IsPlaySound As Integer = 0

            Dim EmpId As Integer
            Dim ErrorMsg As String = ""
            GetEmployeeIdbyDeviceCodeForWeb(objDeviceLogs.DeviceEmpCode, Main.objLoginUser.UserId, EmpId, objError, ErrorMsg, IsPlaySound)
        End If
    End Sub

    ''' <summary>
    ''' Builds one text line from the nine configured data fields and appends it to a daily-style
    ''' file under DownLoadPath\Logs. The file name is PrefixFileName, then the punch time formatted
    ''' with Main.FileName as a date pattern, then FileExtension; the line is skipped if the file
    ''' already holds an identical one.
    ''' </summary>
    Public Sub UploadLogToText(ByVal DeviceId As String, ByVal DeviceName As String, ByVal EmployeeCodeinDevice As String, ByVal EmployeeCode As String, ByVal PunchDateTime As String, ByVal Direction As String, ByVal DeviceDirection As String)
        ' Any other separator value leaves FieldSeparator as it was from the previous call.
        If Main.Separator = "Comma" Then
            FieldSeparator = ","
        ElseIf Main.Separator = "Space" Then
            FieldSeparator = " "
        ElseIf Main.Separator = "Tab" Then
            FieldSeparator = vbTab
        ElseIf Main.Separator = "None" Then
            FieldSeparator = ""
        End If
        ' FinalFormat and TableFieldvalue are fields passed ByRef to CreateFinalFormat, so they
        ' must be emptied before each line.
        FinalFormat = ""
        TableFieldvalue = ""

        ' The nine calls run in sequence order; each one appends its field and a separator, or
        ' nothing if that slot is NONE.
        CreateFinalFormat(1, Main.DataField1, Main.Format1, FinalFormat, TableFieldvalue, DeviceId, DeviceName, EmployeeCodeinDevice, EmployeeCode, PunchDateTime, Direction, DeviceDirection)
        CreateFinalFormat(2, Main.DataField2, Main.Format2, FinalFormat, TableFieldvalue, DeviceId, DeviceName, EmployeeCodeinDevice, EmployeeCode, PunchDateTime, Direction, DeviceDirection)
        CreateFinalFormat(3, Main.DataField3, Main.Format3, FinalFormat, TableFieldvalue, DeviceId, DeviceName, EmployeeCodeinDevice, EmployeeCode, PunchDateTime, Direction, DeviceDirection)
        CreateFinalFormat(4, Main.DataField4, Main.Format4, FinalFormat, TableFieldvalue, DeviceId, DeviceName, EmployeeCodeinDevice, EmployeeCode, PunchDateTime, Direction, DeviceDirection)
        CreateFinalFormat(5, Main.DataField5, Main.Format5, FinalFormat, TableFieldvalue, DeviceId, DeviceName, EmployeeCodeinDevice, EmployeeCode, PunchDateTime, Direction, DeviceDirection)
        CreateFinalFormat(6, Main.DataField6, Main.Format6, FinalFormat, TableFieldvalue, DeviceId, DeviceName, EmployeeCodeinDevice, EmployeeCode, PunchDateTime, Direction, DeviceDirection)
        CreateFinalFormat(7, Main.DataField7, Main.Format7, FinalFormat, TableFieldvalue, DeviceId, DeviceName, EmployeeCodeinDevice, EmployeeCode, PunchDateTime, Direction, DeviceDirection)
        CreateFinalFormat(8, Main.DataField8, Main.Format8, FinalFormat, TableFieldvalue, DeviceId, DeviceName, EmployeeCodeinDevice, EmployeeCode, PunchDateTime, Direction, DeviceDirection)
        CreateFinalFormat(9, Main.DataField9, Main.Format9, FinalFormat, TableFieldvalue, DeviceId, DeviceName, EmployeeCodeinDevice, EmployeeCode, PunchDateTime, Direction, DeviceDirection)
        ' Only the comma separator has its trailing separator removed; with space or tab the line
        ' keeps the trailing separator.
        If Main.Separator = "Comma" Then
            FinalFileFormat = FinalFormat.Remove(FinalFormat.LastIndexOf(","))

        Else
            FinalFileFormat = FinalFormat
        End If
        Direction_DataFieldSequenceNo = 0
        EmpCode_DataFieldSequenceNo = 0
        Dim b As Boolean
        ' A line identical to one already in the target file is not written again; a missing file
        ' counts as no match.
        b = CheckAndGenerateStaffStatus(FinalFileFormat, Main.PrefixFileName + CDate(PunchDateTime).ToString(Main.FileName) + "." + Main.FileExtension)
        If b = False Then
            ExportToFile(FinalFileFormat, Main.PrefixFileName + CDate(PunchDateTime).ToString(Main.FileName) + "." + Main.FileExtension)
        End If

    End Sub

    ''' <summary>
    ''' Appends one configured field to FinalFormat, with FieldSeparator, and to TableFieldvalue as
    ''' a quoted value plus comma. FieldFormat is a zero-pad width for codes, names and minutes, and
    ''' a .NET date/time pattern for the date fields; unknown field names add nothing.
    ''' </summary>
    Public Sub CreateFinalFormat(ByVal SequenceNumber As Integer, ByVal FieldName As String, ByVal FieldFormat As String, ByRef FinalFormat As String, ByRef TableFieldvalue As String, ByVal DeviceID As String, ByVal DeviceName As String, ByVal StaffDeviceCode As String, ByVal EmployeeCode As String, ByVal LogDateTime As String, ByVal LogDirection As String, ByVal DeviceDirection As String)
        DirectionCount = 0

        DirectionCount = 0

        Dim LogTime As String
        Dim LogDate As String
        Dim LogDateTimewithy As String
        Dim LogDeviceName As String
        Dim LogDeviceID As String
        Dim LogReservedField As String
        Dim AssignInDirection As String
        Dim AssignOutDirection As String
        Dim AssignBreakInDirection As String
        Dim AssignBreakOutDirection As String
        Dim FinalLogDirection As String
        Dim OracleLogTime As String
        Dim OracleLogDate As String
        Dim LogTimeinMinutes As String
        Dim ReservedFieldValue As String
        Dim LastDirection As String

        ' NONE slots add nothing but still advance the sequence counter at the end.
        If FieldName <> "NONE" Then
            If FieldName = "Employee code" Then

                EmpCode_DataFieldSequenceNo = EmpCode_DataFieldSequenceNo + 1
                ' The employee code is zero-padded to the width given in FieldFormat, for example
                ' "42" with width 6 gives "000042".
                LogDeviceName = FormateStaffCode(EmployeeCode, FieldFormat)
                FinalFormat = FinalFormat + LogDeviceName + FieldSeparator
                FormatedStaffCode = LogDeviceName
                TableFieldvalue = TableFieldvalue + "'" + LogDeviceName + "',"

            End If
            If FieldName = "Employee Device Code" Then

                EmpCode_DataFieldSequenceNo = EmpCode_DataFieldSequenceNo + 1
                LogDeviceName = FormateStaffCode(StaffDeviceCode, FieldFormat)
                FinalFormat = FinalFormat + LogDeviceName + FieldSeparator
                FormatedStaffCode = LogDeviceName
                TableFieldvalue = TableFieldvalue + "'" + LogDeviceName + "',"

            End If
            If FieldName = "PUNCHDATE" Then

                ' FieldFormat is applied as a .NET date pattern, so PUNCHDATE and PUNCHTIME can
                ' carry any layout the settings give.
                LogDate = CDate(LogDateTime).ToString(FieldFormat)
                OracleLogDate = CDate(LogDateTime).ToString("yyyy-MM-dd")
                FinalFormat = FinalFormat + LogDate + FieldSeparator
                TableFieldvalue = TableFieldvalue + "'" + LogDate + "',"

            End If
            If FieldName = "PUNCHTIME" Then

                LogTime = CDate(LogDateTime).ToString(FieldFormat)
                OracleLogTime = CDate(LogDateTime).ToString("HH:mm")
                FinalFormat = FinalFormat + LogTime + FieldSeparator
                TableFieldvalue = TableFieldvalue + "'" + LogTime + "',"

            End If

            If FieldName = "Punch DateTime" Then
                LogDateTimewithy = CDate(LogDateTime).ToString(FieldFormat)
                OracleLogDate = CDate(LogDateTime).ToString("yyyy-MM-dd HH:mm:ss")
                FinalFormat = FinalFormat + LogDateTimewithy + FieldSeparator
                TableFieldvalue = TableFieldvalue + "'" + LogDateTimewithy + "',"
            End If

            If FieldName = "Direction" Then

                AssignInDirection = Main.InDir
                AssignOutDirection = Main.OutDir
                AssignBreakInDirection = Main.BreakIn
                AssignBreakOutDirection = Main.BreakOut

                ' LogDirection arrives as text and is compared numerically; codes outside 0–3
                ' switch to the alternating rule below whatever the device's direction setting.
                If LogDirection < 0 Or LogDirection > 3 Then
                    DeviceDirection = "altinout"
                End If

                ' For an inout device, 0 maps to the In label, 1 to Out, 2 to BreakOut and 3 to
                ' BreakIn, as configured in Main.
                If DeviceDirection = "inout" Then

                    If LogDirection = 0 Then
                        FinalLogDirection = AssignInDirection
                    End If
                    If LogDirection = 1 Then
                        FinalLogDirection = AssignOutDirection
                    End If
                    If LogDirection = 2 Then
                        FinalLogDirection = AssignBreakOutDirection
                    End If
                    If LogDirection = 3 Then
                        FinalLogDirection = AssignBreakInDirection
                    End If
                End If
                ' Fixed-direction devices ignore the punch code and always use their own In or Out
                ' label.
                If DeviceDirection = "in" Then
                    FinalLogDirection = AssignInDirection
                End If
                If DeviceDirection = "out" Then
                    FinalLogDirection = AssignOutDirection
                End If

                ' Alternating devices take the opposite of the employee's last recorded direction;
                ' any other lookup result leaves the label unset.
                If DeviceDirection = "altinout" Then
                    LastDirection = ""
                    Dim objError As New Data.Common.ErrorObj
                    LastDirection = Manage.DeviceManagement.GetLastDirection(CDate(LogDateTime), StaffDeviceCode, objError)

                    If LastDirection = "in" Then
                        FinalLogDirection = AssignOutDirection
                    ElseIf LastDirection = "out" Then
                        FinalLogDirection = AssignInDirection
                    End If

                End If


                ' An unset label concatenates as an empty string, so the field is written empty
                ' but its separator is still added.
                FinalFormat = FinalFormat + FinalLogDirection + FieldSeparator
                FormatedDirection = FinalLogDirection
                TableFieldvalue = TableFieldvalue + "'" + FinalLogDirection + "',"
            End If
            If FieldName = "Device Name" Then

                LogDeviceName = FormateStaffCode(DeviceName, FieldFormat)
                FinalFormat = FinalFormat + LogDeviceName + FieldSeparator
                FormatedDevice = LogDeviceName
                TableFieldvalue = TableFieldvalue + "'" + LogDeviceName + "',"

            End If
            If FieldName = "Device Id" Then

                LogDeviceID = FormateStaffCode(DeviceID, FieldFormat)
                FinalFormat = FinalFormat + LogDeviceID + FieldSeparator
                FormatedDeviceID = LogDeviceID
                TableFieldvalue = TableFieldvalue + "'" + LogDeviceID + "',"

            End If
            If FieldName = "Time In Minutes" Then

                ' Minutes since midnight, zero-padded: 09:30 gives 9 × 60 + 30 = 570, which
                ' becomes "0570" with width 4.
                LogTimeinMinutes = FormateStaffCode(CInt(CDate(LogDateTime).ToString("HH")) * 60 + CInt(CDate(LogDateTime).ToString("mm")), FieldFormat)
                FinalFormat = FinalFormat + LogTimeinMinutes + FieldSeparator
                FormatedDeviceID = LogTimeinMinutes
                TableFieldvalue = TableFieldvalue + "'" + LogTimeinMinutes + "',"

            End If

            If FieldName = "Reserved Field" Then
                Dim objError As New Data.Common.ErrorObj
                ' The reserved value is looked up by this slot's sequence number, so each slot can
                ' carry its own fixed text.
                GetFieldValueBySequenceNumber(SequenceNumber, ReservedFieldValue, objError)

                LogReservedField = ReservedFieldValue
                FinalFormat = FinalFormat + LogReservedField + FieldSeparator
                TableFieldvalue = TableFieldvalue + "'" + LogReservedField + "',"

            End If
        End If


        Direction_DataFieldSequenceNo = Direction_DataFieldSequenceNo + 1
    End Sub

    ''' <summary>
    ''' Left-pads with zeros until the length reaches Codelength; longer input is returned
    ''' unchanged, and a width of 0 or less adds nothing.
    ''' </summary>
    Public Function FormateStaffCode(ByVal StaffCode As String, ByVal Codelength As Integer) As String
        Dim newcode As String = StaffCode
        While newcode.Length < Codelength
            newcode = "0" + newcode
        End While
        Return newcode
    End Function

    ''' <summary>
    ''' Returns True when some line of DownLoadPath\Logs\FileName equals FinalFileFormat exactly. A
    ''' missing or unreadable file is swallowed and yields False, so the caller goes on to write.
    ''' </summary>
    Public Shared Function CheckAndGenerateStaffStatus(ByVal FinalFileFormat As String, ByVal FileName As String) As Boolean
        Dim s As String
        Dim filePath As Object
        filePath = Main.DownLoadPath + "\Logs\" + FileName
        Dim Status As Boolean = False
        Dim LineNumber As Integer = 0

        Try
            Using STreamRead = File.OpenText(CStr(filePath))
                s = STreamRead.ReadLine()
                While s IsNot Nothing
                    If s = FinalFileFormat Then
                        Status = True
                        Exit While
                    End If
                    s = STreamRead.ReadLine()

                End While

                STreamRead.Dispose()
                STreamRead.Close()
            End Using
        Catch ex As Exception

        End Try

        Return Status
    End Function

    ''' <summary>
    ''' Appends one line to DownLoadPath\Logs\FileName, creating the Logs folder if needed;
    ''' FileMode.Append also creates a missing file.
    ''' </summary>
    Public Sub ExportToFile(ByVal LogFormat As String, ByVal FileName As String)
        If Not Directory.Exists(Main.DownLoadPath + "\Logs") Then
            Directory.CreateDirectory(Main.DownLoadPath + "\Logs")
        End If
        Dim filePath As Object
        filePath = Main.DownLoadPath + "\Logs\" + FileName

        Dim fs As New FileStream(CStr(filePath), FileMode.Append, FileAccess.Write)
        Dim sw As New StreamWriter(fs)
        sw.BaseStream.Seek(0, SeekOrigin.End)
        sw.WriteLine(LogFormat)
        sw.Close()
        fs.Close()
    End Sub
#End Region



    ''' <summary>
    ''' Adds one row to the log grid and scrolls to it. SlNo is the row count after the add, so it
    ''' numbers rows from 1 in the order shown.
    ''' </summary>
    Public Sub PopulateDeviceLogsGrid(ByVal LogDate As String, ByVal UserId As String, ByVal DeviceName As String, ByVal Direction As String)
        Dim Index As Integer = Dg_Logs.Rows.Add
        Dg_Logs.Rows(Index).Cells("SlNo").Value = CStr(Dg_Logs.Rows.Count)
        Dg_Logs.Rows(Index).Cells("LogDate").Value = CDate(LogDate)
        Dg_Logs.Rows(Index).Cells("UserId").Value = UserId
        Dg_Logs.Rows(Index).Cells("Direction").Value = Direction
        Dg_Logs.Rows(Index).Cells("LogsDeviceSName").Value = DeviceName
        Dg_Logs.Rows(Index).Cells("DownloadDate").Value = CDate(Now.ToString("yyyy-MM-dd HH:mm"))

        ' Shows the web outcome left by the last UploadLogToWeb call, or blank when web upload is
        ' off.
        Dg_Logs.Rows(Index).Cells("UploadedStatus").Value = UploadedLogRecordStatus
        ' Making the newest row current scrolls the grid so the latest punch stays visible.
        Dg_Logs.CurrentCell = Dg_Logs.Rows(Dg_Logs.Rows.Count - 1).Cells(0)
        Application.DoEvents()
    End Sub


    '---------------------------------------------------------------------------------------------
    ' Check Stop Downloading
    '---------------------------------------------------------------------------------------------
    Public Function CheckStopDownloading() As Boolean

        ' Every call pumps the message queue first, so a Stop or Exit click can set StopFlag
        ' before the flag is read.
        Application.DoEvents()

        If StopFlag = True Then
            Dim Index As Integer = 0
            ' Each control is disconnected, removed from the form and disposed; errors on one
            ' control are ignored so the rest are still released.
            If eDataTransfer1 IsNot Nothing AndAlso eDataTransfer1.Length > 0 Then
                Do While Index < eDataTransfer1.Length
                    Application.DoEvents()
                    Try
                        CType(eDataTransfer1.GetValue(Index), AxCZKEM).Disconnect()
                        Me.Controls.Remove(eDataTransfer1.GetValue(Index))
                        CType(eDataTransfer1.GetValue(Index), AxCZKEM).Dispose()
                    Catch ex As Exception
                    End Try
                    Index = Index + 1

                Loop
                Application.DoEvents()
                ' Setting the array to Nothing marks that no run is prepared; StartDownloading and
                ' UploadLogs must not use it afterwards.
                eDataTransfer1 = Nothing

            End If

            ' Restores the idle UI that CreateDevice disabled, unlocks the Check cells and enables
            ' chk_All.
            btn_StartDownload.Enabled = True
            btn_StopDownload.Enabled = False
            lnk_Settings.Enabled = True
            lnk_WebdownloaderSetting.Enabled = True
            lnk_lblMailerSettings.Enabled = True
            chk_IsParallelDatabaseDownloadEnable.Enabled = True
            chk_AutoClearAfterDownload.Enabled = True

            ch_DownloadBegining.Enabled = True
            EnableDisableCheckBoxes(False)
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Writes a status text into a device row cell. The cell is set to DBNull before the text and
    ''' the grid is repainted, so the message shows even while the long download loop holds the
    ''' thread.
    ''' </summary>
    Public Sub DisplayMessage(ByVal RowIndex As Integer, ByVal ColumnName As String, ByVal Cellvalue As String)
        SyncLock Dg_Devices

            Dg_Devices.Rows(RowIndex).Cells(ColumnName).Value = System.DBNull.Value
            Dg_Devices.Rows(RowIndex).Cells(ColumnName).Value = Cellvalue
            Dg_Devices.Refresh()
        End SyncLock

    End Sub

    ''' <summary>
    ''' Requests a stop. When no run is active it tears down at once; otherwise the running loop
    ''' tears down at its next CheckStopDownloading.
    ''' </summary>
    Public Sub StopDownloadingAttLogs()
        StopFlag = True
        If Not UploadLogsrunning Then
            CheckStopDownloading()
        End If
    End Sub
    ''' <summary>
    ''' True locks the selection (read-only Check cells, chk_All off) and False unlocks it.
    ''' </summary>
    Public Sub EnableDisableCheckBoxes(ByVal status As Boolean)
        For Index As Integer = 0 To Dg_Devices.Rows.Count - 1
            Dg_Devices("Check", Index).ReadOnly = status
        Next
        chk_All.Enabled = Not status

    End Sub
    ''' <summary>
    ''' Rebinds Dg_Devices to a fresh device list, enables Start and Stop only when devices exist,
    ''' and restores each row's saved check state.
    ''' </summary>
    Private Sub PopulateDatagrid()
        Dg_Devices.AutoGenerateColumns = False
        Dim objdataview As New DataView
        Manage.DeviceManagement.GetDeviceDetails(objdataview, objError, "")
        ' On a load error the grid keeps its previous binding.
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dg_Devices.DataSource = objdataview
            If objdataview.Count = 0 Then
                btn_StartDownload.Enabled = False
                btn_StopDownload.Enabled = False

            Else
                btn_StartDownload.Enabled = True
                btn_StopDownload.Enabled = True

            End If
        End If

        If objdataview.Table IsNot Nothing Then
            ParseDatagrid(objdataview)
        End If
        ' Assigning Checked fires chk_AutoClearAfterDownload_CheckedChanged when the value
        ' changes, which saves the setting again.
        chk_AutoClearAfterDownload.Checked = Main.ObjMasterSettings.IsAutoClearLogs


    End Sub
    ''' <summary>
    ''' Grid rows are matched to table rows by position; only the text "True" in column C1 checks a
    ''' row, and DBNull or any other value leaves it unchecked.
    ''' </summary>
    Public Sub ParseDatagrid(ByVal objdataview As DataView)
        For i As Integer = 0 To Dg_Devices.RowCount - 1
            If IsDBNull(objdataview.Table.Rows(i).Item("C1")) Then
                Dg_Devices("Check", i).Value = False
            Else
                If objdataview.Table.Rows(i).Item("C1").ToString = "True" Then
                    Dg_Devices("Check", i).Value = True
                Else
                    Dg_Devices("Check", i).Value = False
                End If
            End If

        Next
    End Sub
    ''' <summary>
    ''' Checking or unchecking chk_All sets every row and saves each row's state.
    ''' </summary>
    Private Sub chk_AllUsers_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_All.CheckedChanged

        If chk_All.Checked = True Then

            CheckAllCheckBoxes(True)

        Else
            CheckAllCheckBoxes(False)

        End If

    End Sub
    ''' <summary>
    ''' Sets each row's Check cell and saves the state per device Id; an error shows one message box
    ''' for that row and the loop continues.
    ''' </summary>
    Public Sub CheckAllCheckBoxes(ByVal status As Boolean)
        For Index As Integer = 0 To Dg_Devices.Rows.Count - 1
            Dg_Devices("Check", Index).Value = status
            Dim DeviceId As Integer = Dg_Devices("Id", Index).Value
            Dim CheckStatus As String = ""
            If status Then
                CheckStatus = "True"
            Else
                CheckStatus = "False"
            End If
            Dim objError As New ErrorObj
            objError.Message = ""
            Manage.DeviceManagement.UpdateDeviceCheckStateById(CheckStatus, DeviceId, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Stops both the download and the mail timer, releases the devices and unloads the database.
    ''' </summary>
    Private Sub btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Exit.Click
        StopFlag = True
        Tmr_DeviceStatus.Stop()
        CheckStopDownloading()
        UnloadDB(True)

        ' End then terminates the process at once without raising FormClosing, so all cleanup has
        ' to happen above.
        Main.Arr_DeviceLogRecordCount.Clear()
        End
    End Sub

    Private Sub lnk_Settings_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_Settings.LinkClicked
        Dim objSettings As New frmSettings
        objSettings.ShowDialog()
    End Sub

    ''' <summary>
    ''' Returns True only when both times are exactly equal; Delay plays no part in the result.
    ''' </summary>
    Private Function IsDuplicatePunch(ByVal punchTime1 As Date, ByVal punchTime2 As Date, ByVal Delay As Integer) As Boolean
        If punchTime1 = punchTime2 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Each tick runs a complete cycle: reload the grid, download, then tear down. The timer keeps
    ''' running, so the next tick builds new controls.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' The period is DownloadInterval minutes in milliseconds; a setting of 5 gives 300000 ms.
        Timer1.Interval = 60 * 1000 * Main.DownloadInterval

        ' DoEvents inside a run can deliver another tick, and the mail timer uses the same flag,
        ' so a tick during either is ignored.
        If UploadLogsrunning = False Then
            PopulateDatagrid()
            StartDownloading()
            StopDownloadingAttLogs()
            ' A close requested during the run was cancelled; closing now reaches FormClosing with
            ' the run finished, so it cleans up normally.
            If CloseAfterRun Then Close()
        End If

    End Sub

    ''' <summary>
    ''' Saves a row's check state as soon as its checkbox is clicked. EditedFormattedValue is read
    ''' because the click arrives before the cell value is committed.
    ''' </summary>
    Private Sub Dg_Devices_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dg_Devices.CellContentClick
        If Dg_Devices.Columns(e.ColumnIndex).Name = "Check" Then
            Dim objError As New ErrorObj
            Dim checkstatus As String
            If IsDBNull(Dg_Devices(e.ColumnIndex, e.RowIndex).EditedFormattedValue) Then
                checkstatus = "False"
            Else
                If Dg_Devices(e.ColumnIndex, e.RowIndex).EditedFormattedValue Then
                    checkstatus = "True"
                Else
                    checkstatus = "False"
                End If
            End If
            Dim DeviceId As Integer = Dg_Devices("Id", e.RowIndex).Value
            Manage.DeviceManagement.UpdateDeviceCheckStateById(checkstatus, DeviceId, objError)
            If objError.Message <> "" Then
                MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Minimising hides the form and shows a tray balloon instead of a taskbar window.
    ''' </summary>
    Private Sub btn_Minimise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Minimise.Click
        If Me.WindowState <> FormWindowState.Minimized Then
            Try
                Me.WindowState = FormWindowState.Minimized
                Me.Visible = False
                NotfyIcon.Visible = True
                NotfyIcon.ShowBalloonTip(0)
            Catch ex As Exception
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Restores the hidden form at a fixed size of 1084 × 695 and hides the tray icon again.
    ''' </summary>
    Private Sub NotfyIcon_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotfyIcon.MouseDoubleClick
        If Me.WindowState = FormWindowState.Minimized Then
            Me.Visible = True
            Me.WindowState = FormWindowState.Normal
            Me.Width = 1084
            Me.Height = 695
            Me.BringToFront()

            NotfyIcon.Visible = False
        End If
        Me.Show()
        Me.Focus()


    End Sub

    Private Sub stlbl_Link_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stlbl_Link.Click
        Process.Start("http://www.timeattendance.example")
    End Sub

    Private Sub stllbl_link1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stllbl_link1.Click
        Process.Start(stllbl_link1.Text)
    End Sub
    ''' <summary>
    ''' After the settings dialog closes, the upload-status column is shown or hidden to match the
    ''' possibly changed web-upload option.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_WebdownloaderSetting.LinkClicked
        Dim WebDownloaderSettingForm As New Frm_WebDownloaderSettings
        WebDownloaderSettingForm.ShowDialog()
        Show_Hide_WebUploadLogStatusColumn()
    End Sub
    ''' <summary>
    ''' The UploadedStatus column is visible only while web upload is enabled.
    ''' </summary>
    Sub Show_Hide_WebUploadLogStatusColumn()
        If Not Main.IsDownloadToWeb Then
            Dg_Logs.Columns("UploadedStatus").Visible = False
        Else
            Dg_Logs.Columns("UploadedStatus").Visible = True
        End If
    End Sub

    Private Sub lnk_lblMailerSettings_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_lblMailerSettings.LinkClicked
        Dim objMailerSettings As New Frm_MailSettings
        objMailerSettings.ShowDialog()

    End Sub

    ''' <summary>
    ''' Sends mails on its own schedule while no download is running. Raising UploadLogsrunning
    ''' during the mails keeps Timer1_Tick from starting a download in the meantime. A sent time is
    ''' updated only when its mail reports success, so a failed mail is retried on the next tick.
    ''' </summary>
    Private Sub Tmr_DeviceStatus_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_DeviceStatus.Tick
        If Not UploadLogsrunning Then

            UploadLogsrunning = True

            If Main.MailSettings_ForDeviceStatus Then
                ' Status mail fires once the whole-hour difference reaches the interval (>=); the
                ' log-full mail below needs it to exceed its interval (>).
                If DateDiff(DateInterval.Hour, DevicesStatusLastSentDate, Now()) >= Main.MailSettings_ForDeviceStatus_Hour_Interval Then
                    If SendStatusMail() Then
                        DevicesStatusLastSentDate = Now
                    End If
                End If
            End If

            If Main.MailSettings_ForDeviceLogCount Then
                If DateDiff(DateInterval.Hour, DevicesLogsFullLastSentDate, Now()) > Main.MailSettings_ForDeviceLogCount_Hour_Interval Then
                    If SendDeviceLogsFullMail() Then
                        DevicesLogsFullLastSentDate = Now()
                    End If
                End If
            End If

            UploadLogsrunning = False

        End If
    End Sub

    ''' <summary>
    ''' Builds a four-column HTML table with a header row and one row per grid device (name, IP,
    ''' connection type, connection state) and mails it. The result depends only on whether Sendmail
    ''' throws.
    ''' </summary>
    Public Function SendStatusMail() As Boolean
        Dim ErrorMsg As String = ""

        Dim status As String
        Dim arr_Field As String()
        Dim FieldCount As Integer = 0

        Dim MailBody As String = "<table  style="" border-bottom-color: gray; border-right: #cbe0f4 1px solid; border-top: #cbe0f4 1px solid;border-left: #cbe0f4 1px solid; border-bottom: #cbe0f4 1px solid; font-size: 12px; font-family: Verdana;"" cellpadding=""2"" cellspacing=""2"" width=""900px"">"
        MailBody += "<tr><td colspan=""4"" style=""height:25px;color: White; background-color: #365167;""><b>Biometric Device Status </b></td> </tr>"
        MailBody += "<tr>"

        arr_Field = New String() {"Device Name", "Device IP", "Device Type", "Status"}

        'Adding Columns
        FieldCount = 0
        ' Header cells follow the same order as the values Validte produces for each row.
        While FieldCount < arr_Field.Length
            CreateColumn(arr_Field.GetValue(FieldCount).ToString(), MailBody)
            FieldCount = FieldCount + 1
        End While

        'Adding Values
        MailBody += "</tr>"

        Dim i As Integer
        While i < Dg_Devices.RowCount

            MailBody += "<tr>"
            status = Validte(i)

            FieldCount = 0

            ' Validte removes commas from each value, so splitting on commas yields exactly the
            ' four cells of a row.
            While FieldCount < status.Split(",").Length
                Try

                    CreateColumn(status.Split(",")(FieldCount), MailBody)

                Catch ex As Exception

                End Try


                FieldCount = FieldCount + 1

            End While

            MailBody += "</tr>"
            i = i + 1
        End While

        MailBody += " <tr><td colspan=""4"" style=""background-color:gainsboro"">&nbsp;</td></tr></table>"

        Try
            Dim sucess As String = Manage.MailManagement.Sendmail(Main.MailSettings_ToEmail, "Biometric Device Status Dated " & Now.ToString("yyyy-MM-dd HH:mm"), MailBody, True, False)
        Catch ex As Exception

            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Builds one small HTML table per device whose shown log count reaches
    ''' MailSettings_ForDeviceRecordCount and mails them together. Returns False when no device
    ''' qualifies, so the last-sent time stays unchanged.
    ''' </summary>
    Public Function SendDeviceLogsFullMail() As Boolean
        Dim ErrorMsg As String = ""

        Dim Sucess As String
        Dim i As Integer = 0


        Dim MailBody As String = ""
        While i < Dg_Devices.RowCount
            ' Rows without a count, such as devices not read in this session, are skipped.
            If Not Dg_Devices("TotalLogsCount", i).Value Is Nothing And Dg_Devices("TotalLogsCount", i).Value >= Main.MailSettings_ForDeviceRecordCount Then

                MailBody += "<table  style="" border-bottom-color: gray; border-right: #cbe0f4 1px solid; border-top: #cbe0f4 1px solid;border-left: #cbe0f4 1px solid; border-bottom: #cbe0f4 1px solid; font-size: 12px; font-family: Verdana;"" cellpadding=""2"" cellspacing=""2"" width=""515px"">"
                MailBody += "<tr><td colspan=""2"" style=""height:25px;color: White; background-color: #365167;""><b>Logs in Device exceed the limit</b></td> </tr>"
                MailBody += "<tr>"
                AddItemToMailContent("Device Name", Dg_Devices("DeviceSName", i).Value, MailBody)
                AddItemToMailContent("Device IP", Dg_Devices("IpAddress", i).Value, MailBody)
                AddItemToMailContent("Device Type", Dg_Devices("ConnectionType", i).Value, MailBody)
                AddItemToMailContent("Logs Limit For Mailing ", Main.MailSettings_ForDeviceRecordCount.ToString(), MailBody)
                AddItemToMailContent("Logs In Device ", Dg_Devices("TotalLogsCount", i).Value, MailBody)
                MailBody += "</tr>"
                MailBody += " <tr><td colspan=""2"" style=""background-color:gainsboro"">&nbsp;</td></tr></table>"

            End If
            i = i + 1
        End While
        If MailBody <> "" Then
            Try
                Dim sucess1 As String = Manage.MailManagement.Sendmail(Main.MailSettings_ToEmail, "Device Logs Exceed the Limit, Dated " & Now.ToString("yyyy-MM-dd HH:mm"), MailBody, True, False)
            Catch ex As Exception
                Return False
            End Try
        Else
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Joins a row's name, IP, connection type and connection state with commas. Commas inside
    ''' values are removed and any value containing "1900" is blanked, so the caller can split the
    ''' result back into four fields.
    ''' </summary>
    Function Validte(ByVal rowIndex As Integer) As String
        Dim TestText As String
        Dim arr_Field As String()
        Dim FieldCount As Integer = 0
        Dim FieldSeparator As String = ","

        arr_Field = New String() {"DeviceSName", "IpAddress", "ConnectionType", "ConnectedStatus"}

        'Adding Columns

        FieldCount = 0

        TestText = ""
        Dim status As String = ""

        While FieldCount < arr_Field.Length

            ' Trim of a cell that has never been set gives an empty string, so unset cells produce
            ' empty fields.
            status = Trim(Dg_Devices.Rows(rowIndex).Cells(arr_Field.GetValue(FieldCount).ToString()).Value)

            If InStr(status, "1900") > 0 Then
                status = ""
            End If

            'To check comma in Employee Name and replacing with blank

            If status.Contains(",") Then
                status = status.ToString().Replace(",", "")
            End If

            If FieldCount = arr_Field.Length - 1 Then
                TestText = TestText + status

            Else

                TestText = TestText + status + FieldSeparator

            End If

            FieldCount = FieldCount + 1

        End While
        Return TestText

    End Function
    ''' <summary>
    ''' Appends one shaded table cell with the given text; the caller opens and closes the row.
    ''' </summary>
    Public Sub CreateColumn(ByVal ColumnName As String, ByRef MailContent As String)
        MailContent = MailContent + "<td style="" background-color: #cbe0f4;"""
        MailContent = MailContent + ">"
        MailContent = MailContent & ColumnName

        MailContent = MailContent & "</td>"
    End Sub

    ''' <summary>
    ''' Appends a full two-cell row: a bold shaded title and its value.
    ''' </summary>
    Public Sub AddItemToMailContent(ByVal Title As String, ByVal Value As String, ByRef MailContent As String)
        MailContent += "<tr><td style=""  background-color: #cbe0f4;""><b>"
        MailContent += Title
        MailContent += "</b></td><td>"
        MailContent += Value
        MailContent += "</td></tr>"
    End Sub

    ''' <summary>
    ''' Saves the auto-clear option and mirrors it in Main.ObjMasterSettings so PopulateDatagrid
    ''' restores the same value.
    ''' </summary>
    Private Sub chk_AutoClearAfterDownload_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_AutoClearAfterDownload.CheckedChanged
        Dim IsClearLogs As Boolean = chk_AutoClearAfterDownload.Checked
        Dim objErrorObj As New ErrorObj
        UpdateAutoClearLogs(IsClearLogs, objErrorObj)
        Main.ObjMasterSettings.IsAutoClearLogs = IsClearLogs
    End Sub

    ''' <summary>
    ''' Builds an INSERT and a duplicate-check SELECT for the configured second database from the
    ''' column names set in objParallelDatabaseDetails. It picks a connection string by database
    ''' type and hands both statements to the device-management library. Any error text ends up in
    ''' ErrorMessage, which UploadLogs then uses to stop further parallel uploads.
    ''' </summary>
    Public Sub UploadLogsToParallelDatabase(ByVal objDeviceLogs As eTimeTrackLiteLibrary.Data.Master.DeviceLogs, ByRef ErrorMessage As String)
        Try
            Dim DatabasePassword As String
            Dim DataBaseQuery As String = "Insert Into "
            DataBaseQuery += objParallelDatabaseDetails.TableName + "("
            ' The duplicate check matches only on employee code and the configured date/time
            ' columns; "1=1" lets every condition be appended with " and ".
            Dim CheckDuplicate As String = "Select 1 from " + objParallelDatabaseDetails.TableName + " where 1=1"
            Dim objError As New Data.Common.ErrorObj
            ' A column is included only when its name is configured; the same tests are repeated
            ' for the values below, so names and values stay in the same order.
            If objParallelDatabaseDetails.EmployeeCode <> "" Then
                DataBaseQuery += objParallelDatabaseDetails.EmployeeCode + ","
                CheckDuplicate += " and " + objParallelDatabaseDetails.EmployeeCode + "=" + objDeviceLogs.DeviceEmpCode
            End If
            If objParallelDatabaseDetails.LogDateTime <> "" Then
                DataBaseQuery += objParallelDatabaseDetails.LogDateTime + ","
                CheckDuplicate += " and " + objParallelDatabaseDetails.LogDateTime + "='" + CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogDateTimeFormat) + "'"
            End If

            If objParallelDatabaseDetails.LogDate <> "" Then
                DataBaseQuery += objParallelDatabaseDetails.LogDate + ","
                CheckDuplicate += " and " + objParallelDatabaseDetails.LogDate + "='" + CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogDateFormat) + "'"
            End If
            If objParallelDatabaseDetails.LogTime <> "" Then
                DataBaseQuery += objParallelDatabaseDetails.LogTime + ","
                CheckDuplicate += " and " + objParallelDatabaseDetails.LogTime + "='" + CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogTimeFormat) + "'"
            End If
            If objParallelDatabaseDetails.Direction <> "" Then
                DataBaseQuery += objParallelDatabaseDetails.Direction + ","
            End If
            If objParallelDatabaseDetails.WorkCode <> "" Then
                DataBaseQuery += objParallelDatabaseDetails.WorkCode + ","
            End If

            If objParallelDatabaseDetails.IsReservedField1 <> 0 Then
                If objParallelDatabaseDetails.ReservedField1 <> "" Then
                    DataBaseQuery += objParallelDatabaseDetails.ReservedField1 + ","
                End If
            End If

            If objParallelDatabaseDetails.IsReservedField2 <> 0 Then
                If objParallelDatabaseDetails.ReservedField2 <> "" Then
                    DataBaseQuery += objParallelDatabaseDetails.ReservedField2 + ","
                End If
            End If
            ' Removes the trailing comma left by the last included column before closing the
            ' column list.
            DataBaseQuery = DataBaseQuery.Remove(DataBaseQuery.LastIndexOf(","))
            DataBaseQuery += ") "

            DataBaseQuery += "Values("
            If objParallelDatabaseDetails.EmployeeCode <> "" Then
                DataBaseQuery += objDeviceLogs.DeviceEmpCode + ","
            End If
            If objParallelDatabaseDetails.LogDateTime <> "" Then
                DataBaseQuery += "'" + CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogDateTimeFormat) + "',"
            End If

            If objParallelDatabaseDetails.LogDate <> "" Then
                DataBaseQuery += "'" + CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogDateFormat) + "',"
            End If
            If objParallelDatabaseDetails.LogTime <> "" Then
                DataBaseQuery += "'" + CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogTimeFormat) + "',"
            End If


            If objParallelDatabaseDetails.Direction <> "" Then
                Dim FinalLogDirection As String = ""
                ' The punch's in/out text picks the configured In value, and any other direction
                ' picks the Out value.
                DataBaseQuery += "'" + IIf(objDeviceLogs.DeviceDirection = "in", objParallelDatabaseDetails.InValue, objParallelDatabaseDetails.OutValue) + "',"
            End If
            If objParallelDatabaseDetails.WorkCode <> "" Then
                DataBaseQuery += objDeviceLogs.WorkCode + ","
            End If

            If objParallelDatabaseDetails.IsReservedField1 <> 0 Then
                If objParallelDatabaseDetails.ReservedField1 <> "" Then
                    DataBaseQuery += objParallelDatabaseDetails.ReservedField1Value + ","
                End If
            End If
            If objParallelDatabaseDetails.IsReservedField2 <> 0 Then
                If objParallelDatabaseDetails.ReservedField2 <> "" Then
                    DataBaseQuery += objParallelDatabaseDetails.ReservedField2Value + ","
                End If
            End If
            DataBaseQuery = DataBaseQuery.Remove(DataBaseQuery.LastIndexOf(","))
            DataBaseQuery += ") "


            Dim ConnectionString As String = ""
            Dim ProviderName As String = ""

            ' The stored password is decrypted before it is placed into whichever connection
            ' string is built below.
            DatabasePassword = Decrypt(objParallelDatabaseDetails.DatabasePassword, "YOUR_ENCRYPTION_KEY")
            If objParallelDatabaseDetails.DatabaseType = "Oracle" Then
                ProviderName = "OraOLEDB.Oracle"

                Dim tnsresult As Object = "(DESCRIPTION=(ADDRESS_LIST=(ADDRESS=(PROTOCOL=TCP)(HOST=" + objParallelDatabaseDetails.ServerName + ")(PORT=" + objParallelDatabaseDetails.Port + ")))(CONNECT_DATA=(SERVICE_NAME=" + objParallelDatabaseDetails.Service + ")))"

                ConnectionString = "Provider=" + ProviderName + ";User ID= " + Trim(objParallelDatabaseDetails.DatabaseUserName) + ";password= " + DatabasePassword + ";Data Source= " + tnsresult

            ElseIf objParallelDatabaseDetails.DatabaseType = "MS SQL Server" Then
                ' An empty user name selects integrated Windows security; otherwise the user name
                ' and password are put into the string.
                Dim AuthenticationType As String = IIf(objParallelDatabaseDetails.DatabaseUserName = "", "Windows Authentication", "SQL Server Authentication")
                If AuthenticationType <> "Windows Authentication" Then
                    ProviderName = "sqloledb"
                    ConnectionString = "Provider=" + ProviderName + ";Server=" + objParallelDatabaseDetails.ServerName + ";database=" + objParallelDatabaseDetails.DatabaseName + ";uid=" + objParallelDatabaseDetails.DatabaseUserName + ";password=" + DatabasePassword
                Else
                    ProviderName = "sqloledb"
                    ConnectionString = "Provider=" + ProviderName + ";Server=" + objParallelDatabaseDetails.ServerName + ";database=" + objParallelDatabaseDetails.DatabaseName + ";Integrated Security  = true;Integrated Security  = sspi"
                End If
            ElseIf objParallelDatabaseDetails.DatabaseType = "My Sql" Then
                ConnectionString = "DRIVER={MySQL ODBC 5.1 Driver};SERVER=" + objParallelDatabaseDetails.ServerName + ";Port=" + objParallelDatabaseDetails.Port + ";DATABASE=" + objParallelDatabaseDetails.DatabaseName + ";UID=" + objParallelDatabaseDetails.DatabaseUserName + ";PASSWORD=" + DatabasePassword + ";"
            End If
            objError.Message = ""
            ' MySQL goes through its own library call with the ODBC string; Oracle, SQL Server and
            ' any other type use the OLE DB path, and another type leaves the connection string
            ' empty.
            If objParallelDatabaseDetails.DatabaseType = "My Sql" Then
                Manage.DeviceManagement.AddDeviceLogsToParallelMySqlDatabase(DataBaseQuery, CheckDuplicate, ConnectionString, objError)
            Else
                Manage.DeviceManagement.AddDeviceLogsToParallelDatabase(DataBaseQuery, CheckDuplicate, ConnectionString, objError)
            End If

            ErrorMessage = objError.Message
        Catch ex As Exception
            ErrorMessage = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Loads the parallel-database settings into the shared field and shows the saved enable state
    ''' in the checkbox; on error the checkbox keeps its state.
    ''' </summary>
    Public Sub GetParallelDatabaseDetails()
        Dim objError As New ErrorObj
        Manage.DeviceManagement.GetParallelDatabaseDetails(objParallelDatabaseDetails, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message)
        Else
            chk_IsParallelDatabaseDownloadEnable.Checked = objParallelDatabaseDetails.IsParallelDatabaseDowload
        End If
    End Sub

    Private Sub chk_IsParallelDatabaseDownloadEnable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_IsParallelDatabaseDownloadEnable.CheckedChanged
        ' In Visual Basic a checked box converts to -1 and an unchecked one to 0; that value is
        ' stored on the shared details object and saved.
        Dim val As Integer = chk_IsParallelDatabaseDownloadEnable.Checked
        objParallelDatabaseDetails.IsParallelDatabaseDowload = val
        Dim objError As New ErrorObj
        Manage.DeviceManagement.UpdateIsParrelDatabaseDownloadEnabled(objParallelDatabaseDetails, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message)
        End If
    End Sub
End Class
