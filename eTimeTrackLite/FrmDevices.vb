Imports System.IO
Imports System.IO.Directory
Imports System.Text
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Utilities

''' <summary>
''' Form that lists attendance devices, pulls punch logs from each checked device over TCP/IP or
''' USB, or from a .dat file copied off a device, and stores them through DeviceManagement. The
''' download runs on the UI thread: Application.DoEvents calls let the Stop button and form closing
''' set StopFlag, and CheckStopDownloading then frees the device controls and restores the buttons.
''' Logs can also be copied into a user-configured parallel database, and devices can be cleared
''' after a download.
''' </summary>
Public Class frmDevices
    Dim LogsCount As Integer
    ''' <summary>
    ''' Shared by every instance of the form. GetParallelDatabaseDetails fills it when the form
    ''' loads, and UploadLogsToParallelDatabase reads it for the target table, column names, formats
    ''' and connection settings.
    ''' </summary>
    Shared objParallelDatabaseDetails As New eTimeTrackLiteLibrary.Data.Master.ParallelDatabaseDetails
    ''' <summary>
    ''' Maps a verify mode number, held as a string key, to its display name. LoadVerificationMode
    ''' fills it, and UploadLogs looks up each log's Verify value in it.
    ''' </summary>
    Shared dictVerifyMode As New Dictionary(Of String, String)
    ''' <summary>
    ''' Set by PopulateDatagrid just before it sets the auto-clear checkbox in code, so the
    ''' CheckedChanged handler skips its confirmation prompt for that change. The handler resets it
    ''' to False.
    ''' </summary>
    Shared formLoadEvent As Boolean = False

    ''' <summary>
    ''' Only raises StopFlag. If a download is running, the teardown happens the next time its loop
    ''' calls CheckStopDownloading.
    ''' </summary>
    Private Sub frmDevices_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        StopDownloadingAttLogs()
    End Sub


    ''' <summary>
    ''' Order matters here. LoadFilterLocation sets SelectedIndex, which already fires
    ''' PopulateDatagrid once through the location filter handler, and the explicit PopulateDatagrid
    ''' call below enables the Stop button when rows exist.
    ''' </summary>
    Private Sub frmDevices_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadFilterLocation()
        PopulateDatagrid()
        ' Overrides the Stop button state that PopulateDatagrid set, because no download is
        ' running yet.
        Me.btn_StopDownload.Enabled = False
        ' Setting the parallel-database checkbox here fires its CheckedChanged handler when the
        ' value changes, which writes the flag back to the database.
        GetParallelDatabaseDetails()
        LoadVerificationMode()
    End Sub

    ''' <summary>
    ''' Fills the shared verify-mode lookup fresh on each load, so names picked up by UploadLogs
    ''' reflect the current database contents.
    ''' </summary>
    Private Sub LoadVerificationMode()
        dictVerifyMode = New Dictionary(Of String, String)
        Manage.DeviceManagement.GetVerificationMode(dictVerifyMode, Nothing)
    End Sub

    Dim objError As New ErrorObj
    Dim CurrentRowindex As Integer
    ''' <summary>
    ''' Index of the last device control created by CreateDevice. It is -1 while no checked row has
    ''' been found.
    ''' </summary>
    Dim eDatatransferNumber As Integer = 0
    Dim TotalDownloadLogsCount As Integer = 0
    Dim TotalDLogsInMachine As Integer = 0
    Dim objDownloadedDevicesList As New ArrayList
    ''' <summary>
    ''' Cooperative cancel flag. Start clears it, while Stop, form closing and the end of UploadLogs
    ''' set it. CheckStopDownloading acts on it.
    ''' </summary>
    Dim StopFlag As Boolean = False
    Dim AnyDeviceSelected As Boolean = False

    Private Sub btn_Stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_StopDownload.Click
        StopDownloadingAttLogs()
    End Sub

    ''' <summary>
    ''' StopFlag is cleared first, because the previous run left it True and CreateDevice skips rows
    ''' while it is set.
    ''' </summary>
    Private Sub btn_Start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_StartDownload.Click
        StopFlag = False
        CreateDevice()
    End Sub

    ''' <summary>
    ''' The fields from here down to USBFileName are filled by the USB button handler and
    ''' DownLoadLogFromUSB for the single checked row. UploadLogsToDatabaseFromUSB reads them for
    ''' every line of the file.
    ''' </summary>
    Dim DeviceNameRowIndex As Integer
    Dim USBDeviceName As String
    Dim USBDeviceId As String
    Dim USBRowIndex As Integer
    Dim USBFileName As String
    Dim ProgressBarIncrementValue As Double
    Dim ProgressBarValue As Double = 0.0

    ''' <summary>
    ''' Builds one device ActiveX control per checked row that has a connection type, locks the grid
    ''' checkboxes, and hands over to UploadLogs. The buttons are disabled first so that a second
    ''' Start cannot begin while the DoEvents calls pump clicks.
    ''' </summary>
    Public Sub CreateDevice()
        Application.DoEvents()
        TotalDownloadLogsCount = 0
        AnyDeviceSelected = False
        btn_StartDownload.Enabled = False
        btn_StopDownload.Enabled = True
        cxmstrip_Devices.Enabled = False
        btnDownloadLogFromUSB.Enabled = False
        Application.DoEvents()
        EnableDisableCheckBoxes(True)

        ' Starting at -1 makes the first ReDim Preserve create a one-element array, at index 0.
        ' Each further selected row grows the array by one, so after three checked rows the
        ' indexes run from 0 to 2.
        eDatatransferNumber = -1
        For i As Integer = 0 To Dg_Devices.Rows.Count - 1
            ' The row must be checked and must have a non-empty ConnectionType. Rows with no
            ' connection type get no control and are never contacted.
            If Dg_Devices("check", i).Value = True And Dg_Devices("ConnectionType", i).Value <> "" And Not StopFlag Then
                eDatatransferNumber = eDatatransferNumber + 1
                AnyDeviceSelected = True
                ReDim Preserve eDataTransfer1(eDatatransferNumber)
                eDataTransfer1(eDatatransferNumber) = New AxZKEMKEEPER.AxCZKEM
                ' The grid row index is kept as text in AccessibleName. UploadLogs converts it
                ' back to an Integer to find the IP address, key and status cells for that
                ' control.
                eDataTransfer1(eDatatransferNumber).AccessibleName = i ' this would store RowIndex
                ' The control is created and added to the form before use, so the wrapped ActiveX
                ' object exists when UploadLogs calls Connect. CheckStopDownloading later removes
                ' it from Controls and disposes it.
                eDataTransfer1(eDatatransferNumber).CreateControl()
                Me.Controls.Add(eDataTransfer1(eDatatransferNumber))
            End If
        Next

        Application.DoEvents()
        ' When nothing was selected, the error is shown and StopFlag is raised. The immediate
        ' CheckStopDownloading call then restores the buttons and checkboxes that were locked
        ' above.
        If Not AnyDeviceSelected Then
            MessageBox.Show("Please select any Device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            StopDownloadingAttLogs()
            CheckStopDownloading()
            Exit Sub
        End If

        UploadLogs()
    End Sub

    ''' <summary>
    ''' One device control per selected row, in grid order. It is set back to Nothing by
    ''' CheckStopDownloading, so each run starts from an empty array.
    ''' </summary>
    Dim eDataTransfer1() As AxZKEMKEEPER.AxCZKEM
    ''' <summary>
    ''' Block size for decrypting USB files. It is even, which Decrypt requires, and each block
    ''' decodes to half its length.
    ''' </summary>
    Dim BUFMAXSIZE As Integer = 256

    ''' <summary>
    ''' Processes each device control in turn: connect, check activation, record online or offline
    ''' status, read all logs newer than the cut-off, store them, optionally copy them to the
    ''' parallel database and fetch photos, then optionally clear the device. Every early exit goes
    ''' through CheckStopDownloading with StopFlag set, so the controls are always torn down.
    ''' </summary>
    Public Sub UploadLogs()
        ' The 1900-01-01 strings are sentinel "no date yet" values that lie before any real log.
        Dim objLastLogDate As String = "1900-01-01"
        Dim objLastLogCalculateDate As String = "1900-01-01"
        Dim LogCalcStartDate As String = "1900-01-01"
        Dim LogCalcEndDate As String = "1900-01-01"
        Dim FlagObjLastLogCalculateDate As Boolean = False
        Dim Verify, Year, Month, Day, Hour, minute, Second, WorkCode, PunchDirectionId As Integer
        Dim TotalLogsInMachine, AttPhotoFlag, HEmployeeId As Integer
        Dim isValidDevice, isValidLogDate, isGeneralLogData As Boolean
        Dim LogsDownloadedCount, eDatatransfer As Integer
        Dim Logdate As Date
        Dim IP, LogsDetails As String
        Dim EmployeeArrayId As New ArrayList
        Dim GetLastLogDate As String = "1900-01-01"
        Dim LogSaveFailed As Boolean = False
        Dim gLogDate As String = "1900-01-01"
        Dim StrLogDate As String
        Dim EmployeeId As String
        Dim EmployeeName As String = ""
        Dim IsLogDeleted As Boolean = False
        Dim CreateLogFlag As Boolean = False
        ' Declared once for the whole run. After the first failed parallel insert, no further logs
        ' from any device are sent to the parallel database in this run.
        Dim ParallelDatabaseError As String = ""

        eDatatransfer = 0
        LogsDownloadedCount = 0
        isValidDevice = False

        ' The eDatatransfer index advances at the bottom of the loop and also in the product-code
        ' rejection branch, which skips the rest of the body.
        While eDatatransfer < eDataTransfer1.Length

            Dim RowIndex As Integer = eDataTransfer1(eDatatransfer).AccessibleName
            ' These are reset per device, because auto-clear for a device depends only on that
            ' device's own save results.
            GetLastLogDate = "1900-01-01"
            LogSaveFailed = False
            DisplayMessage(RowIndex, "Status", "Connecting...")
            IP = Dg_Devices("IpAddress", RowIndex).Value
            Dim connType As String = Dg_Devices("ConnectionType", RowIndex).Value
            Dim CommKey As String = Dg_Devices("CommKey", RowIndex).Value

            ' Only the exact text "Tcp/IP" uses a network connection. Every other non-empty
            ' connection type is opened with Connect_USB.
            If connType = "Tcp/IP" Then
                ' An empty key or "0" both mean no communication password (0). Any other value is
                ' converted to Int32, so a non-numeric key throws out of UploadLogs.
                If CommKey <> "" And Not CommKey = "0" Then
                    Dim Key As Int32 = CommKey
                    CType(eDataTransfer1.GetValue(eDatatransfer), AxZKEMKEEPER.AxCZKEM).SetCommPassword(Key)
                Else
                    CType(eDataTransfer1.GetValue(eDatatransfer), AxZKEMKEEPER.AxCZKEM).SetCommPassword(0)
                End If

                ' A network connection always uses the fixed port 4370 together with the IP
                ' address from the grid.
                isValidDevice = CType(eDataTransfer1.GetValue(eDatatransfer), AxZKEMKEEPER.AxCZKEM).Connect_Net(IP, 4370)
                Dim sProductCode As String
                CType(eDataTransfer1.GetValue(eDatatransfer), AxZKEMKEEPER.AxCZKEM).GetProductCode(1, sProductCode)
                ' A connected device whose trimmed product code is not "x 2008" is disconnected
                ' and marked in its row. It then skips the status update, download and auto-clear
                ' steps. When Connect_Net fails, this check is bypassed and the device falls
                ' through to the offline branch.
                If isValidDevice And Trim(sProductCode) <> "x 2008" Then
                    CType(eDataTransfer1.GetValue(eDatatransfer), AxZKEMKEEPER.AxCZKEM).Disconnect()
                    isValidDevice = False
                    DisplayMessage(RowIndex, "Status", " S Device Error , Failed to Connect device")
                    eDatatransfer = eDatatransfer + 1
                    Continue While
                End If
            Else
                isValidDevice = CType(eDataTransfer1.GetValue(eDatatransfer), AxZKEMKEEPER.AxCZKEM).Connect_USB(1)
            End If
            Application.DoEvents()
            Dim DeviceSerialNumber As String = ""
            Dim ActualDeviceActivationCode As String = ""
            Dim DeviceActivationCode As String = ""
            DeviceActivationCode = Dg_Devices("DeviceActivationCode", RowIndex).Value.trim
            Dim DeviceId As Integer = Dg_Devices("Id", RowIndex).Value
            Dim DeviceName As String = Dg_Devices("DeviceSName", RowIndex).Value
            Dim GridSerialNumber As String = Dg_Devices("SerialNumber", RowIndex).Value
            ' Activation check, done only when connected. The serial number read from the device
            ' is used both to build the web-service metadata table and to look up the stored
            ' activation code.
            If isValidDevice Then
                Dim ActivationError As New ErrorObj
                DeviceSerialNumber = ""
                CreateLogFlag = False
                Dim WebServiceErrorMessage As String = ""

                CType(eDataTransfer1.GetValue(eDatatransfer), AxZKEMKEEPER.AxCZKEM).GetSerialNumber(1, DeviceSerialNumber)
                Dim objdt As New DataTable("SourceTableName")
                Manage.DeviceManagement.CreateMetaDatatableForDeviceActivationService(objdt, DeviceSerialNumber, Main.ObjMasterSettings)
                Manage.DeviceManagement.GetActualDeviceActivationCode(DeviceSerialNumber, ActualDeviceActivationCode)
                ' The web service is called only when the grid's code differs from the stored one.
                ' A non-empty grid code is then written to the database for the device, whatever
                ' the service replied.
                If Not DeviceActivationCode = ActualDeviceActivationCode Then

                    Try
                        Dim service As New eTimeTrackLite.DeviceActivationReference.DeviceActivationCodeWebService
                        ' The timeout is in milliseconds, so the service gets 10 seconds. A
                        ' timeout or any other exception leaves the message empty.
                        service.Timeout = 10000
                        WebServiceErrorMessage = service.CheckForDeviceActivationCode(objdt, DeviceActivationCode)
                        If Not DeviceActivationCode = "" Then
                            Manage.DeviceManagement.UpdateDeviceActivationCodeByDeviceId(DeviceId, DeviceActivationCode, ActivationError)
                        End If
                    Catch ex As Exception
                        WebServiceErrorMessage = ""
                    End Try
                Else
                    WebServiceErrorMessage = "Already exists in DB"
                End If
                ' Decides whether logs may be read. If the codes match, the message is "Already
                ' exists in DB" and logs are read. If they differ and the service returned text,
                ' logs are not read. If the service returned empty text or threw, logs are read
                ' anyway.
                If WebServiceErrorMessage <> "" Then
                    If DeviceActivationCode = ActualDeviceActivationCode Then
                        CreateLogFlag = True
                    End If
                Else
                    CreateLogFlag = True
                End If
            End If

            ' First cancel point after the possibly slow connect and web-service call. Exiting
            ' here is valid because CheckStopDownloading has already freed every control.
            If CheckStopDownloading() Then
                DisplayMessage(RowIndex, "Status", "")
                Exit Sub
            End If

            ' The online or offline status is stored for every device that got past the
            ' product-code check, even one later refused for activation.
            If Not isValidDevice Then
                AddDeviceStatus(DeviceId, "offline")
                DisplayMessage(RowIndex, "Status", "Unable to connect the device")
            Else
                AddDeviceStatus(DeviceId, "online")
                DisplayMessage(RowIndex, "Status", "Machine Connected")
                If CreateLogFlag Then ' New Condition Added intensionaly for License from the Table

                    ' The count read here becomes the denominator of the "n/total" progress shown
                    ' in the LogsDownloaded cell. If this call fails, nothing further is shown for
                    ' the device.
                    If CType(eDataTransfer1.GetValue(eDatatransfer), AxZKEMKEEPER.AxCZKEM).GetDeviceStatus(1, 6, TotalLogsInMachine) Then
                        Dim isReadLogData As Boolean = False
                        ' ReadAllGLogData loads the device's log buffer. The SSR_ and Ext readers
                        ' below then return one record per call until they report False.
                        isReadLogData = CType(eDataTransfer1.GetValue(eDatatransfer), AxZKEMKEEPER.AxCZKEM).ReadAllGLogData(1)
                        If isReadLogData Then
                            gLogDate = ""
                            isValidLogDate = True
                            Dim LogsNotStoredErrorCount As Integer = 0
                            Dim LastLogDateFromDatabase As String = ""
                            ' The result chooses between the SSR_GetGeneralLogData reader and the
                            ' GetGeneralExtLogData reader for this device. The auto-clear pass
                            ' below reuses the same choice.
                            isGeneralLogData = CType(eDataTransfer1.GetValue(eDatatransfer), AxZKEMKEEPER.AxCZKEM).IsTFTMachine(1)
                            Manage.DeviceManagement.GetLastLogDownloadDate(Dg_Devices("Id", RowIndex).Value, LastLogDateFromDatabase, objError)

                            DisplayMessage(RowIndex, "Status", "Downloading...")
                            ' The cut-off is moved back to midnight of the last download day. A
                            ' last download at 17:32 becomes 00:00:00 of that same day, so every
                            ' log from that day is passed to AddDeviceLogs again.
                            LastLogDateFromDatabase = CDate(LastLogDateFromDatabase).ToString("yyyy-MM-dd") & " 00:00:00"

                            ' Runs until a reader returns False. The record fields are passed by
                            ' reference and overwritten on each call.
                            While isValidLogDate
                                If CheckStopDownloading() Then
                                    DisplayMessage(RowIndex, "Status", "")
                                    Exit Sub
                                End If
                                Application.DoEvents()
                                Try
                                    If isGeneralLogData Then
                                        isValidLogDate = CType(eDataTransfer1.GetValue(eDatatransfer), AxZKEMKEEPER.AxCZKEM).SSR_GetGeneralLogData(1, EmployeeId, Verify, PunchDirectionId, Year, Month, Day, Hour, minute, Second, WorkCode)
                                        ' The timestamp is built without zero padding. A punch at
                                        ' 9:05:02 gives a time part of "9:5:2", which CDate still
                                        ' parses, and it is normalised to padded yyyy-MM-dd
                                        ' HH:mm:ss further down.
                                        gLogDate = Year & "-" & Month & "-" & Day & " " & Hour & ":" & minute & ":" & Second
                                    Else
                                        isValidLogDate = CType(eDataTransfer1.GetValue(eDatatransfer), AxZKEMKEEPER.AxCZKEM).GetGeneralExtLogData(1, EmployeeId, Verify, PunchDirectionId, Year, Month, Day, Hour, minute, Second, WorkCode, AttPhotoFlag)
                                        gLogDate = Year & "-" & Month & "-" & Day & " " & Hour & ":" & minute & ":" & Second
                                    End If
                                Catch ex As Exception
                                    LogsNotStoredErrorCount = LogsNotStoredErrorCount + 1
                                    isValidLogDate = True
                                    Continue While
                                End Try

                                ' The False return from the reader ends the loop through this
                                ' test. Records with an empty or "0" user id are read but never
                                ' stored.
                                If Not IsDBNull(EmployeeId) AndAlso isValidLogDate And EmployeeId <> "" And EmployeeId <> "0" Then
                                    Dim obj As New DeviceLogs
                                    Dim Err As New ErrorObj
                                    StrLogDate = ""
                                    ' Despite its name, this counter goes up once for every
                                    ' stored-candidate record and once for every reader exception.
                                    ' It is the "n" shown in the n/total progress.
                                    LogsNotStoredErrorCount = LogsNotStoredErrorCount + 1
                                    Try
                                        Logdate = CDate(gLogDate)
                                        StrLogDate = Logdate.ToString("yyyy-MM-dd HH:mm:ss")
                                        obj.DeviceId = Dg_Devices("Id", RowIndex).Value
                                        ' With "download all logs" checked, the cut-off drops back
                                        ' to the sentinel date, so every record on the device
                                        ' passes the comparison below.
                                        If chk_DwonloadLogs.Checked = True Then
                                            LastLogDateFromDatabase = "1900-01-01 00:00"
                                        End If
                                        Logdate = CDate(LastLogDateFromDatabase)
                                        ' The comparison is strict. A log exactly at the midnight
                                        ' cut-off is skipped, while anything later on that day or
                                        ' after it is processed.
                                        If CDate(Logdate.ToString("yyyy-MM-dd HH:mm:ss")) < CDate(StrLogDate) Then
                                            LogsDownloadedCount = LogsDownloadedCount + 1
                                            ' Tracks the earliest and latest accepted log times
                                            ' across all devices in this run. The first accepted
                                            ' log seeds the start, because the sentinel would
                                            ' otherwise always be the minimum.
                                            If Not FlagObjLastLogCalculateDate Then
                                                LogCalcStartDate = StrLogDate
                                                FlagObjLastLogCalculateDate = True
                                            End If
                                            If CDate(StrLogDate) < CDate(LogCalcStartDate) Then
                                                LogCalcStartDate = StrLogDate
                                            End If
                                            If CDate(StrLogDate) > CDate(LogCalcEndDate) Then
                                                LogCalcEndDate = StrLogDate
                                            End If

                                            obj.DeviceId = DeviceId
                                            obj.DeviceSName = DeviceName
                                            obj.DeviceSerialNumber = DeviceSerialNumber
                                            obj.DeviceEmpCode = EmployeeId
                                            obj.LogDateInString = StrLogDate
                                            obj.PunchDirectionId = PunchDirectionId
                                            ' An unknown verify number makes the dictionary lookup
                                            ' throw. The exception is swallowed, so VerifyMode is
                                            ' still set but VerifyModeName keeps its default.
                                            Try
                                                obj.VerifyMode = Verify
                                                obj.VerifyModeName = dictVerifyMode(Verify.ToString)
                                            Catch ex As Exception

                                            End Try

                                            ' Punch direction 0 means "in" and any other number
                                            ' means "out". The integer is compared with the string
                                            ' "0" through Visual Basic conversion.
                                            If PunchDirectionId = "0" Then
                                                obj.DeviceDirection = "in"
                                            Else
                                                obj.DeviceDirection = "out"
                                            End If
                                            obj.WorkCode = WorkCode
                                            obj.DownloadDate = Now.ToString("yyyy-MM-dd HH:mm")
                                            Err = New ErrorObj
                                            If Not IsDBNull(obj.DeviceEmpCode) Then
                                                If Not obj.DeviceEmpCode = "0" Then
                                                    Manage.DeviceManagement.AddDeviceLogs(obj, Err)
                                                    ' GetLastLogDate holds the most recent successfully
                                                    ' stored log in read order. Any store failure sets
                                                    ' LogSaveFailed, which blocks auto-clear for this
                                                    ' device.
                                                    If Err.Message = "" Then GetLastLogDate = obj.LogDateInString Else LogSaveFailed = True
                                                    Dim ActualEmployeeId As Integer = 0
                                                    ' Err is reused, so the grid cells below update only
                                                    ' if this lookup leaves no message after
                                                    ' AddDeviceLogs. The resolved employee id is
                                                    ' collected once per distinct value.
                                                    Call Manage.EmployeeManagement.getEmployeeIdbyDeviceCode(EmployeeId, Main.objLoginUser.UserId, HEmployeeId, Err, 0, "", ActualEmployeeId)

                                                    If Not EmployeeArrayId.Contains(ActualEmployeeId) Then
                                                        EmployeeArrayId.Add(ActualEmployeeId)
                                                    End If

                                                    If Err.Message = "" Then
                                                        DisplayMessage(RowIndex, "LogsDownloaded", LogsNotStoredErrorCount & "/" & TotalLogsInMachine)
                                                        DisplayMessage(RowIndex, "Status", "Last log downloaded on " & Now.ToString("dd-MMM-yyyy HH:mm"))
                                                        DisplayMessage(RowIndex, "LastLogDate", CDate(StrLogDate).ToString("dd-MMM-yyyy"))
                                                        DisplayMessage(RowIndex, "LastLogTime", CDate(StrLogDate).ToString("HH:mm:ss"))
                                                    End If
                                                    ' A log goes to the parallel database only when the
                                                    ' feature is on, no parallel insert has failed yet
                                                    ' in this run, and no attendance-photo column is
                                                    ' configured (empty or a single space).
                                                    If chk_IsParallelDatabaseDownloadEnable.Checked = True Then
                                                        If ParallelDatabaseError = "" Then
                                                            If objParallelDatabaseDetails.AttPhoto = "" Or objParallelDatabaseDetails.AttPhoto = " " Then
                                                                UploadLogsToParallelDatabase(obj, ParallelDatabaseError)
                                                            End If
                                                        End If
                                                    End If

                                                    Try
                                                        ' A 61,440-byte (60 × 1024) receive buffer for the
                                                        ' punch photo.
                                                        Dim GetImageBuffer(1024 * 60 - 1) As Byte
                                                        Dim GetPictureSize As Integer = 0
                                                        Me.Cursor = Cursors.WaitCursor

                                                        ' The photo on the device is looked up by name, in
                                                        ' the form yyyyMMddHHmmss-<employee code>.jpg. A
                                                        ' 09:05:02 punch by code 15 becomes a name ending in
                                                        ' 090502-15.jpg.
                                                        Dim FileName As String = CDate(StrLogDate).ToString("yyyyMMddHHmmss") & "-" & obj.DeviceEmpCode & ".jpg"
                                                        obj.FileName = FileName
                                                        ' The first array element is passed by reference, so
                                                        ' the control writes the image straight into the
                                                        ' buffer. The photo is stored only when the device
                                                        ' reports success.
                                                        If CType(eDataTransfer1.GetValue(eDatatransfer), AxZKEMKEEPER.AxCZKEM).GetPhotoByName(1, FileName, GetImageBuffer(0), GetPictureSize) Then
                                                            Manage.DeviceManagement.UpdateAttendancePhoto(obj, GetImageBuffer, objParallelDatabaseDetails, Err)
                                                        End If
                                                        Me.Cursor = Cursors.Default
                                                    Catch ex As Exception
                                                    End Try
                                                End If
                                            End If
                                            ' Checked after every stored log, so Stop takes effect
                                            ' within one record.
                                            If CheckStopDownloading() Then
                                                Exit Sub
                                            End If
                                        End If
                                    Catch ex As Exception
                                    End Try
                                End If
                            End While
                            DisplayMessage(RowIndex, "Status", "Last Download: " & Now.ToString("dd-MMM-yyyy HH:mm"))
                        Else
                            DisplayMessage(RowIndex, "Status", "No Attendance logs exists")
                        End If
                    End If
                Else
                    AddDeviceStatus(DeviceId, "W Device Error , Failed to Connect device")
                    DisplayMessage(RowIndex, "Status", "W Device Error , Failed to Connect device.")
                End If
            End If
            Application.DoEvents()

            ' Auto-clear needs a device whose logs were allowed to be read, and the auto-clear
            ' option checked.
            If CreateLogFlag Then
                If chk_AutoClearAfterDownload.Checked Then
                    ' Starts at the sentinel, so a device with no records compares as 1900-01-01
                    ' against GetLastLogDate.
                    Dim GetGeneralLogDatamax As Date = CDate("1900-01-01")
                    Dim objbool, valid_cleardate As Boolean
                    Dim gLogDateEcl As String
                    Dim IsAttPhoto As Integer
                    objbool = True

                    If CType(eDataTransfer1.GetValue(eDatatransfer), AxZKEMKEEPER.AxCZKEM).ReadAllGLogData(1) Then
                        ' Reads every record again only to keep the timestamp of the last one
                        ' returned. gLogDateEcl only receives the user id slot and is not used.
                        While objbool
                            If isGeneralLogData Then
                                objbool = CType(eDataTransfer1.GetValue(eDatatransfer), AxZKEMKEEPER.AxCZKEM).SSR_GetGeneralLogData(1, gLogDateEcl, 0, 0, Year, Month, Day, Hour, minute, Second, WorkCode)
                            Else
                                objbool = CType(eDataTransfer1.GetValue(eDatatransfer), AxZKEMKEEPER.AxCZKEM).GetGeneralExtLogData(1, gLogDateEcl, 0, 0, Year, Month, Day, Hour, minute, Second, WorkCode, IsAttPhoto)
                            End If

                            If objbool = True Then
                                GetGeneralLogDatamax = CDate(Year & "-" & Month & "-" & Day & " " & Hour & ":" & minute & ":" & Second)
                            End If
                        End While
                        ' The device log is cleared only when every store succeeded and the
                        ' device's last record is no later than the last stored log. If the device
                        ' last holds 18:00 and 18:00 was stored, it is cleared. If 18:05 arrived
                        ' after the read, it is not cleared.
                        If LogSaveFailed = False And GetGeneralLogDatamax <= CDate(GetLastLogDate) Then
                            CType(eDataTransfer1.GetValue(eDatatransfer), AxZKEMKEEPER.AxCZKEM).ClearGLog(1)
                            ' RefreshData is called after ClearGLog, on the same control, so the
                            ' device applies the cleared state.
                            CType(eDataTransfer1.GetValue(eDatatransfer), AxZKEMKEEPER.AxCZKEM).RefreshData(1)
                        End If
                    End If
                End If
            End If

            eDatatransfer = eDatatransfer + 1
        End While
        ' Forcing StopFlag makes the CheckStopDownloading call below tear down all device controls
        ' and restore the buttons once every device is done.
        StopFlag = True
        CheckStopDownloading()
    End Sub

    ''' <summary>
    ''' Puts "All" at index 0 ahead of the database locations. Setting SelectedIndex fires the
    ''' location filter handler, which reloads the grid.
    ''' </summary>
    Public Sub LoadFilterLocation()
        Dim objError As New ErrorObj
        Dim LocationList As New ArrayList
        Manage.DeviceManagement.GetLocationlist(LocationList, objError)
        If objError.Message = "" Then
            drp_FilterLocation.Items.Insert(0, "All")
            For Each Location As String In LocationList
                drp_FilterLocation.Items.Add(Location)
            Next
            drp_FilterLocation.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' The error object is discarded, so a failed status write never interrupts the download.
    ''' </summary>
    Public Sub AddDeviceStatus(ByVal DeviceId As Integer, ByVal DeviceStatus As String)
        Dim objError As New ErrorObj
        Call Manage.DeviceManagement.AddDeviceStatus(DeviceId, DeviceStatus, objError)
    End Sub
    Private Sub calculateAttendanceAfterDownloadLogs(ByVal FromDate As Date, ByVal Todate As Date, ByVal arrCompanyId As ArrayList, ByVal RecalculateFlag As Boolean)
    End Sub

    ''' <summary>
    ''' Resets both the progress bar and the fractional increment and value fields to zero, and
    ''' makes the bar and message label visible.
    ''' </summary>
    Public Sub SetInitialValuesForProgessBar()
        ProgressBar_Calculate.Value = 0
        lbl_message.Visible = True
        ProgressBar_Calculate.Visible = True
        ProgressBarIncrementValue = 0.0
        ProgressBarValue = 0.0
    End Sub

    ''' <summary>
    ''' Pumps pending UI messages first, so a Stop click or form close can set StopFlag. When the
    ''' flag is set, each device control is re-enabled, disconnected, removed from the form and
    ''' disposed, and the array is cleared. Returns True when callers must exit.
    ''' </summary>
    Public Function CheckStopDownloading() As Boolean
        Application.DoEvents()
        If StopFlag Then
            If Not eDataTransfer1 Is Nothing Then
                For Each Device As AxZKEMKEEPER.AxCZKEM In eDataTransfer1
                    Device.EnableDevice(1, True)
                    Device.Disconnect()
                    Me.Controls.Remove(Device)
                    Device.Dispose()
                Next
            End If
            eDataTransfer1 = Nothing
            btn_StartDownload.Enabled = True
            btnDownloadLogFromUSB.Enabled = True
            btn_StopDownload.Enabled = False
            cxmstrip_Devices.Enabled = True
            EnableDisableCheckBoxes(False)
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' The download loop runs on the UI thread. Refresh repaints the grid straight away instead of
    ''' waiting for the next DoEvents, and each cell is cleared to DBNull before it gets its new
    ''' text.
    ''' </summary>
    Public Sub DisplayMessage(ByVal RowIndex As Integer, ByVal ColumnName As String, ByVal Cellvalue As String)
        SyncLock (Dg_Devices)
            Dg_Devices.Rows(RowIndex).Cells(ColumnName).Value = DBNull.Value
            Dg_Devices.Rows(RowIndex).Cells(ColumnName).Value = Cellvalue
            Dg_Devices.Refresh()
        End SyncLock
    End Sub
    Public Sub StopDownloadingAttLogs()
        StopFlag = True
    End Sub
    ''' <summary>
    ''' True locks the grid's check column and disables the select-all box for the length of a
    ''' download, and False unlocks them.
    ''' </summary>
    Public Sub EnableDisableCheckBoxes(ByVal status As Boolean)
        For i As Integer = 0 To Dg_Devices.Rows.Count - 1
            Dg_Devices("check", i).ReadOnly = status
        Next
        chk_All.Enabled = Not status
    End Sub

    Private Sub AddToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem.Click
        Dim objAddDeviceForm As New frmAddDevice
        objAddDeviceForm.DeviceId = 0
        objAddDeviceForm.ShowDialog()
        ' The grid is reloaded and the new device reselected only if the add dialog reports a
        ' change.
        If objAddDeviceForm.IsDirty = True Then
            PopulateDatagrid()
            Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_Devices, objAddDeviceForm.DeviceId)
        End If
    End Sub

    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.Click
        If Dg_Devices.SelectedRows.Count = 0 Then
            MessageBox.Show("Please Select the Record That You Want To Update", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dim vDeviceShortName As String = Dg_Devices.Rows(Dg_Devices.SelectedCells(0).RowIndex).Cells("DeviceSName").Value
            ' Rows with the short name "Mobile" cannot be edited. The same rule blocks deleting
            ' them and checking them for download.
            If vDeviceShortName = "Mobile" Then
                MessageBox.Show("Cannot edit device with short name 'Mobile'", "Message", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim DeviceId As Integer = Dg_Devices.Rows(Dg_Devices.SelectedCells(0).RowIndex).Cells("Id").Value
            Dim objDeviceDetailsForm As New frmDeviceDetails
            objDeviceDetailsForm.DeviceId = DeviceId
            objDeviceDetailsForm.ShowDialog()
            ' The grid is reloaded and the edited device reselected. The Stop button is disabled
            ' afterwards because PopulateDatagrid enables it whenever rows exist.
            PopulateDatagrid()
            Utilities.CommonFunctions.SelectItemRowInDatagrid(Dg_Devices, DeviceId)
            btn_StopDownload.Enabled = False
        End If
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        Dim objAuditLog As New AuditLogs
        objAuditLog.AuditLogType = "AdminAuditLogs"
        If Dg_Devices.SelectedRows.Count = 0 Then
            MessageBox.Show("Please Select the Record That You Want To Delete", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dim vDeviceShortName As String = Dg_Devices.Rows(Dg_Devices.SelectedCells(0).RowIndex).Cells("DeviceSName").Value
            If vDeviceShortName = "Mobile" Then
                MessageBox.Show("Cannot delete device with short name 'Mobile'", "Message", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Dim result As DialogResult = MessageBox.Show("Are You Sure You want to perform delete?", "Delete Device", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.Yes Then
                Dim DeviceId As Integer = Dg_Devices.Rows(Dg_Devices.SelectedCells(0).RowIndex).Cells("Id").Value
                Dim vDeviceName As String = Dg_Devices.Rows(Dg_Devices.SelectedCells(0).RowIndex).Cells("DeviceSName").Value
                Manage.DeviceManagement.DeleteDeviceById(DeviceId, objError)
                ' Both failure and success write an admin audit entry. Only the Description
                ' differs, between "Failure." and "Success.".
                If objError.Message <> "" Then
                    objAuditLog.UserName = Main.objLoginUser.Login
                    objAuditLog.OperationType = "Delete Device " & vDeviceName
                    objAuditLog.Description = "Failure."
                    GenerateAuditLog(objAuditLog)
                    eTimeTrackLiteLibrary.Manage.AuditLogManagement.AddAuditLogDetails(objAuditLog)
                    MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    objAuditLog.UserName = Main.objLoginUser.Login
                    objAuditLog.OperationType = "Delete Device " & vDeviceName
                    objAuditLog.Description = "Success."
                    GenerateAuditLog(objAuditLog)
                    eTimeTrackLiteLibrary.Manage.AuditLogManagement.AddAuditLogDetails(objAuditLog)
                    MessageBox.Show("Device deleted successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    PopulateDatagrid()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads the grid from the database, filtered by the selected location unless it is "All",
    ''' and sets the Start and Stop buttons from the row count. It also copies the stored auto-clear
    ''' setting onto its checkbox.
    ''' </summary>
    Private Sub PopulateDatagrid()
        Dg_Devices.AutoGenerateColumns = False
        Dim dv As New DataView
        objError = New ErrorObj
        Dim vLocationFilter As String = ""
        If drp_FilterLocation.Text <> "All" Then
            ' Single quotes in the location are doubled for the filter. A location named it's
            ' becomes DeviceLocation='it''s'.
            vLocationFilter = " DeviceLocation='" & drp_FilterLocation.Text.Replace("'", "''") & "'"
        End If
        Manage.DeviceManagement.GetDeviceDetails(dv, objError, "", vLocationFilter)
        If objError.Message <> "" Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dg_Devices.DataSource = dv
            If dv.Count = 0 Then
                btn_StartDownload.Enabled = False
                btn_StopDownload.Enabled = False
            Else
                btn_StartDownload.Enabled = True
                btn_StopDownload.Enabled = True
                ParseLastLogDateAndLastLogTime()
            End If
        End If
        ' Raises formLoadEvent only when the checkbox is about to be set True, so that
        ' programmatic change skips the confirmation prompt.
        If Main.ObjMasterSettings.IsAutoClearLogs Then
            formLoadEvent = True
        End If
        chk_AutoClearAfterDownload.Checked = Main.ObjMasterSettings.IsAutoClearLogs
    End Sub

    ''' <summary>
    ''' Fills the last-log date and time cells of each row from the stored last download date. The
    ''' "01-01-1900" value means no download yet and leaves both cells blank.
    ''' </summary>
    Public Sub ParseLastLogDateAndLastLogTime()

        For Each dr As DataGridViewRow In Dg_Devices.Rows
            Dim DeviceId As Integer = dr.Cells("Id").Value
            Dim strLogDate As String = ""
            Manage.DeviceManagement.GetLastLogDownloadDate(DeviceId, strLogDate, objError)

            If strLogDate <> "01-01-1900" Then
                dr.Cells("LastLogDate").Value = CDate(strLogDate).ToString("dd-MMM-yyyy")
                dr.Cells("LastLogTime").Value = CDate(strLogDate).ToString("HH:mm:ss")
            Else
                dr.Cells("LastLogDate").Value = ""
                dr.Cells("LastLogTime").Value = ""
            End If

        Next
    End Sub

    Private Sub chk_AllUsers_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_All.CheckedChanged
        If chk_All.Checked = True Then
            CheckAllCheckBoxes(True)
        Else
            CheckAllCheckBoxes(False)
        End If
    End Sub
    ''' <summary>
    ''' Writes the same value to every row's check cell. The CellValueChanged handler then turns off
    ''' any "Mobile" row again.
    ''' </summary>
    Public Sub CheckAllCheckBoxes(ByVal status As Boolean)
        For i As Integer = 0 To Dg_Devices.Rows.Count - 1
            Dg_Devices("check", i).Value = status
        Next
    End Sub

    ''' <summary>
    ''' Exactly one checked row is required, because every line of the file is stored against that
    ''' one device.
    ''' </summary>
    Private Sub btnDownloadLogFromUSB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownloadLogFromUSB.Click
        Dim counter As Integer = 0
        Dim SelectedDevice As Integer = 0
        While counter < Dg_Devices.Rows.Count
            If Dg_Devices("check", counter).Value = True Then
                SelectedDevice = SelectedDevice + 1
            End If
            counter = counter + 1
        End While
        If SelectedDevice = 0 OrElse SelectedDevice > 1 Then
            MessageBox.Show("Please Select a Single Device to which Logs Belong", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The second pass records the single checked row's name, id and row index for the USB
        ' upload.
        counter = 0
        While counter < Dg_Devices.Rows.Count
            If Dg_Devices("check", counter).Value = True Then
                DeviceNameRowIndex = counter
                USBDeviceName = Dg_Devices("DeviceSName", counter).Value
                USBDeviceId = Dg_Devices("Id", counter).Value
                USBRowIndex = Dg_Devices.Rows(counter).Index()
            End If
            counter = counter + 1
        End While

        Application.DoEvents()
        DownLoadLogFromUSB()
    End Sub

    ''' <summary>
    ''' The file name is cleared after the dialog, so the next dialog opens with no preselected
    ''' file.
    ''' </summary>
    Public Sub DownLoadLogFromUSB()
        ofd.Filter = "(*.dat)|*.dat"
        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            If ofd.FileName <> "" Then
                USBFileName = ofd.FileName
            Else
                MessageBox.Show("Please select a dat file from USB", "Info", MessageBoxButtons.OK)
                Exit Sub
            End If
            Application.DoEvents()
            Application.DoEvents()
            UploadLogsfromUSB()
        End If
        ofd.FileName = ""
    End Sub

    ''' <summary>
    ''' Reads a .dat file line by line, one tab-separated punch per line, and stores each line. A
    ''' one-line file that fails to parse is treated as encrypted: it is decoded with Decrypt into
    ''' TransLogs_Decry.dat in the application folder, parsed the same way, and the temporary file
    ''' is deleted.
    ''' </summary>
    Public Sub UploadLogsfromUSB()
        btnDownloadLogFromUSB.Enabled = False
        Dim strline As String
        Dim lineCounter As Integer = 0
        Dim filename As String
        Dim TotalLinesfromDat As Integer = 0
        Try
            Using sr As StreamReader = File.OpenText(USBFileName)
                ' The line count is the denominator of the "n/total" progress. Seeking to the
                ' start is harmless because the reader has not read anything yet.
                TotalLinesfromDat = System.IO.File.ReadAllLines(USBFileName).Length
                sr.BaseStream.Seek(0, SeekOrigin.Begin)
                strline = sr.ReadLine()
                Dim ErrorFlag As Boolean = False
                ' Only a one-line file is test-parsed. If parsing throws, ErrorFlag selects the
                ' decryption branch, while a multi-line file is always read as plain text.
                If TotalLinesfromDat = 1 Then
                    Try
                        UploadLogsToDatabaseFromUSB(strline, lineCounter, TotalLinesfromDat)
                    Catch ex As Exception
                        ErrorFlag = True
                    End Try
                End If
                If Not ErrorFlag Then
                    ' With the non-short-circuit Or, the loop ends only when ReadLine returns
                    ' Nothing. A blank line keeps the loop going, and its parse error is
                    ' swallowed.
                    While Not strline Is Nothing Or Not strline = ""
                        lineCounter = lineCounter + 1
                        Application.DoEvents()
                        ' Lines containing "=" are skipped without storing, though they still
                        ' count toward lineCounter.
                        If strline.Contains("=") = True Then
                            strline = sr.ReadLine()
                            Continue While
                        Else
                            Try
                                UploadLogsToDatabaseFromUSB(strline, lineCounter, TotalLinesfromDat)
                            Catch ex As Exception
                            End Try
                            strline = sr.ReadLine
                        End If
                    End While
                Else
                    sr.Close()
                    Dim DecryptedFileName As String = My.Application.Info.DirectoryPath & "\TransLogs_Decry.dat"
                    strline = ""
                    filename = ""
                    lineCounter = 0
                    TotalLinesfromDat = 0
                    ' Each block of up to BUFMAXSIZE bytes is decoded in place. The byte count
                    ' Decrypt returns is how much of the buffer is written out.
                    Dim pBuf(BUFMAXSIZE - 1) As Byte
                    Dim nRet As Integer
                    Dim srCryFileStream As System.IO.FileStream = New System.IO.FileStream(USBFileName, IO.FileMode.Open)
                    Dim swDecryFileStream As System.IO.FileStream = New System.IO.FileStream(DecryptedFileName, IO.FileMode.Create)
                    srCryFileStream.Seek(0, SeekOrigin.Begin)
                    swDecryFileStream.Seek(0, SeekOrigin.Begin)
                    Dim utf8Enc As Encoding = System.Text.Encoding.GetEncoding("utf-8")
                    While srCryFileStream.Read(pBuf, 0, BUFMAXSIZE) > 0
                        nRet = Decrypt(pBuf)
                        ' The condition holds for any count of 1 or more. A fresh 256-byte buffer
                        ' is allocated after each write, so leftover bytes do not carry into the
                        ' next block.
                        If nRet >= 30 OrElse nRet >= 1 Then
                            swDecryFileStream.Write(pBuf, 0, nRet)
                            pBuf = New Byte(255) {}
                        End If
                    End While
                    swDecryFileStream.Flush()
                    swDecryFileStream.Close()
                    srCryFileStream.Flush()
                    srCryFileStream.Close()
                    Using sr2 As StreamReader = File.OpenText(DecryptedFileName)
                        TotalLinesfromDat = System.IO.File.ReadAllLines(DecryptedFileName).Length
                        sr2.BaseStream.Seek(0, SeekOrigin.Begin)
                        strline = sr2.ReadLine()

                        While Not strline Is Nothing Or Not strline = ""
                            lineCounter = lineCounter + 1
                            Application.DoEvents()
                            If strline.Contains("=") = True Then
                                strline = sr2.ReadLine()
                                Continue While
                            Else
                                Try
                                    UploadLogsToDatabaseFromUSB(strline, lineCounter, TotalLinesfromDat)
                                Catch ex As Exception
                                End Try
                                strline = sr2.ReadLine
                            End If
                        End While
                        sr2.Close()
                    End Using
                    Dim filetoDelete As New FileInfo(DecryptedFileName)
                    If filetoDelete.Exists Then
                        filetoDelete.Delete()
                    End If
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        MessageBox.Show("Data Downloaded Sucessfully from USB", "Sucess", MessageBoxButtons.OK, MessageBoxIcon.Information)
        btnDownloadLogFromUSB.Enabled = True
    End Sub

    ''' <summary>
    ''' Decodes pairs of bytes in place. The first byte minus 120 gives the high nibble and the
    ''' second byte minus 122 gives the low nibble, each floored at zero. For 121 and 124 this gives
    ''' 1 and 2, so 0x12 = 18. It returns the number of non-zero decoded bytes, or -1 for an odd
    ''' length.
    ''' </summary>
    Private Function Decrypt(ByVal pSrc() As Byte) As Integer
        Dim srcLen As Integer = pSrc.Length
        If srcLen Mod 2 > 0 Then
            Return (-(1))
        End If
        Dim n As Integer = 0
        Dim m As Integer = 0
        Dim ch As Byte
        Dim tempL As Byte
        Dim tempR As Byte
        For index As Integer = 0 To srcLen - 1 Step 2
            ch = pSrc(index)
            tempL = Convert.ToByte(If((ch - 120) > 0, (ch - 120), 0))
            ch = pSrc(index + 1)
            tempR = Convert.ToByte(If((ch - 122) > 0, (ch - 122), 0))
            ' Output index n moves half as fast as the input index, so decoded bytes overwrite the
            ' front half of the buffer without clobbering pairs not yet read.
            pSrc(n) = Convert.ToByte((tempL << 4) + tempR)
            If Not (pSrc(n) = 0) Then
                m = m + 1
            End If
            n = n + 1
        Next
        ' A carriage return (13) is written just past the counted bytes. Because m is at most half
        ' the length, this index is always inside the buffer.
        pSrc(m) = 13
        Return m
    End Function

    ''' <summary>
    ''' Parses one tab-separated line. Field 0 is the user id, field 1 the log time, field 3 the
    ''' punch direction, and optional field 5 the work code, which defaults to "0". A line with
    ''' fewer than four fields throws to the caller. A stored log updates the progress and last-log
    ''' cells of the row picked for USB.
    ''' </summary>
    Public Function UploadLogsToDatabaseFromUSB(ByVal AttLogFormat As String, ByVal LogsCount As Integer, ByVal TotalLogsInMachine As Integer) As Boolean
        Dim UserId As String = Trim(AttLogFormat.Split(vbTab)(0))
        Dim Logdate As String = Trim(AttLogFormat.Split(vbTab)(1))
        Dim PunchDirectionId As Integer = Trim(AttLogFormat.Split(vbTab)(3))
        Dim WorkCode As String = ""
        Try
            WorkCode = Trim(AttLogFormat.Split(vbTab)(5))
        Catch ex As Exception
            WorkCode = "0"
        End Try

        ' StrLogDate is built from the current time rounded down to the minute and is not used
        ' later in this method.
        Dim StrLogDate As String = Now.Year & "-" & Format(Now.Month, "0#") & "-" & Format(Now.Day, "0#") & "T" & Format(Now.Hour, "0#") & ":" & Format(Now.Minute, "0#") & ":00"
        Application.DoEvents()
        Dim obj As New DeviceLogs
        obj.DeviceId = USBDeviceId
        obj.DeviceEmpCode = Trim(UserId)
        obj.LogDateInString = Logdate
        obj.WorkCode = WorkCode
        obj.PunchDirectionId = PunchDirectionId
        If PunchDirectionId = "0" Then
            obj.DeviceDirection = "in"
        Else
            obj.DeviceDirection = "out"
        End If

        obj.DownloadDate = Now.ToString("yyyy-MM-dd HH:mm")

        ' Lines with an empty or "0" user id are skipped. A failure in the employee lookup shows a
        ' message box for that line.
        If Not IsDBNull(obj.DeviceEmpCode) Then
            If Not obj.DeviceEmpCode = "0" And Not obj.DeviceEmpCode = "" Then
                Manage.DeviceManagement.AddDeviceLogs(obj, objError)
                Dim HEmployeedId As Integer
                Manage.EmployeeManagement.getEmployeeIdbyDeviceCode(UserId, Main.objLoginUser.UserId, HEmployeedId, objError, 0, "", 0)
                If objError.Message <> "" Then
                    MessageBox.Show(objError.Message)
                Else
                    DisplayMessage(USBRowIndex, "LogsDownloaded", LogsCount & "/" & TotalLogsInMachine)
                    DisplayMessage(USBRowIndex, "Status", "Last log downloaded on " & Now.ToString("dd-MMM-yyyy HH:mm"))
                    DisplayMessage(USBRowIndex, "LastLogDate", CDate(Logdate).ToString("dd-MMM-yyyy"))
                    DisplayMessage(USBRowIndex, "LastLogTime", CDate(Logdate).ToString("HH:mm:ss"))
                End If
            End If
        End If
        Application.DoEvents()
    End Function

    ''' <summary>
    ''' Asks for confirmation only when the user checks the box. Declining unchecks it, which runs
    ''' this handler again with False and saves that value. The final value is written to the
    ''' database and to the in-memory master settings.
    ''' </summary>
    Private Sub chk_AutoClearAfterDownload_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_AutoClearAfterDownload.CheckedChanged
        Dim objError As New ErrorObj
        If formLoadEvent = False Then
            If chk_AutoClearAfterDownload.Checked = True Then
                If MessageBox.Show("Are you sure to clear logs from device after download?", "Clear Logs From Device", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                    chk_AutoClearAfterDownload.Checked = False
                    Exit Sub
                End If
            End If
        End If
        objError = New ErrorObj
        Dim AutoClearLogs As Boolean = chk_AutoClearAfterDownload.Checked
        Manage.MasterSettingsManagement.UpdateAutoClearLogs(AutoClearLogs, objError)
        Main.ObjMasterSettings.IsAutoClearLogs = AutoClearLogs
        formLoadEvent = False
    End Sub

    ''' <summary>
    ''' Builds an INSERT and a matching "Select 1" existence query from the column mapping. A column
    ''' takes part only when its configured name is neither empty nor a single space. The column
    ''' list and the value list are built with identical conditions in identical order, so each
    ''' value lines up with its column.
    ''' </summary>
    Public Sub UploadLogsToParallelDatabase(ByVal objDeviceLogs As DeviceLogs, ByRef ErrorMessage As String)
        Try
            Dim ConnectionString As String
            Dim strQueryTest As String
            Dim strCommand As String
            Dim objDevice As New Device
            Dim ErrorObject As ErrorObj

            objDevice.DeviceId = objDeviceLogs.DeviceId
            Manage.DeviceManagement.GetDeviceDetailsById(objDevice, objError)

            strCommand = "Insert Into " & objParallelDatabaseDetails.TableName & "("
            ' The existence query matches only on employee code and the date and time columns.
            ' Download date, direction, work code and device fields do not make a row count as
            ' already present.
            strQueryTest = "Select 1 from " & objParallelDatabaseDetails.TableName & " where 1=1"
            ErrorObject = New ErrorObj
            If (Not objParallelDatabaseDetails.EmployeeCode = "" And Not objParallelDatabaseDetails.EmployeeCode = " ") Then
                strCommand = strCommand + (objParallelDatabaseDetails.EmployeeCode) + ","
                strQueryTest = strQueryTest & " and " & objParallelDatabaseDetails.EmployeeCode & "='" & SqlText(objDeviceLogs.DeviceEmpCode) & "' "
            End If

            If (Not objParallelDatabaseDetails.LogDateTime = "" And Not objParallelDatabaseDetails.LogDateTime = " ") Then
                strCommand = strCommand + (objParallelDatabaseDetails.LogDateTime) + ","
                strQueryTest = strQueryTest & " and " & objParallelDatabaseDetails.LogDateTime & "='" & CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogDateTimeFormat) & "'"
            End If
            If (Not objParallelDatabaseDetails.LogDate = "" And Not objParallelDatabaseDetails.LogDate = " ") Then
                strCommand = strCommand + (objParallelDatabaseDetails.LogDate) + ","
                strQueryTest = strQueryTest & " and " & objParallelDatabaseDetails.LogDate & "='" & CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogDateFormat) & "'"
            End If
            If (Not objParallelDatabaseDetails.LogTime = "" And Not objParallelDatabaseDetails.LogTime = " ") Then
                strCommand = strCommand + (objParallelDatabaseDetails.LogTime) + ","
                strQueryTest = strQueryTest & " and " & objParallelDatabaseDetails.LogTime & "='" & CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogTimeFormat) & "'"
            End If
            If (Not objParallelDatabaseDetails.DownloadDate = "" And Not objParallelDatabaseDetails.DownloadDate = " ") Then
                strCommand = strCommand + (objParallelDatabaseDetails.DownloadDate) + ","
            End If
            If (Not objParallelDatabaseDetails.LogDateTime2 = "" And Not objParallelDatabaseDetails.LogDateTime2 = " ") Then
                strCommand = strCommand + (objParallelDatabaseDetails.LogDateTime2) + ","
                strQueryTest = strQueryTest & " and " & objParallelDatabaseDetails.LogDateTime2 & "='" & CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogDateTime2Format) & "'"
            End If
            If (Not objParallelDatabaseDetails.LogDate2 = "" And Not objParallelDatabaseDetails.LogDate2 = " ") Then
                strCommand = strCommand + (objParallelDatabaseDetails.LogDate2) + ","
                strQueryTest = strQueryTest & " and " & objParallelDatabaseDetails.LogDate2 & "='" & CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogDate2Format) & "'"
            End If
            If (Not objParallelDatabaseDetails.LogTime2 = "" And Not objParallelDatabaseDetails.LogTime2 = " ") Then
                strCommand = strCommand + (objParallelDatabaseDetails.LogTime2) + ","
                strQueryTest = strQueryTest & " and " & objParallelDatabaseDetails.LogTime2 & "='" & CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogTime2Format) & "'"
            End If
            If (Not objParallelDatabaseDetails.Direction = "" And Not objParallelDatabaseDetails.Direction = " ") Then
                strCommand = strCommand + (objParallelDatabaseDetails.Direction) + ","
            End If
            If (Not objParallelDatabaseDetails.WorkCode = "" And Not objParallelDatabaseDetails.WorkCode = " ") Then
                strCommand = strCommand + (objParallelDatabaseDetails.WorkCode) + ","
            End If
            If (Not objParallelDatabaseDetails.SerialNumb = "" And Not objParallelDatabaseDetails.SerialNumb = " ") Then
                strCommand = strCommand + (objParallelDatabaseDetails.SerialNumb) + ","
            End If
            If (Not objParallelDatabaseDetails.DeviceShortName = "" And Not objParallelDatabaseDetails.DeviceShortName = " ") Then
                strCommand = strCommand + (objParallelDatabaseDetails.DeviceShortName) + ","
            End If
            If (Not objParallelDatabaseDetails.DeviceId = "" And Not objParallelDatabaseDetails.DeviceId = " ") Then
                strCommand = strCommand + (objParallelDatabaseDetails.DeviceId) + ","
            End If
            If (Not objParallelDatabaseDetails.VerifyMode = "" And Not objParallelDatabaseDetails.VerifyMode = " ") Then
                strCommand = strCommand + (objParallelDatabaseDetails.VerifyMode) + ","
            End If
            If Not objParallelDatabaseDetails.IsReservedField1 = False Then
                If (Not objParallelDatabaseDetails.ReservedField1 = "" And Not objParallelDatabaseDetails.ReservedField1 = " ") Then
                    strCommand = strCommand + (objParallelDatabaseDetails.ReservedField1) + ","
                End If
            End If
            If Not objParallelDatabaseDetails.IsReservedField2 = False Then
                If (Not objParallelDatabaseDetails.ReservedField2 = "" And Not objParallelDatabaseDetails.ReservedField2 = " ") Then
                    strCommand = strCommand + (objParallelDatabaseDetails.ReservedField2) + ","
                End If
            End If

            ' Removes the trailing comma. If no column is configured there is no comma,
            ' LastIndexOf returns -1, and Remove throws. The exception is reported through
            ' ErrorMessage, which stops parallel uploads for the rest of the run.
            strCommand = strCommand.Remove(strCommand.LastIndexOf(","))
            strCommand = strCommand + ") "
            strCommand = strCommand + "Values("
            ' Each date and time value is formatted with its own configured format string. With a
            ' LogDate format of dd/MM/yyyy, a log time is written as that day's date in that
            ' pattern.
            If (Not objParallelDatabaseDetails.EmployeeCode = "" And Not objParallelDatabaseDetails.EmployeeCode = " ") Then
                strCommand = strCommand + "'" & SqlText(objDeviceLogs.DeviceEmpCode) & "',"
            End If
            If (Not objParallelDatabaseDetails.LogDateTime = "" And Not objParallelDatabaseDetails.LogDateTime = " ") Then
                Dim DateTime1 As String = CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogDateTimeFormat)
                strCommand = strCommand + "'" & DateTime1 & "',"
            End If
            If (Not objParallelDatabaseDetails.LogDate = "" And Not objParallelDatabaseDetails.LogDate = " ") Then
                strCommand = strCommand + "'" & CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogDateFormat) & "',"
            End If
            If (Not objParallelDatabaseDetails.LogTime = "" And Not objParallelDatabaseDetails.LogTime = " ") Then
                strCommand = strCommand + "'" & CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogTimeFormat) & "',"
            End If
            If (Not objParallelDatabaseDetails.DownloadDate = "" And Not objParallelDatabaseDetails.DownloadDate = " ") Then
                strCommand = strCommand + "'" & CDate(objDeviceLogs.DownloadDate).ToString(objParallelDatabaseDetails.DownloadDateFormat) & "',"
            End If
            If (Not objParallelDatabaseDetails.LogDateTime2 = "" And Not objParallelDatabaseDetails.LogDateTime2 = " ") Then
                Dim DateTime2 As String = CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogDateTime2Format)
                strCommand = strCommand + "'" & DateTime2 & "',"
            End If
            If (Not objParallelDatabaseDetails.LogDate2 = "" And Not objParallelDatabaseDetails.LogDate2 = " ") Then
                strCommand = strCommand + "'" & CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogDate2Format) & "',"
            End If
            If (Not objParallelDatabaseDetails.LogTime2 = "" And Not objParallelDatabaseDetails.LogTime2 = " ") Then
                strCommand = strCommand + "'" & CDate(objDeviceLogs.LogDateInString).ToString(objParallelDatabaseDetails.LogTime2Format) & "',"
            End If
            If (Not objParallelDatabaseDetails.Direction = "" And Not objParallelDatabaseDetails.Direction = " ") Then
                Dim objDirection As String = ""
                ' Maps the stored "in" direction to the configured InValue. Anything else,
                ' including "out", maps to OutValue.
                strCommand = strCommand + "'" + IIf(objDeviceLogs.DeviceDirection = "in", objParallelDatabaseDetails.InValue, objParallelDatabaseDetails.OutValue) + "',"
            End If
            If (Not objParallelDatabaseDetails.WorkCode = "" And Not objParallelDatabaseDetails.WorkCode = " ") Then
                ' The work code and both reserved-field values are inserted without quotes, so
                ' they must already be valid SQL literals.
                strCommand = strCommand + objDeviceLogs.WorkCode + ","
            End If
            If (Not objParallelDatabaseDetails.SerialNumb = "" And Not objParallelDatabaseDetails.SerialNumb = " ") Then
                strCommand = strCommand + "'" & SqlText(objDevice.SerialNumber) & "',"
            End If
            If (Not objParallelDatabaseDetails.DeviceShortName = "" And Not objParallelDatabaseDetails.DeviceShortName = " ") Then
                strCommand = strCommand + "'" & SqlText(objDevice.DeviceSName) & "',"
            End If
            If (Not objParallelDatabaseDetails.DeviceId = "" And Not objParallelDatabaseDetails.DeviceId = " ") Then
                strCommand = strCommand + "'" & objDevice.DeviceId.ToString() & "',"
            End If
            If (Not objParallelDatabaseDetails.VerifyMode = "" And Not objParallelDatabaseDetails.VerifyMode = " ") Then
                strCommand = strCommand + "'" & SqlText(objDeviceLogs.VerifyModeName) & "',"
            End If
            If Not objParallelDatabaseDetails.IsReservedField1 = False Then
                If (Not objParallelDatabaseDetails.ReservedField1 = "" And Not objParallelDatabaseDetails.ReservedField1 = " ") Then
                    strCommand = strCommand + (objParallelDatabaseDetails.ReservedField1Value) + ","
                End If
            End If
            If Not objParallelDatabaseDetails.IsReservedField2 = False Then
                If (Not objParallelDatabaseDetails.ReservedField2 = "" And Not objParallelDatabaseDetails.ReservedField2 = " ") Then
                    strCommand = strCommand + (objParallelDatabaseDetails.ReservedField2Value) + ","
                End If
            End If
            strCommand = strCommand.Remove(strCommand.LastIndexOf(","))
            strCommand = strCommand + ") "

            Dim ErrorMessages As String = ""
            Dim GetString As String = ""
            Dim Error1 As String = ""

            Dim strPassword As String
            ' The stored database password is decrypted with Encryption64 before it is put into
            ' the connection string.
            strPassword = eTimeTrackLiteLibrary.Utilities.Encryption64.Decrypt(objParallelDatabaseDetails.DatabasePassword, "ENCRYPTION_KEY_PLACEHOLDER")

            ' Builds a provider connection string for the configured type: Oracle through OLE DB
            ' with a TCP descriptor from server, port and service; MS SQL Server; or MySQL through
            ' the ODBC 5.1 driver. Any other type leaves the string empty.
            If objParallelDatabaseDetails.DatabaseType = "Oracle" Then
                Dim ProviderTypeOracle As String
                ProviderTypeOracle = "OraOLEDB.Oracle"
                Dim DataSourceOracle As Object = "(DESCRIPTION=" _
                & "(ADDRESS_LIST=" _
                & "(ADDRESS=(PROTOCOL=TCP)(HOST=" & objParallelDatabaseDetails.ServerName & ")(PORT=" & objParallelDatabaseDetails.Port & ")))" _
                & "(CONNECT_DATA=(SERVICE_NAME=" & objParallelDatabaseDetails.Service & ")))"
                GetString = ("Provider=" & ProviderTypeOracle) & ";User ID= " & Trim(objParallelDatabaseDetails.DatabaseUserName) & ";password= " & strPassword & ";Data Source= " + DataSourceOracle
            ElseIf objParallelDatabaseDetails.DatabaseType = "MS SQL Server" Then
                ' An empty database user name selects Windows integrated security. Otherwise the
                ' user name and decrypted password are used. The provider name starts as sqloledb
                ' and is passed through GetSQLProviderType first.
                Dim AuthenticationType As String = IIf(objParallelDatabaseDetails.DatabaseUserName = "", "Windows Authentication", "SQL Server Authentication")
                Dim ProviderTypeSqlserver As Object = "sqloledb"
                CommonFunctions.GetSQLProviderType(ProviderTypeSqlserver)
                Dim ProviderType As String = ProviderTypeSqlserver
                If Not AuthenticationType = "Windows Authentication" Then
                    ProviderType = ProviderTypeSqlserver
                    GetString = "Provider=" & ProviderType & ";Server=" + objParallelDatabaseDetails.ServerName + ";database=" + objParallelDatabaseDetails.DatabaseName + ";uid=" + objParallelDatabaseDetails.DatabaseUserName + ";password=" + strPassword + ""
                Else
                    ProviderType = ProviderTypeSqlserver
                    GetString = "Provider=" & ProviderType & ";Server=" + objParallelDatabaseDetails.ServerName + ";database=" + objParallelDatabaseDetails.DatabaseName + ";Integrated Security  = true;Integrated Security  = sspi"
                End If
            ElseIf objParallelDatabaseDetails.DatabaseType = "My Sql" Then
                GetString = "DRIVER={MySQL ODBC 5.1 Driver};SERVER=" & objParallelDatabaseDetails.ServerName & ";Port=" & objParallelDatabaseDetails.Port & ";DATABASE=" & objParallelDatabaseDetails.DatabaseName & ";UID=" & objParallelDatabaseDetails.DatabaseUserName & ";PASSWORD=" & strPassword & ";"
            End If

            ErrorObject.Message = ""
            ' MySQL uses its own insert routine. All other types go through the shared routine
            ' with the same command, the same existence query and the built connection string.
            If objParallelDatabaseDetails.DatabaseType = "My Sql" Then
                Manage.DeviceManagement.AddDeviceLogsToParallelMySqlDatabase(strCommand, strQueryTest, GetString, ErrorObject)
            Else
                Manage.DeviceManagement.AddDeviceLogsToParallelDatabase(strCommand, strQueryTest, GetString, ErrorObject)
            End If
            ErrorMessage = ErrorObject.Message
        Catch ex As Exception
            ErrorMessage = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Loads the parallel database settings into the shared object. The checkbox is set from the
    ''' enabled flag, where any non-zero value counts as on, and a load error leaves the checkbox
    ''' untouched.
    ''' </summary>
    Public Sub GetParallelDatabaseDetails()
        Dim objDetailsError As New ErrorObj
        Manage.DeviceManagement.GetParallelDatabaseDetails(objParallelDatabaseDetails, objDetailsError)
        If objDetailsError.Message <> "" Then
            MessageBox.Show(objDetailsError.Message)
            Exit Sub
        End If
        chk_IsParallelDatabaseDownloadEnable.Checked = objParallelDatabaseDetails.IsParallelDatabaseDowload <> 0
    End Sub

    Private Sub chk_IsParallelDatabaseDownloadEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_IsParallelDatabaseDownloadEnable.CheckedChanged
        ' Converting a checked Boolean to Integer gives -1 in Visual Basic, so the stored flag is
        ' -1 or 0. GetParallelDatabaseDetails treats any non-zero value as enabled.
        Dim IsParallelDataBaseEnabled As Integer = chk_IsParallelDatabaseDownloadEnable.Checked
        objParallelDatabaseDetails.IsParallelDatabaseDowload = IsParallelDataBaseEnabled
        Dim objUpdateError As New ErrorObj
        Manage.DeviceManagement.UpdateIsParrelDatabaseDownloadEnabled(objParallelDatabaseDetails, objUpdateError)
        If objUpdateError.Message <> "" Then
            MessageBox.Show(objUpdateError.Message)
            Exit Sub
        End If
    End Sub

    Private Sub drp_FilterLocation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_FilterLocation.SelectedIndexChanged
        PopulateDatagrid()
    End Sub

    Private Sub Dg_Devices_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Dg_Devices.CellValueChanged
        ' Column 1 is the check column and column 2 the short name. A "Mobile" row that becomes
        ' checked is set back to 0, so it can never be selected for download.
        If e.ColumnIndex = 1 And e.RowIndex > -1 Then
            If (Dg_Devices.Item(2, e.RowIndex).Value = "Mobile") Then
                Dim varCheck As Boolean = Dg_Devices.Item(e.ColumnIndex, e.RowIndex).Value
                If varCheck = True Then
                    Dg_Devices.Item(e.ColumnIndex, e.RowIndex).Value = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ends the edit on mouse-up, so a checkbox click commits at once. That fires CellValueChanged
    ''' and lets the Start loop see the new value without the user leaving the cell.
    ''' </summary>
    Private Sub Dg_Devices_CellMouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Dg_Devices.CellMouseUp
        If e.ColumnIndex = 1 And e.RowIndex > -1 Then
            Me.Dg_Devices.EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Fills the machine's IP address, the current timestamp and the fixed "Device From" detail
    ''' into the audit entry before it is saved.
    ''' </summary>
    Private Sub GenerateAuditLog(ByRef objAuditLog As AuditLogs)
        Dim MyIPAddress As String = CommonFunctions.GetIpAddress()
        objAuditLog.IPAddress = MyIPAddress
        objAuditLog.LogDateTime = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")
        objAuditLog.URLDetail = "Device From"
    End Sub

    ''' <summary>
    ''' Doubles single quotes for embedding in SQL literals, so it's becomes it''s.
    ''' </summary>
    Private Shared Function SqlText(ByVal Value As String) As String
        Return Replace(Value, "'", "''")
    End Function

End Class
