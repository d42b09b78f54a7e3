#Region "Modules used in this form"

Imports System.Data.OleDb
Imports System.Threading
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Utilities.CommonFunctions
Imports eTimeTrackLiteLibrary.Utilities
Imports eTimeTrackLiteLibrary.Manage
#End Region

''' <summary>
''' Downloads attendance logs from the biometric devices checked in Dg_Devices on a timer.
''' tmrMain_Tick calls StartDownloading, which calls CreateDevice to build one SDK control per
''' checked row. UploadLogs then connects each device, checks its activation code, reads and stores
''' its punches, and can copy them to a parallel database, attach photos and clear the device.
''' StopDownloadingAttLogs tears the controls down afterwards. Everything runs on the UI thread with
''' Application.DoEvents, so StopFlag and UploadLogsrunningTest1 coordinate re-entrant ticks and
''' button clicks.
''' </summary>
Public Class frmMain

#Region "Class Variables"
    Dim LogsCount As Integer
#End Region

#Region "Variables Concerning Download Attendance Logs"
    Dim objError As New ErrorObj
    ''' <summary>
    ''' eDatatransferNumber is the index of the last control CreateDevice made, and -1 before any.
    ''' The other counters belong to a single download cycle.
    ''' </summary>
    Dim CurrentRowindex, eDatatransferNumber, TotalDownloadLogsCount, TotalDLogsInMachine As Integer
    Dim objDownloadedDevicesList As New ArrayList
    ''' <summary>
    ''' Set by the Stop button, by form closing and after every cycle. CheckStopDownloading reads it
    ''' at each checkpoint and tears the controls down when it is set.
    ''' </summary>
    Dim StopFlag As Boolean = False
    Dim AnyDeviceSelected As Boolean = False
    Dim DeviceNameRowIndex As Integer
    Dim USBDeviceName, USBDeviceId As String
    Dim USBRowIndex As Integer
    Dim USBFileName As String
    Dim ProgressBarIncrementValue As Double
    Dim ProgressBarValue As Double = 0.0
    ''' <summary>
    ''' Shared by all instances of the form. GetParallelDatabaseDetails fills it at load, and the
    ''' parallel-database checkbox updates its enable flag.
    ''' </summary>
    Shared objParallelDatabaseDetails As New eTimeTrackLiteLibrary.Data.Master.ParallelDatabaseDetails
    ''' <summary>
    ''' Holds one SDK control per selected grid row, and each control's AccessibleName stores that
    ''' row's index. It is Nothing between cycles because CheckStopDownloading clears it.
    ''' </summary>
    Dim eDataTransfer1() As Axzkemkeeper.AxCZKEM
#End Region

#Region "Concerning Send Device Status and Send Device Log Full To Web"

    Dim DevicesStatusLastSentDate As Date = Now
    Dim DevicesLogsFullLastSentDate As Date = Now
    Dim objSendDeviceStatusThread As Thread
    Dim objSendDeviceLogFullThread As Thread

#End Region

#Region "Variables Used For Getting data from machine"

    Dim IsInValid, AttState, VerifyMethod As Integer
    Dim Dg_MachineRowIndex, StaffDeviceCode, VerifyMode, PunchDirection As Integer
    Dim Year, Month, Day, Hour, Minute, Second, Workcode As Integer
    Dim LastDownloadDate As Date
    ''' <summary>
    ''' Maps a verify-mode number, as text, to its display name. LoadVerificationMode refills it at
    ''' form load, and UploadLogs looks names up inside a Try so an unknown mode is skipped.
    ''' </summary>
    Shared dictVerifyMode As New Dictionary(Of String, String)
#End Region

#Region "Variables Concerning Generating Files"
    Dim FinalFormat As String
    Dim FinalFormatwithValue As String
    Dim FieldSeparator As String = ""
    Dim FormatedStaffCode As String
    Dim FormatedDevice As String
    Dim FormatedDeviceID As String
    Dim FormatedDirection As String
    Dim FormatedTimeInMinute As String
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
    Dim UploadedLogRecordStatus As String

#End Region

#Region "FORM EVENTS"

    ''' <summary>
    ''' Requests a stop and unloads the database first. If the window is not minimized, the close is
    ''' cancelled and the form hides to the tray icon; the close only goes through when the form is
    ''' already minimized.
    ''' </summary>
    Private Sub frmDevices_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        StopFlag = True
        StopDownloadingAttLogs()
        ' Teardown only runs here when no cycle is active. A running UploadLogs reaches its own
        ' CheckStopDownloading checkpoint and tears the controls down there.
        If UploadLogsrunningTest1 = False Then CheckStopDownloading()
        DatabaseConnection.UnloadDB(True)
        If Not Me.WindowState = FormWindowState.Minimized Then
            e.Cancel = True
            Me.WindowState = FormWindowState.Minimized
            Me.Visible = False
            NotfyIcon.Visible = True
            NotfyIcon.ShowBalloonTip(0)
        End If
    End Sub

    ''' <summary>
    ''' The grid is filled before the parallel-database details and verify modes are loaded, and all
    ''' three are ready before the timer can be started. Downloads begin only from the Start button.
    ''' </summary>
    Private Sub frmDevices_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.MaximumSize = Screen.PrimaryScreen.WorkingArea.Size
        Me.MaximizeBox = False
        ' tmrMain_Tick reads this value as minutes, so the default cycle is every 10 minutes.
        cmbInterval.Text = 10
        PopulateDatagrid()
        Dg_Devices.CurrentCell = Nothing
        tmrMain.Enabled = False
        btn_StopDownload.Enabled = False
        GetParallelDatabaseDetails()
        LoadVerificationMode()
        UploadLogsrunningTest1 = False

    End Sub

    Private Sub LoadVerificationMode()
        dictVerifyMode = New Dictionary(Of String, String)
        eTimeTrackLiteLibrary.Manage.DeviceManagement.GetVerificationMode(dictVerifyMode, Nothing)

    End Sub

    ''' <summary>
    ''' Stopping the timer prevents new cycles. The running cycle, if any, ends at its next stop
    ''' checkpoint.
    ''' </summary>
    Private Sub btn_Stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_StopDownload.Click
        StopDownloadingAttLogs()
        tmrMain.Stop()
    End Sub

    Private Sub btn_Start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_StartDownload.Click
        ' A 1 ms interval makes the first tick fire almost at once. That tick then resets the
        ' interval to the minutes chosen in cmbInterval.
        tmrMain.Interval = 1
        tmrMain.Enabled = True
        tmrMain.Start()
    End Sub


#End Region

#Region "Create Device"

    ''' <summary>
    ''' Re-entrancy guard that is True only while StartDownloading is inside UploadLogs. Because
    ''' DoEvents lets timer ticks and clicks run in the middle of a download, tmrMain_Tick and
    ''' StopDownloadingAttLogs test it to avoid starting a second cycle or tearing down controls
    ''' still in use.
    ''' </summary>
    Dim UploadLogsrunningTest1 As Boolean
    ''' <summary>
    '''  This Method help us to create Devices for Online Connection
    ''' </summary>
    ''' <remarks></remarks>
    Sub CreateDevice()

        Application.DoEvents()
        TotalDownloadLogsCount = 0
        AnyDeviceSelected = False
        btn_StartDownload.Enabled = False
        btn_StopDownload.Enabled = True
        chk_IsParallelDatabaseDownloadEnable.Enabled = False
        chk_AutoClearAfterDownload.Enabled = False
        chk_DwonloadLogs.Enabled = False
        cmbInterval.Enabled = False
        Application.DoEvents()
        EnableDisableCheckBoxes(True)

        ' Starting at -1 makes the first increment give index 0.
        eDatatransferNumber = -1

        For i As Integer = 0 To Dg_Devices.Rows.Count - 1

            ' A row qualifies when it is checked, has a connection type and no stop is pending.
            ' For example, with rows 0 and 2 checked, the array gets two controls whose
            ' AccessibleName values are "0" and "2".
            If Dg_Devices.Item("check", i).Value = True And Dg_Devices.Item("ConnectionType", i).Value <> "" And StopFlag = False Then
                eDatatransferNumber += 1
                AnyDeviceSelected = True
                ' The array grows by one slot for each qualifying row, and ReDim Preserve keeps
                ' the controls already created.
                ReDim Preserve eDataTransfer1(eDatatransferNumber)
                eDataTransfer1(eDatatransferNumber) = New Axzkemkeeper.AxCZKEM
                ' UploadLogs reads this back as the grid row index, so the messages for a device
                ' land in its own row.
                eDataTransfer1(eDatatransferNumber).AccessibleName = i
                eDataTransfer1(eDatatransferNumber).CreateControl()
                ' Each control is added to the form's Controls, and CheckStopDownloading later
                ' removes and disposes it there.
                Me.Controls.Add(eDataTransfer1(eDatatransferNumber))


            End If


        Next
        Application.DoEvents()
        ' With nothing selected, StopDownloadingAttLogs sets StopFlag and runs teardown, which
        ' re-enables the UI and leaves eDataTransfer1 Nothing.
        If AnyDeviceSelected = False Then
            MessageBox.Show("Please select any Device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            StopDownloadingAttLogs()
            CheckStopDownloading()
            Exit Sub
        End If
    End Sub

#End Region

#Region "Upload Logs"

    ''' <summary>
    ''' This Method Help Us to Downloads Logs from Biometric Devices
    ''' </summary>
    ''' <remarks></remarks>
    Sub UploadLogs()

        Dim EmpID As String
        Dim Result As Boolean = False
        ' FirstLogDate and LastLogDate track the earliest and latest accepted punch across the
        ' whole cycle. The 1900 start value means any real punch is later.
        Dim FirstLogDate As String = "1900-01-01"
        Dim LastLogDate As String = "1900-01-01"
        Dim DeviceLogRecordStatus As Boolean = False
        Dim DeviceLogInValidRecordCount As Integer = 0
        Dim LogPart As Integer = 0
        Dim Photo_Upload_Process_status As Boolean = False
        Dim IsTftMachine As Boolean
        Dim arrMachineLastLogDownloadDateTime As New ArrayList
        ' Time of the last punch saved without error for the current device. The auto-clear step
        ' uses it as the upper bound when deciding to clear.
        Dim LastLogDeleteDate As String = "1900-01-01"
        Dim LogSaveFailed As Boolean = False
        ' Stays empty until a parallel-database upload returns an error. After that, no more
        ' parallel uploads happen in this cycle.
        Dim AnyNewLog As String = ""
        Dim Year, Month, Day, Hour, Minute, Second, Workcode As Integer
        Dim LogCount, AttState, VerifyMode, VerifyMethod As Integer
        Dim EmpCompanyId As Integer
        Dim ClearEmpID As String
        Dim ClearVerifyMethod As Integer


        ' Processes one control per pass. LogPart advances at the end of the pass, or early when
        ' the product code check rejects the device.
        Do While LogPart < eDataTransfer1.Length
            Dim RowIndex As Integer = eDataTransfer1(LogPart).AccessibleName
            ' Reset for each device, so the clear decision depends only on this device's saves.
            LastLogDeleteDate = "1900-01-01"
            LogSaveFailed = False

            Call DisplayMessage(RowIndex, "Status", "Connecting...")

            Dim Ip As String = Dg_Devices("IpAddress", RowIndex).Value
            Dim ConnectionType As String = Dg_Devices("ConnectionType", RowIndex).Value
            Dim CommKey As String = Dg_Devices("CommKey", RowIndex).Value
            Application.DoEvents()
            Try
                If ConnectionType = "Tcp/IP" Then
                    ' An empty key or "0" means no communication password. A non-numeric key makes
                    ' CType throw, and the outer Catch moves on to the next device.
                    If CommKey <> "" And CommKey <> "0" Then
                        Dim commPassword As Integer = CType(CommKey, Integer)
                        eDataTransfer1(LogPart).SetCommPassword(commPassword)
                    Else
                        eDataTransfer1(LogPart).SetCommPassword(0)
                    End If
                    ' TCP connections always use port 4370.
                    Result = eDataTransfer1(LogPart).Connect_Net(Ip, 4370)
                    Dim pc As String = Nothing
                    eDataTransfer1(LogPart).GetProductCode(1, pc)
                    ' After a successful connect, the device is disconnected and skipped unless
                    ' its trimmed product code equals this exact text. In that case no online or
                    ' offline status is recorded for it.
                    If Result And (Trim(pc) <> "x 2008") Then
                        eDataTransfer1(LogPart).Disconnect()
                        Result = False
                        Call DisplayMessage(RowIndex, "Status", " S Device Error , Failed to Connect device")
                        LogPart = LogPart + 1
                        Continue Do
                    End If
                Else
                    ' Any other connection type connects over USB as machine 1.
                    Result = eDataTransfer1(LogPart).Connect_USB(1)
                End If

                Application.DoEvents()
                Dim DeviceCodeStatus As Boolean = False
                Dim ActualDeviceActivationCode As String = ""
                Dim DeviceActivationCode As String = ""
                Dim CalculatedDeviceActivationCode As String = ""
                DeviceActivationCode = Dg_Devices("DeviceActivationCode", RowIndex).Value
                Dim DeviceId As Integer = Dg_Devices("Id", RowIndex).Value
                Dim DeviceName As String = Dg_Devices("DeviceSName", RowIndex).Value
                Dim SerialNumber As String = Dg_Devices("SerialNumber", RowIndex).Value
                If Result = True Then

                    Dim objError As New ErrorObj
                    ActualDeviceActivationCode = ""
                    DeviceCodeStatus = False
                    Dim DeviceActivationCodeResult As String = ""
                    ' The device serial read here is used to build the activation-code data, and
                    ' it is stored on each log as DeviceSerialNumber.
                    eDataTransfer1(LogPart).GetSerialNumber(1, ActualDeviceActivationCode)

                    Dim import_ds As New DataTable("SourceTableName")
                    eTimeTrackLiteLibrary.Manage.DeviceManagement.CreateMetaDatatableForDeviceActivationService(import_ds, ActualDeviceActivationCode, Main.ObjMasterSettings)
                    ' The code calculated from the serial is compared with the code stored in the
                    ' grid row.
                    eTimeTrackLiteLibrary.Manage.DeviceManagement.GetActualDeviceActivationCode(ActualDeviceActivationCode, CalculatedDeviceActivationCode)
                    ' On a mismatch, the web service is asked with a 10 second timeout. Any
                    ' exception leaves the result empty.
                    If DeviceActivationCode <> CalculatedDeviceActivationCode Then

                        Try
                            Dim objWebReference As New alraFen.DeviceActivationReference.DeviceActivationCodeWebService
                            objWebReference.Timeout = 10000
                            DeviceActivationCodeResult = objWebReference.CheckForDeviceActivationCode(import_ds, DeviceActivationCode)
                            If DeviceActivationCode <> "" Then
                                Manage.DeviceManagement.UpdateDeviceActivationCodeByDeviceId(DeviceId, DeviceActivationCode, objError)
                            End If
                        Catch ex As Exception
                            DeviceActivationCodeResult = ""
                        End Try
                    Else
                        DeviceActivationCodeResult = "Already exists in DB"
                    End If
                    ' A matching code passes. A mismatch passes only if the service call failed or
                    ' returned an empty string; a non-empty reply on a mismatch fails the device.
                    If DeviceActivationCodeResult <> "" Then
                        If DeviceActivationCode = CalculatedDeviceActivationCode Then
                            DeviceCodeStatus = True
                        End If
                    Else
                        DeviceCodeStatus = True
                    End If
                End If
                ' Stop checkpoint. If a stop was requested, CheckStopDownloading has already torn
                ' down every control, so the method clears the status and returns.
                If CheckStopDownloading() = True Then
                    Call DisplayMessage(RowIndex, "Status", "")
                    Exit Sub
                Else
                    If Result = False Then
                        Application.DoEvents()
                        Call AddDeviceStatus(DeviceId, "offline")
                        Call DisplayMessage(RowIndex, "Monitor", "offline")
                        Call DisplayMessage(RowIndex, "Status", "Unable to connect the device")
                    Else
                        Application.DoEvents()
                        Call AddDeviceStatus(DeviceId, "online")
                        Call DisplayMessage(RowIndex, "Monitor", "online")
                        Call DisplayMessage(RowIndex, "Status", "Machine Connected")
                        If DeviceCodeStatus = True Then
                            ' The count this call returns in LogCount is shown as the total in the
                            ' "downloaded/total" progress text.
                            If eDataTransfer1(LogPart).GetDeviceStatus(1, 6, LogCount) Then
                                DeviceLogRecordStatus = False
                                ' Loads the device's logs into the SDK buffer that the read calls
                                ' below walk through. False shows "No Attendance logs exists".
                                DeviceLogRecordStatus = eDataTransfer1(LogPart).ReadAllGLogData(1)
                                If DeviceLogRecordStatus = True Then
                                    Dim LogDate As String = ""
                                    Dim bDownload_MachineReading As Boolean = True
                                    Dim DownloadingLog As Integer = 0
                                    Dim strMachineLogLastDeletedDate As String = ""

                                    ' Chooses the read call: SSR_GetGeneralLogData for TFT devices
                                    ' and GetGeneralExtLogData for the others.
                                    IsTftMachine = eDataTransfer1(LogPart).IsTFTMachine(1)

                                    Call eTimeTrackLiteLibrary.Manage.DeviceManagement.GetLastLogDownloadDate(Dg_Devices("Id", RowIndex).Value, strMachineLogLastDeletedDate, objError)
                                    Call DisplayMessage(RowIndex, "Status", "Downloading...")
                                    ' Drops the time from the last stored download, so the cutoff
                                    ' is midnight of that day. For example, 14:20 becomes 00:00:00
                                    ' of the same day, and that day's earlier punches are read
                                    ' again.
                                    strMachineLogLastDeletedDate = CDate(strMachineLogLastDeletedDate).ToString("yyyy-MM-dd") & " 00:00:00"

                                    ' Each read call returns the next record and returns False
                                    ' once the buffer is exhausted, which ends the loop.
                                    Do While bDownload_MachineReading

                                        If CheckStopDownloading() = True Then
                                            Call DisplayMessage(RowIndex, "Status", "")
                                            Exit Sub
                                        End If

                                        Application.DoEvents()

                                        Try
                                            If IsTftMachine = True Then

                                                bDownload_MachineReading = eDataTransfer1(LogPart).SSR_GetGeneralLogData(1, EmpID, VerifyMode, AttState, Year, Month, Day, Hour, Minute, Second, Workcode)
                                                ' The parts are not zero-padded, such as "9:5:3",
                                                ' which CDate still parses.
                                                LogDate = Year & "-" & Month & "-" & Day & " " & Hour & ":" & Minute & ":" & Second

                                            Else
                                                bDownload_MachineReading = eDataTransfer1(LogPart).GetGeneralExtLogData(1, EmpID, VerifyMode, AttState, Year, Month, Day, Hour, Minute, Second, Workcode, VerifyMethod)
                                                LogDate = Year & "-" & Month & "-" & Day & " " & Hour & ":" & Minute & ":" & Second
                                            End If


                                        Catch ex As Exception

                                            DownloadingLog = DownloadingLog + 1
                                            bDownload_MachineReading = True

                                            Continue Do

                                        End Try

                                        ' Skips the last, failed read and records whose employee
                                        ' code is empty or "0".
                                        If Not IsDBNull(EmpID) And bDownload_MachineReading = True And EmpID <> "" And EmpID <> "0" Then

                                            Dim obj_DeviceLogs As New eTimeTrackLiteLibrary.Data.Master.DeviceLogs
                                            Dim objError1 As New ErrorObj
                                            Dim LogDateTime As String = ""

                                            ' Counts every record with a valid code, including
                                            ' those before the cutoff, so the progress count can
                                            ' reach LogCount.
                                            DownloadingLog = DownloadingLog + 1

                                            Try
                                                LogDateTime = CDate(LogDate).ToString("yyyy-MM-dd HH:mm:ss")

                                                obj_DeviceLogs.DeviceId = Dg_Devices("Id", RowIndex).Value

                                                ' "Download all logs" lowers the cutoff to 1900 so
                                                ' every punch is processed. StartDownloading
                                                ' unchecks the box after the cycle, so this applies
                                                ' to one cycle only.
                                                If chk_DwonloadLogs.Checked Then
                                                    strMachineLogLastDeletedDate = "1900-01-01 00:00"
                                                End If

                                                ' Only punches later than the cutoff are saved.
                                                If CDate(strMachineLogLastDeletedDate).ToString("yyyy-MM-dd HH:mm:ss") < CDate(LogDateTime) Then


                                                    DeviceLogInValidRecordCount = DeviceLogInValidRecordCount + 1
                                                    ' The first accepted punch seeds FirstLogDate, and
                                                    ' later punches can only move it earlier.
                                                    If Photo_Upload_Process_status = False Then
                                                        FirstLogDate = LogDateTime
                                                        Photo_Upload_Process_status = True
                                                    End If
                                                    If CDate(LogDateTime) < CDate(FirstLogDate) Then
                                                        FirstLogDate = LogDateTime
                                                    End If

                                                    If CDate(LogDateTime) > CDate(LastLogDate) Then
                                                        LastLogDate = LogDateTime
                                                    End If


                                                    obj_DeviceLogs.DeviceId = DeviceId
                                                    obj_DeviceLogs.DeviceSName = DeviceName
                                                    obj_DeviceLogs.DeviceSerialNumber = ActualDeviceActivationCode
                                                    obj_DeviceLogs.DeviceEmpCode = EmpID
                                                    obj_DeviceLogs.LogDateInString = LogDateTime
                                                    obj_DeviceLogs.PunchDirectionId = AttState
                                                    Try
                                                        obj_DeviceLogs.VerifyMode = VerifyMode
                                                        ' An unknown mode throws KeyNotFoundException, which
                                                        ' is swallowed. VerifyMode is already set and
                                                        ' VerifyModeName stays unset.
                                                        obj_DeviceLogs.VerifyModeName = dictVerifyMode(VerifyMode.ToString())
                                                    Catch ex As Exception
                                                    End Try


                                                    ' Attendance state 0 maps to "in" and every other
                                                    ' value maps to "out".
                                                    If AttState = "0" Then
                                                        obj_DeviceLogs.DeviceDirection = "in"
                                                    Else
                                                        obj_DeviceLogs.DeviceDirection = "out"
                                                    End If

                                                    obj_DeviceLogs.WorkCode = CType(Workcode, String)
                                                    ' The download time is kept to the minute.
                                                    obj_DeviceLogs.DownloadDate = Now.ToString("yyyy-MM-dd HH:mm")
                                                    objError1 = New ErrorObj
                                                    If Not IsDBNull(obj_DeviceLogs.DeviceEmpCode) Then
                                                        If obj_DeviceLogs.DeviceEmpCode = "0" Then

                                                        Else
                                                            ' A successful save moves LastLogDeleteDate forward.
                                                            ' Any failure sets LogSaveFailed, which blocks
                                                            ' clearing this device.
                                                            Call eTimeTrackLiteLibrary.Manage.DeviceManagement.AddDeviceLogs(obj_DeviceLogs, objError1)
                                                            If objError1.Message = "" Then
                                                                LastLogDeleteDate = obj_DeviceLogs.LogDateInString
                                                            Else
                                                                LogSaveFailed = True
                                                            End If

                                                            Dim EmployeeId As Integer = 0
                                                            ' objError1 is passed again here, so the grid update
                                                            ' below depends on this lookup leaving Message
                                                            ' empty.
                                                            Manage.EmployeeManagement.getEmployeeIdbyDeviceCode(EmpID, Main.objLoginUser.UserId, EmpCompanyId, objError1, 0, "", EmployeeId)
                                                            ' Each employee id is added once per cycle.
                                                            If arrMachineLastLogDownloadDateTime.Contains(EmployeeId) = False Then
                                                                arrMachineLastLogDownloadDateTime.Add(EmployeeId)
                                                            End If

                                                            If objError1.Message = "" Then
                                                                Call DisplayMessage(RowIndex, "LogsDownloaded", DownloadingLog & "/" & LogCount)
                                                                Call DisplayMessage(RowIndex, "Status", "Last log downloaded on " + Now.ToString("dd-MMM-yyyy HH:mm"))
                                                                Call DisplayMessage(RowIndex, "LastLogDate", CDate(LogDateTime).ToString("dd-MMM-yyyy"))
                                                                Call DisplayMessage(RowIndex, "LastLogTime", CDate(LogDateTime).ToString("HH:mm:ss"))

                                                            End If

                                                            ' A parallel copy is made only when it is enabled,
                                                            ' no earlier copy in this cycle failed, and AttPhoto
                                                            ' is empty or a single space.
                                                            If chk_IsParallelDatabaseDownloadEnable.Checked = True Then
                                                                If AnyNewLog = "" And (objParallelDatabaseDetails.AttPhoto = "" Or objParallelDatabaseDetails.AttPhoto = " ") Then
                                                                    Call UploadLogsToParallelDatabase(obj_DeviceLogs, AnyNewLog)
                                                                End If
                                                            End If

                                                            Try

                                                                ' A 60 KB buffer. The call receives its first
                                                                ' element, and Length receives the photo's size.
                                                                Dim binImage(60 * 1024 - 1) As Byte
                                                                Dim Length As Integer = 0
                                                                Me.Cursor = Cursors.WaitCursor

                                                                ' The name is a 14-digit timestamp, a dash and the
                                                                ' employee code. For code 17 it looks like "<14
                                                                ' digits>-17.jpg".
                                                                Dim FileName As String = CDate(LogDateTime).ToString("yyyyMMddHHmmss") + "-" + obj_DeviceLogs.DeviceEmpCode + ".jpg"
                                                                obj_DeviceLogs.FileName = FileName
                                                                ' The photo is stored only when the device returns
                                                                ' one under that name. Errors are shown in the row's
                                                                ' status and the loop goes on.
                                                                If eDataTransfer1(LogPart).GetPhotoByName(1, FileName, binImage(0), Length) Then
                                                                    Call eTimeTrackLiteLibrary.Manage.DeviceManagement.UpdateAttendancePhoto(obj_DeviceLogs, binImage, objParallelDatabaseDetails, objError1)
                                                                End If
                                                            Catch ex As Exception
                                                                Call DisplayMessage(RowIndex, "Status", ex.Message)
                                                            Finally
                                                                Me.Cursor = Cursors.Default
                                                            End Try
                                                        End If

                                                    End If

                                                    ' Stop checkpoint after each accepted punch.
                                                    If CheckStopDownloading() Then
                                                        Exit Sub

                                                    End If
                                                End If
                                            Catch ex As Exception
                                            End Try
                                        End If


                                    Loop
                                    Call DisplayMessage(RowIndex, "Status", "Last Download: " + Now.ToString("dd-MMM-yyyy HH:mm"))
                                Else
                                    Call DisplayMessage(RowIndex, "Status", "No Attendance logs exists")
                                End If

                            End If
                        Else

                            ' The activation check failed, so the text is recorded as the device
                            ' status and no logs are read.
                            AddDeviceStatus(DeviceId, "W Device Error , Failed to Connect device.")
                            DisplayMessage(RowIndex, "Status", "W Device Error , Failed to Connect device.")
                        End If
                    End If
                End If
                Application.DoEvents()

                ' Auto-clear re-reads the whole buffer to find the latest punch time on the
                ' device.
                If DeviceCodeStatus = True Then
                    If chk_AutoClearAfterDownload.Checked = True Then
                        Dim str_attlog_lastdate As Date = CDate("1900-01-01")
                        Dim isbdownload_Cleardevice As Boolean = True

                        If eDataTransfer1(LogPart).ReadAllGLogData(1) Then

                            Do While (isbdownload_Cleardevice = True)

                                If IsTftMachine = True Then
                                    isbdownload_Cleardevice = eDataTransfer1(LogPart).SSR_GetGeneralLogData(1, ClearEmpID, 0, 0, Year, Month, Day, Hour, Minute, Second, Workcode)
                                Else
                                    isbdownload_Cleardevice = eDataTransfer1(LogPart).GetGeneralExtLogData(1, ClearEmpID, 0, 0, Year, Month, Day, Hour, Minute, Second, Workcode, ClearVerifyMethod)

                                End If
                                If isbdownload_Cleardevice = True Then

                                    str_attlog_lastdate = CDate(Year & "-" & Month & "-" & Day & " " & Hour & ":" & Minute & ":" & Second)
                                End If
                            Loop

                            ' Clears only if every save succeeded and the device's latest punch is
                            ' no later than the last saved one. Saved up to 10:15 with a device
                            ' latest of 10:15 clears. A 10:20 punch that was not saved keeps the
                            ' logs. If nothing was saved, the bound stays at 1900, so a device
                            ' holding logs is kept.
                            If LogSaveFailed = False And CDate(str_attlog_lastdate) <= CDate(LastLogDeleteDate) Then
                                eDataTransfer1(LogPart).ClearGLog(1)
                                eDataTransfer1(LogPart).RefreshData(1)
                            End If

                        End If
                    End If
                End If
            Catch ex As Exception
                Application.DoEvents()
            End Try
            ' Reached after errors too, because the outer Catch swallows them. A failure on one
            ' device does not end the cycle.
            LogPart = LogPart + 1
        Loop
        Dg_Devices.Refresh()
        Dg_Devices.ClearSelection()
        ' Returns False unless a stop was requested. Teardown after a normal cycle comes from
        ' tmrMain_Tick calling StopDownloadingAttLogs.
        CheckStopDownloading()
    End Sub

    ''' <summary>
    ''' Uses a fresh ErrorObj, and any error it reports is not checked.
    ''' </summary>
    Sub AddDeviceStatus(ByVal DeviceId As Integer, ByVal DeviceStatus As String)

        Dim objError As New ErrorObj
        Call Manage.DeviceManagement.AddDeviceStatus(DeviceId, DeviceStatus, objError)
    End Sub


    Private Sub calculateAttendanceAfterDownloadLogs(ByVal FromDate As Date, ByVal Todate As Date, ByVal arrCompanyId As ArrayList, ByVal RecalculateFlag As Boolean)


    End Sub

#End Region

#Region "Stop Downloading"

    ''' <summary>
    ''' This Module helps us to stop Downloading Attendance Logs Thread when declared Global.
    ''' </summary>
    ''' <remarks></remarks>
    Function CheckStopDownloading() As Boolean

        Application.DoEvents()
        If StopFlag Then
            If Not eDataTransfer1 Is Nothing Then
                For Each eDataTransfer As Axzkemkeeper.AxCZKEM In eDataTransfer1
                    eDataTransfer.Disconnect()
                    Me.Controls.Remove(eDataTransfer)
                    eDataTransfer.Dispose()
                Next
            End If
            ' Setting the array to Nothing lets StartDownloading and the next CreateDevice start
            ' again from an empty array.
            eDataTransfer1 = Nothing
            btn_StartDownload.Enabled = True
            btn_StopDownload.Enabled = False
            chk_IsParallelDatabaseDownloadEnable.Enabled = True
            chk_AutoClearAfterDownload.Enabled = True
            chk_DwonloadLogs.Enabled = True
            cmbInterval.Enabled = True
            EnableDisableCheckBoxes(False)

            Return True
        Else


            Return False

        End If
    End Function

#End Region

#Region "Functions Concerning Inter Thread Communications with the main thread"

    ''' <summary>
    ''' The cell goes to DBNull and then to the text, and the grid is repainted at once. Downloads
    ''' run on the UI thread and only DoEvents pumps messages, so the repaint is what makes progress
    ''' visible.
    ''' </summary>
    Sub DisplayMessage(ByVal RowIndex As Integer, ByVal ColumnName As String, ByVal Cellvalue As String)
        SyncLock Dg_Devices
            Dg_Devices.Rows(RowIndex).Cells(ColumnName).Value = System.DBNull.Value
            Dg_Devices.Rows(RowIndex).Cells(ColumnName).Value = Cellvalue
            Dg_Devices.Refresh()
        End SyncLock
    End Sub

#End Region

#Region "Stop Downloading Atteandance Logs"

    ''' <summary>
    ''' This module helps us to Stop download attendance logs when Boolean variable is set to true
    ''' </summary>
    ''' <remarks></remarks>
    Sub StopDownloadingAttLogs()
        ' When no cycle is running, teardown happens now. Otherwise the running UploadLogs sees
        ' StopFlag at its next checkpoint.
        StopFlag = True
        If UploadLogsrunningTest1 = False Then
            CheckStopDownloading()

        End If

    End Sub

#End Region

#Region "Enable And Disable CheckBoxes"

    ''' <summary>
    ''' True makes every check cell read-only and disables chk_All while a cycle runs. False undoes
    ''' both.
    ''' </summary>
    Sub EnableDisableCheckBoxes(ByVal status As Boolean)
        For i As Integer = 0 To Dg_Devices.Rows.Count - 1
            Dg_Devices.Item("check", i).ReadOnly = status
        Next
        chk_All.Enabled = Not (status)
    End Sub

#End Region

#Region "Populate Data Grid"

    ''' <summary>
    ''' This Method Helps us to populate Devices in a grid to do some operation
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PopulateDatagrid()
        ' Takes the first row named 'Mobile' out of the device table. When none exists,
        ' Select(...)(0) throws and the Catch leaves the table unchanged, and only one such row is
        ' ever removed.
        Dg_Devices.AutoGenerateColumns = False
        Dim FilteredDeviceTable As DataTable
        Dim devices_dv As New DataView
        objError = New ErrorObj
        Dim DeviceLoginId As String
        DeviceLoginId = ""

        Call DeviceManagement.GetDeviceDetails(devices_dv, objError, "", DeviceLoginId)
        FilteredDeviceTable = New DataTable
        FilteredDeviceTable = (devices_dv.ToTable())
        Try
            Dim drDelete As DataRow = FilteredDeviceTable.Select("DeviceSName='Mobile'")(0)
            Dim RowIndex As Integer = FilteredDeviceTable.Rows.IndexOf(drDelete)
            If RowIndex >= 0 Then
                FilteredDeviceTable.Rows.RemoveAt(RowIndex)
            End If
        Catch ex As Exception

        End Try
        If objError.Message <> "" Then
            System.Windows.Forms.MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dg_Devices.DataSource = FilteredDeviceTable

            ' Uses the count of the unfiltered view, taken before the 'Mobile' row is removed.
            If devices_dv.Count = 0 Then
                btn_StartDownload.Enabled = False
                btn_StopDownload.Enabled = False
            Else
                btn_StartDownload.Enabled = True
                btn_StopDownload.Enabled = True
                ParseLastLogDateAndLastLogTime()
            End If

        End If
        ' Sets formLoadEvent before the checkbox changes, so the change handler saves without
        ' asking for confirmation. If the setting is False, the box is already unchecked, no event
        ' fires and the flag stays False.
        If Main.ObjMasterSettings.IsAutoClearLogs = True Then
            formLoadEvent = True

        End If
        chk_AutoClearAfterDownload.Checked = Main.ObjMasterSettings.IsAutoClearLogs


    End Sub

    ''' <summary>
    ''' Fills each row's last-download date and time. The library's "01-01-1900" value means none,
    ''' and those cells are left blank.
    ''' </summary>
    Sub ParseLastLogDateAndLastLogTime()

        For Each row As DataGridViewRow In Dg_Devices.Rows
            Dim DeviceId As Integer = row.Cells("Id").Value
            Dim strMachineLogLastMinDate As String = ""
            Call DeviceManagement.GetLastLogDownloadDate(DeviceId, strMachineLogLastMinDate, objError)
            If Not strMachineLogLastMinDate = "01-01-1900" Then

                row.Cells("LastLogDate").Value = CDate(strMachineLogLastMinDate).ToString("dd-MMM-yyyy")
                row.Cells("LastLogTime").Value = CDate(strMachineLogLastMinDate).ToString("HH:mm:ss")

            Else
                row.Cells("LastLogDate").Value = ""
                row.Cells("LastLogTime").Value = ""

            End If
        Next
    End Sub

#End Region

#Region "Concerning CheckBoxes"

    Private Sub chk_AllUsers_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_All.CheckedChanged
        If chk_All.Checked Then
            CheckAllCheckBoxes(True)
        Else
            CheckAllCheckBoxes(False)
        End If
    End Sub


    ''' <summary>
    ''' Sets the check cell of every row, whether or not it has a connection type. CreateDevice
    ''' applies that filter.
    ''' </summary>
    Sub CheckAllCheckBoxes(ByVal status As Boolean)
        For i As Integer = 0 To Dg_Devices.Rows.Count - 1
            Dg_Devices.Item("check", i).Value = status
        Next


    End Sub

    ''' <summary>
    ''' Shared, so it suppresses the prompt for one programmatic change. The handler resets it after
    ''' saving.
    ''' </summary>
    Shared formLoadEvent As Boolean = False
    ''' <summary>
    ''' Prompts only when the user checks the box. If the user answers No, unchecking it calls the
    ''' handler again, which saves False with no prompt. The outer call then exits, so only False is
    ''' saved. Unchecking by the user saves at once.
    ''' </summary>
    Private Sub chk_AutoClearAfterDownload_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_AutoClearAfterDownload.CheckedChanged

        Dim objError As New ErrorObj
        If Not formLoadEvent Then
            If chk_AutoClearAfterDownload.Checked Then
                Dim result As DialogResult = MessageBox.Show("Are you sure to clear logs from device after download?", "Clear Logs From Device", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result <> System.Windows.Forms.DialogResult.Yes Then
                    chk_AutoClearAfterDownload.Checked = False
                    Exit Sub
                End If
            End If
        End If
        objError = New ErrorObj

        Dim AutoClearSettings As Boolean = chk_AutoClearAfterDownload.Checked
        Manage.MasterSettingsManagement.UpdateAutoClearLogs(AutoClearSettings, objError)
        Main.ObjMasterSettings.IsAutoClearLogs = AutoClearSettings
        formLoadEvent = False
    End Sub

#End Region

#Region "upload parallel"

    ''' <summary>
    ''' Doubles single quotes so the text stays inside one SQL string literal, for example O'Neil
    ''' becomes O''Neil. Nothing is returned as it is.
    ''' </summary>
    Private Function EscapeSqlText(ByVal value As String) As String
        If value Is Nothing Then
            Return value
        End If
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Builds an INSERT from the configured column names. It also builds a SELECT on the employee
    ''' code and log date/time columns, and hands both with a connection string to the library. A
    ''' column counts as configured when its name is neither empty nor a single space. The column
    ''' list and the value list use the same tests in the same order, so any change must be made to
    ''' both. Errors come back in ErrorMessage.
    ''' </summary>
    Sub UploadLogsToParallelDatabase(ByVal objDeviceLogs As eTimeTrackLiteLibrary.Data.Master.DeviceLogs, ByRef ErrorMessage As String)
        Try

            Dim ConnectionString As String = ""
            Dim attendance_LogQuery As String
            Dim strSelectCheck As String

            Dim Device As New eTimeTrackLiteLibrary.Data.Master.Device
            Device.DeviceId = objDeviceLogs.DeviceId
            Manage.DeviceManagement.GetDeviceDetailsById(Device, objError)
            attendance_LogQuery = ""
            attendance_LogQuery += "Insert Into " & objParallelDatabaseDetails.TableName & "("
            ' "where 1=1" lets every key condition be appended with a leading " and ".
            strSelectCheck = "Select 1 from " & objParallelDatabaseDetails.TableName & " where 1=1"


            Dim objErrorCheck As New ErrorObj

            If objParallelDatabaseDetails.EmployeeCode <> "" And objParallelDatabaseDetails.EmployeeCode <> " " Then
                attendance_LogQuery += objParallelDatabaseDetails.EmployeeCode & ","
                strSelectCheck += " and " & objParallelDatabaseDetails.EmployeeCode & "='" & EscapeSqlText(objDeviceLogs.DeviceEmpCode) & "' "
            End If

            ' date field
            If objParallelDatabaseDetails.LogDateTime <> "" And objParallelDatabaseDetails.LogDateTime <> " " Then
                attendance_LogQuery += objParallelDatabaseDetails.LogDateTime + ","
                ' Each date condition formats the punch with the same format string as its INSERT
                ' value, so the text compared matches the text that would be inserted.
                strSelectCheck += " and " & objParallelDatabaseDetails.LogDateTime & "='" & CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogDateTimeFormat) & "'"
            End If

            If objParallelDatabaseDetails.LogDate <> "" And objParallelDatabaseDetails.LogDate <> " " Then
                attendance_LogQuery += objParallelDatabaseDetails.LogDate & ","
                strSelectCheck += " and " & objParallelDatabaseDetails.LogDate & "='" & CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogDateFormat) & "'"
            End If

            If objParallelDatabaseDetails.LogTime <> "" And objParallelDatabaseDetails.LogTime <> " " Then
                attendance_LogQuery += objParallelDatabaseDetails.LogTime & ","
                strSelectCheck += " and " & objParallelDatabaseDetails.LogTime & "='" & CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogTimeFormat) & "'"
            End If

            ' Download date 
            If objParallelDatabaseDetails.DownloadDate <> "" And objParallelDatabaseDetails.DownloadDate <> " " Then
                ' The download date goes into the INSERT but not the SELECT, so the same punch
                ' downloaded again at another time still matches.
                attendance_LogQuery += objParallelDatabaseDetails.DownloadDate & ","
            End If

            ' date field
            If objParallelDatabaseDetails.LogDateTime2 <> "" And objParallelDatabaseDetails.LogDateTime2 <> " " Then
                attendance_LogQuery += objParallelDatabaseDetails.LogDateTime2 & ","
                strSelectCheck += " and " & objParallelDatabaseDetails.LogDateTime2 & "='" & CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogDateTime2Format) & "'"
            End If


            If objParallelDatabaseDetails.LogDate2 <> "" And objParallelDatabaseDetails.LogDate2 <> " " Then
                attendance_LogQuery += objParallelDatabaseDetails.LogDate2 & ","
                strSelectCheck += " and " & objParallelDatabaseDetails.LogDate2 & "='" & CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogDate2Format) & "'"
            End If

            If objParallelDatabaseDetails.LogTime2 <> "" And objParallelDatabaseDetails.LogTime2 <> " " Then
                attendance_LogQuery += objParallelDatabaseDetails.LogTime2 & ","
                strSelectCheck += " and " & objParallelDatabaseDetails.LogTime2 & "='" & CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogTime2Format) & "'"
            End If


            If objParallelDatabaseDetails.Direction <> "" And objParallelDatabaseDetails.Direction <> " " Then
                attendance_LogQuery += objParallelDatabaseDetails.Direction & ","
            End If


            If objParallelDatabaseDetails.WorkCode <> "" And objParallelDatabaseDetails.WorkCode <> " " Then
                attendance_LogQuery += objParallelDatabaseDetails.WorkCode & ","
            End If

            If objParallelDatabaseDetails.SerialNumb <> "" And objParallelDatabaseDetails.SerialNumb <> " " Then
                attendance_LogQuery += objParallelDatabaseDetails.SerialNumb & ","
            End If


            If objParallelDatabaseDetails.DeviceShortName <> "" And objParallelDatabaseDetails.DeviceShortName <> " " Then
                attendance_LogQuery += objParallelDatabaseDetails.DeviceShortName & ","
            End If

            ' Device id
            If objParallelDatabaseDetails.DeviceId <> "" And objParallelDatabaseDetails.DeviceId <> " " Then
                attendance_LogQuery += objParallelDatabaseDetails.DeviceId & ","

            End If

            ' Verify mode
            If objParallelDatabaseDetails.VerifyMode <> "" And objParallelDatabaseDetails.VerifyMode <> " " Then
                attendance_LogQuery += objParallelDatabaseDetails.VerifyMode & ","
            End If
            ' Reserved field  1
            If objParallelDatabaseDetails.IsReservedField1 Then
                If objParallelDatabaseDetails.ReservedField1 <> "" And objParallelDatabaseDetails.ReservedField1 <> " " Then
                    attendance_LogQuery += objParallelDatabaseDetails.ReservedField1 & ","
                End If
            End If


            ' Reserved field  2
            If objParallelDatabaseDetails.IsReservedField2 Then
                If objParallelDatabaseDetails.ReservedField2 <> "" And objParallelDatabaseDetails.ReservedField2 <> " " Then
                    attendance_LogQuery += objParallelDatabaseDetails.ReservedField2 & ","
                End If


            End If

            ' Drops the trailing comma. With no configured column, LastIndexOf returns -1 and
            ' Remove throws; the Catch then returns the message.
            attendance_LogQuery = attendance_LogQuery.Remove(attendance_LogQuery.LastIndexOf(","))

            attendance_LogQuery += ") "
            attendance_LogQuery += "Values("

            ' Employee code
            If objParallelDatabaseDetails.EmployeeCode <> "" And objParallelDatabaseDetails.EmployeeCode <> " " Then
                attendance_LogQuery += "'" & EscapeSqlText(objDeviceLogs.DeviceEmpCode) & "',"
            End If


            ' date field
            Dim LogDateTime As String
            If objParallelDatabaseDetails.LogDateTime <> "" And objParallelDatabaseDetails.LogDateTime <> " " Then
                LogDateTime = CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogDateTimeFormat)
                attendance_LogQuery += "'" & LogDateTime & "',"
            End If

            If objParallelDatabaseDetails.LogDate <> "" And objParallelDatabaseDetails.LogDate <> " " Then
                attendance_LogQuery += "'" & CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogDateFormat) & "',"
            End If

            If objParallelDatabaseDetails.LogTime <> "" And objParallelDatabaseDetails.LogTime <> " " Then
                attendance_LogQuery += "'" & CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogTimeFormat) & "',"
            End If

            ' Download date 
            If objParallelDatabaseDetails.DownloadDate <> "" And objParallelDatabaseDetails.DownloadDate <> " " Then
                attendance_LogQuery += "'" & CDate(objDeviceLogs.DownloadDate).ToString(objParallelDatabaseDetails.DownloadDateFormat) & "',"
            End If

            ' date field
            Dim LogDateTime2 As String
            If objParallelDatabaseDetails.LogDateTime2 <> "" And objParallelDatabaseDetails.LogDateTime2 <> " " Then
                LogDateTime2 = CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogDateTime2Format)
                attendance_LogQuery += "'" & LogDateTime2 & "',"
            End If

            If objParallelDatabaseDetails.LogDate2 <> "" And objParallelDatabaseDetails.LogDate2 <> " " Then
                attendance_LogQuery += "'" & CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogDate2Format) & "',"
            End If

            If objParallelDatabaseDetails.LogTime2 <> "" And objParallelDatabaseDetails.LogTime2 <> " " Then
                attendance_LogQuery += "'" & CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogTime2Format) & "',"
            End If


            If objParallelDatabaseDetails.Direction <> "" And objParallelDatabaseDetails.Direction <> " " Then
                Dim strDirection As String = ""
                ' "in" writes the configured InValue, and any other direction writes OutValue.
                attendance_LogQuery = attendance_LogQuery + "'" + IIf(objDeviceLogs.DeviceDirection = "in", objParallelDatabaseDetails.InValue, objParallelDatabaseDetails.OutValue) + "',"
            End If


            If objParallelDatabaseDetails.WorkCode <> "" And objParallelDatabaseDetails.WorkCode <> " " Then
                ' The work code is written without quotes.
                attendance_LogQuery += objDeviceLogs.WorkCode & ","
            End If


            If objParallelDatabaseDetails.SerialNumb <> "" And objParallelDatabaseDetails.SerialNumb <> " " Then
                attendance_LogQuery += "'" & EscapeSqlText(Device.SerialNumber) & "',"
            End If

            ' Device short name
            If objParallelDatabaseDetails.DeviceShortName <> "" And objParallelDatabaseDetails.DeviceShortName <> " " Then
                attendance_LogQuery += "'" & EscapeSqlText(Device.DeviceSName) & "',"
            End If

            ' Device id
            If objParallelDatabaseDetails.DeviceId <> "" And objParallelDatabaseDetails.DeviceId <> " " Then
                attendance_LogQuery += "'" & Device.DeviceId.ToString & "',"
            End If

            ' Verify mode
            If objParallelDatabaseDetails.VerifyMode <> "" And objParallelDatabaseDetails.VerifyMode <> " " Then
                attendance_LogQuery += "'" & EscapeSqlText(objDeviceLogs.VerifyModeName) & "',"
            End If

            ' Reserved field  1
            If objParallelDatabaseDetails.IsReservedField1 Then
                If objParallelDatabaseDetails.ReservedField1 <> "" And objParallelDatabaseDetails.ReservedField1 <> " " Then
                    ' Reserved values are written verbatim, so the configured text must already be
                    ' a valid SQL value, including any quotes.
                    attendance_LogQuery += objParallelDatabaseDetails.ReservedField1Value & ","
                End If
            End If

            ' Reserved field  2
            If objParallelDatabaseDetails.IsReservedField2 Then
                If objParallelDatabaseDetails.ReservedField2 <> "" And objParallelDatabaseDetails.ReservedField2 <> " " Then
                    attendance_LogQuery += objParallelDatabaseDetails.ReservedField2Value & ","
                End If
            End If

            attendance_LogQuery = attendance_LogQuery.Remove(attendance_LogQuery.LastIndexOf(","))
            attendance_LogQuery += ") "

            Dim Driver As String = ""
            Dim SqlServerDriver As String = ""

            ' The stored database password is decrypted with a fixed key before it is placed in
            ' the connection string.
            Dim Password As String = Encryption64.Decrypt(objParallelDatabaseDetails.DatabasePassword, "ENCRYPTION_KEY_PLACEHOLDER")
            Dim myUniversalDataConnection As String


            If objParallelDatabaseDetails.DatabaseType = "Oracle" Then
                Driver = "OraOLEDB.Oracle"
                ' The Oracle data source is an inline connect descriptor built from the server,
                ' port and service name.
                Dim Datasource As String = "(DESCRIPTION=(ADDRESS_LIST=(ADDRESS=(PROTOCOL=TCP)(HOST=" & objParallelDatabaseDetails.ServerName & ")(PORT=" & objParallelDatabaseDetails.Port & ")))(CONNECT_DATA=(SERVICE_NAME=" & objParallelDatabaseDetails.Service & ")))"

                myUniversalDataConnection = "Provider=" & Driver & ";User ID= " & Trim(objParallelDatabaseDetails.DatabaseUserName) & ";password= " & Password & ";Data Source= " & Datasource
                ConnectionString = myUniversalDataConnection
            ElseIf objParallelDatabaseDetails.DatabaseType = "MS SQL Server" Then


                Dim AuthenticationType As String
                ' An empty user name selects Windows integrated security, and anything else
                ' selects SQL Server login.
                AuthenticationType = IIf(objParallelDatabaseDetails.DatabaseUserName = "", "Windows Authentication", "SQL Server Authentication")
                SqlServerDriver = "sqloledb"
                GetSQLProviderType(SqlServerDriver)
                Driver = SqlServerDriver

                If AuthenticationType <> "Windows Authentication" Then
                    myUniversalDataConnection = "Provider=" & Driver & ";Server=" & objParallelDatabaseDetails.ServerName & ";database=" & objParallelDatabaseDetails.DatabaseName & ";uid=" & objParallelDatabaseDetails.DatabaseUserName & ";password=" & Password
                Else
                    myUniversalDataConnection = "Provider=" & Driver & ";Server=" & objParallelDatabaseDetails.ServerName & ";database=" & objParallelDatabaseDetails.DatabaseName & ";Integrated Security  = true;Integrated Security  = sspi"
                End If

                ConnectionString = myUniversalDataConnection
            ElseIf objParallelDatabaseDetails.DatabaseType = "My Sql" Then
                ' MySQL connects through the ODBC driver named in the string.
                ConnectionString = "DRIVER={MySQL ODBC 5.1 Driver};SERVER=" & objParallelDatabaseDetails.ServerName & ";Port=" & objParallelDatabaseDetails.Port & ";DATABASE=" & objParallelDatabaseDetails.DatabaseName & ";UID=" & objParallelDatabaseDetails.DatabaseUserName & ";PASSWORD=" & Password & ";"
            End If
            objErrorCheck.Message = ""
            ' MySQL has its own library routine. Any other database type, including one not
            ' matched above, goes to AddDeviceLogsToParallelDatabase, and with an empty connection
            ' string if no branch matched.
            If objParallelDatabaseDetails.DatabaseType = "My Sql" Then
                eTimeTrackLiteLibrary.Manage.DeviceManagement.AddDeviceLogsToParallelMySqlDatabase(attendance_LogQuery, strSelectCheck, ConnectionString, objErrorCheck)

            Else
                eTimeTrackLiteLibrary.Manage.DeviceManagement.AddDeviceLogsToParallelDatabase(attendance_LogQuery, strSelectCheck, ConnectionString, objErrorCheck)
            End If
            ErrorMessage = objErrorCheck.Message
        Catch ex As Exception
            ErrorMessage = ex.Message
        End Try

    End Sub
    ''' <summary>
    ''' If loading fails, the error is shown and the checkbox is left alone. Otherwise, setting
    ''' Checked to a new value raises its CheckedChanged handler, which writes the value back.
    ''' </summary>
    Sub GetParallelDatabaseDetails()
        Dim objError As New ErrorObj
        Manage.DeviceManagement.GetParallelDatabaseDetails(objParallelDatabaseDetails, objError)
        If objError.Message <> "" Then
            MessageBox.Show("ParallelDB Error:" & objError.Message)
            Exit Sub
        End If
        ' Any nonzero stored value gives True.
        chk_IsParallelDatabaseDownloadEnable.Checked = CType(objParallelDatabaseDetails.IsParallelDatabaseDowload, Boolean)
    End Sub
    Private Sub chk_IsParallelDatabaseDownloadEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_IsParallelDatabaseDownloadEnable.CheckedChanged
        ' Converting a Boolean to Integer in VB makes True -1 and False 0, so -1 is stored when
        ' the box is checked.
        Dim isParrelDatabaseDownloadEnabled As Integer = chk_IsParallelDatabaseDownloadEnable.Checked
        objParallelDatabaseDetails.IsParallelDatabaseDowload = isParrelDatabaseDownloadEnabled
        Dim objError As New ErrorObj
        Manage.DeviceManagement.UpdateIsParrelDatabaseDownloadEnabled(objParallelDatabaseDetails, objError)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message)
            Exit Sub
        End If
    End Sub
#End Region

    Private Sub tmrMain_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrMain.Tick

        ' Sets the next tick from the minutes text, for example "10" gives 600000 ms. Non-numeric
        ' text makes CInt throw.
        tmrMain.Interval = CInt(cmbInterval.Text) * 60 * 1000
        If UploadLogsrunningTest1 = False Then
            ' Runs a whole cycle and then tears its controls down, so every tick rebuilds the
            ' devices. A tick that arrives during a cycle through DoEvents does nothing.
            StartDownloading()
            StopDownloadingAttLogs()
        End If

    End Sub

    Sub StartDownloading()
        ' StopFlag must be cleared first, because CreateDevice skips every row while it is set.
        StopFlag = False
        CreateDevice()
        If eDataTransfer1 IsNot Nothing Then
            UploadLogsrunningTest1 = True
            UploadLogs()
            UploadLogsrunningTest1 = False
            ' Unchecking here makes "download all logs" apply to the one cycle that just ran.
            chk_DwonloadLogs.Checked = False
        End If
    End Sub

    ''' <summary>
    '''  this  function helps us to minimise Application
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn_Minimise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Minimise.Click
        ' Minimizing hides the form to the tray icon and shows its balloon tip.
        If Not Me.WindowState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Minimized
            Me.Visible = False
            NotfyIcon.Visible = True
            NotfyIcon.ShowBalloonTip(0)
        End If
    End Sub
    ''' <summary>
    ''' This function helps us to exit application
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Exit.Click
        ' End terminates the process, so the FormClosing handler cannot cancel the exit and hide
        ' the form to the tray.
        NotfyIcon.Visible = False
        Me.Dispose(True)
        Me.Close()
        End

    End Sub

    Private Sub NotfyIcon_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotfyIcon.MouseDoubleClick
        If Me.WindowState = FormWindowState.Minimized Then
            Me.Visible = True
            Me.WindowState = FormWindowState.Maximized
            ' After maximizing, the size is set back to a fixed 738 by 310.
            Me.Width = 738
            Me.Height = 310
            Me.BringToFront()
            NotfyIcon.Visible = False
        End If

        Me.Show()
        Me.Focus()
    End Sub

    Private Sub stlbl_Link_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' In the Monitor column, "offline" turns the text red and any other value green. The DBNull
    ''' that DisplayMessage writes first gives an empty string from ToString, so it also shows
    ''' green.
    ''' </summary>
    Private Sub Dg_Devices_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dg_Devices.CellValueChanged
        If Dg_Devices.Columns(e.ColumnIndex).Name = "Monitor" Then
            If Dg_Devices.Rows(e.RowIndex).Cells("Monitor").Value.ToString = "offline" Then
                Dg_Devices.Rows(e.RowIndex).Cells("Monitor").Style.ForeColor = Color.Red
            Else
                Dg_Devices.Rows(e.RowIndex).Cells("Monitor").Style.ForeColor = Color.Green
            End If
            Dg_Devices.Refresh()
            Dg_Devices.RefreshEdit()
        End If
    End Sub
End Class
