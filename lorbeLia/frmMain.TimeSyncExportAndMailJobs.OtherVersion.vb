' Runs the main form's scheduled jobs. It sets the clock on each attendance device, recalculates
' attendance and writes daily files with an optional FTP upload, and starts late/early and absent
' email notifications. Each wrapper sub sets a running flag and calls its Sync worker; when the
' worker returns True it calls an Update...Flag method, which saves the current time to the app
' config and shows it in a "Last Run:" link label. The workers read their start date back from
' those labels, so each label must hold "Last Run:" followed by a yyyy-MM-dd date. The Update
' methods re-invoke themselves on the UI thread when called from another thread.
Imports System.IO
Imports System.Configuration
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Manage
Imports Axzkemkeeper


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks eDataTransfer1SyncDateTime and the rows of objDataViewSyncDeviceDateTime together by
    ''' index, so row N must describe the device control at index N. It returns True whatever
    ''' happens to each device; the outcome for each device is recorded only through
    ''' AddDeviceStatus.
    ''' </summary>
    Public Function SyncDeviceDateTime() As Boolean
        Dim bIsConnected As Boolean
        Dim dwMachineNumber As Integer

        Dim runningNumber As Integer = 0

        While runningNumber < eDataTransfer1SyncDateTime.Length
            bIsConnected = False
            dwMachineNumber = eDataTransfer1SyncDateTime(runningNumber).AccessibleName

            ' ToString turns DBNull column values into empty strings, so a missing IP or code
            ' arrives as "" rather than throwing.
            Dim strIpHost As String = objDataViewSyncDeviceDateTime.Table.Rows(runningNumber)("IpAddress").ToString()
            Dim ConnectionType As String = objDataViewSyncDeviceDateTime.Table.Rows(runningNumber)("ConnectionType").ToString()
            Dim DeviceId As String = objDataViewSyncDeviceDateTime.Table.Rows(runningNumber)("DeviceId").ToString()
            Dim DeviceActivationCode As String = objDataViewSyncDeviceDateTime.Table.Rows(runningNumber)("DeviceActivationCode").ToString()
            Try

                ' The match is exact and case-sensitive; any other ConnectionType, including an
                ' empty one, takes the USB branch.
                If ConnectionType = "Tcp/IP" Then
                    bIsConnected = eDataTransfer1SyncDateTime(runningNumber).Connect_Net(strIpHost, 4370)
                    Dim strProductCode As String = ""
                    eDataTransfer1SyncDateTime(runningNumber).GetProductCode(1, strProductCode)
                    ' A connected device whose trimmed product code differs from "x 2008" is
                    ' disconnected and skipped with no status recorded. The index is advanced here
                    ' because Continue While jumps past the increment at the bottom of the loop.
                    If bIsConnected And Trim(strProductCode) <> "x 2008" Then

                        eDataTransfer1SyncDateTime(runningNumber).Disconnect()
                        bIsConnected = False
                        runningNumber = runningNumber + 1
                        Continue While
                    End If

                    ' Event registration happens only on the TCP path; USB devices go straight on
                    ' after connecting.
                    eDataTransfer1SyncDateTime(runningNumber).RegEvent(1, 32767)
                Else
                    bIsConnected = eDataTransfer1SyncDateTime(runningNumber).Connect_USB(1)
                End If
                ' Device calls block, so DoEvents lets the form repaint between them when this
                ' runs on the UI thread.
                Application.DoEvents()

                Dim userInfoFlag As Boolean = True
                Dim strSerialNumber As String = ""
                Dim deviceActivationCodeActual As String = ""

                ' Decides userInfoFlag, which controls whether the time is pushed. If the stored
                ' code equals the actual code, the result is "Already exists in DB" and the flag
                ' becomes True. If the codes differ and the web service returns non-empty text,
                ' the flag stays False and the device is reported as an error. If the service
                ' throws or returns "", the flag becomes True, so an unreachable service does not
                ' block the time sync.
                If bIsConnected Then
                    Dim ErrObj As New ErrorObj

                    strSerialNumber = ""
                    userInfoFlag = False
                    Dim strWSResult As String = ""
                    ' The serial number is read through eDataTransfer1SyncUserInfo at the same
                    ' index, so that array needs at least as many entries as
                    ' eDataTransfer1SyncDateTime.
                    eDataTransfer1SyncUserInfo(runningNumber).GetSerialNumber(1, strSerialNumber)
                    Dim SourceTable As DataTable = New DataTable("SourceTableName")

                    ' The metadata table built here is what gets sent to the web service;
                    ' GetActualDeviceActivationCode fills deviceActivationCodeActual for this
                    ' serial number.
                    DeviceManagement.CreateMetaDatatableForDeviceActivationService(SourceTable, strSerialNumber, ObjMasterSettings)
                    DeviceManagement.GetActualDeviceActivationCode(strSerialNumber, deviceActivationCodeActual)
                    If (DeviceActivationCode <> deviceActivationCodeActual) Then
                        Try
                            Dim wsRegister As New DeviceActivationReference.DeviceActivationCodeWebService
                            ' Timeout is in milliseconds, so this allows 10 seconds. A slower
                            ' reply throws, and the Catch below resets strWSResult to "".
                            wsRegister.Timeout = 10000

                            strWSResult = wsRegister.CheckForDeviceActivationCode(SourceTable, DeviceActivationCode)
                            ' Runs only if the web service call did not throw. A non-empty code
                            ' from the row is then stored against this DeviceId. A non-numeric
                            ' DeviceId makes CInt throw into the same Catch.
                            If DeviceActivationCode <> "" Then
                                DeviceManagement.UpdateDeviceActivationCodeBySerialNumber(CInt(DeviceId), DeviceActivationCode, ErrObj)
                            End If
                        Catch ex As Exception
                            strWSResult = ""
                        End Try
                    Else
                        strWSResult = "Already exists in DB"
                    End If
                    If strWSResult <> "" Then
                        If (DeviceActivationCode = deviceActivationCodeActual) Then
                            userInfoFlag = True
                        End If
                    Else
                        'can not connect with the webservice
                        userInfoFlag = True
                    End If

                End If

                ' "online" is recorded for every connected device before the activation decision
                ' is applied, so a device that fails activation gets both this status and the
                ' error status.
                If bIsConnected Then
                    AddDeviceStatus(CInt(DeviceId), "online")
                    If userInfoFlag Then
                        Application.DoEvents()

                        ' The order is: push the PC time, refresh the device, close the
                        ' connection, then dispose the control. This happens only when
                        ' userInfoFlag is True.
                        eDataTransfer1SyncDateTime(runningNumber).SetDeviceTime(1)
                        eDataTransfer1SyncDateTime(runningNumber).RefreshData(1)
                        eDataTransfer1SyncDateTime(runningNumber).Disconnect()
                        eDataTransfer1SyncDateTime(runningNumber).Dispose()
                    Else
                        AddDeviceStatus(CInt(DeviceId), "W Device Error , Failed to Connect device.")
                    End If

                    Application.DoEvents()
                Else
                    AddDeviceStatus(CInt(DeviceId), "offline")

                End If
            Catch ex As Exception
                ' Any exception for one device is swallowed, with no status recorded, and the loop
                ' goes on to the next index.
                Application.DoEvents()
            End Try
            runningNumber = runningNumber + 1
        End While
        Return True


    End Function

    ''' <summary>
    ''' Wraps DeviceManagement.AddDeviceStatus with a new ErrorObj that is never read, so a failure
    ''' to record a status is silent.
    ''' </summary>
    Public Sub AddDeviceStatus(ByVal DeviceId As Integer, ByVal DeviceStatus As String)
        Dim ErrObj As New ErrorObj

        DeviceManagement.AddDeviceStatus(DeviceId, DeviceStatus, ErrObj)

    End Sub

    ''' <summary>
    ''' On the UI thread it stores the current time as yyyy-MM-dd HH:mm under
    ''' LastSyncDeviceDateTimeDate and then reads it back from AppSettings for the label. The label
    ''' therefore shows the new value only if UpdateConfigFile refreshes the loaded settings.
    ''' </summary>
    Public Sub UpdateSyncDateTimeFlag()
        If Me.InvokeRequired Then
            Dim temp As New Windows.Forms.MethodInvoker(AddressOf UpdateSyncDateTimeFlag)
            Invoke(temp)
        Else
            UpdateConfigFile("LastSyncDeviceDateTimeDate", Now.ToString("yyyy-MM-dd HH:mm"))
            lnkSyncDateTime.Text = "Last Run:" & ConfigurationManager.AppSettings.Item("LastSyncDeviceDateTimeDate")
            Application.DoEvents()
        End If

    End Sub

    ''' <summary>
    ''' Opens the date picker at the mouse pointer, bound to this link label and seeded with
    ''' "hour:minute" from the two dropdowns. Both dropdowns must have a selected item or
    ''' SelectedItem.ToString throws. Settings are saved after the modal dialog closes.
    ''' </summary>
    Private Sub lnkSyncDateTime_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Dim frmDatepickerobj As New frmDatePicker
        frmDatepickerobj.Location() = MousePosition
        frmDatepickerobj.mTargetlnkLabel = lnkSyncDateTime

        frmDatepickerobj.HourMinuteValue = drp_SyncDateTimeHour.SelectedItem.ToString() & ":" & drp_SyncDateTimeMinute.SelectedItem.ToString()
        frmDatepickerobj.ShowDialog()

        Me.SaveSettings()
    End Sub

    Public Sub UpdateExportDeviceLogsFlag()
        If Me.InvokeRequired Then
            Dim temp As New Windows.Forms.MethodInvoker(AddressOf UpdateExportDeviceLogsFlag)
            Invoke(temp)
        Else
            UpdateConfigFile("LastExportedDeviceLogsDataDate", Now.ToString("yyyy-MM-dd HH:mm"))
            lnkExportDeviceLogs.Text = "Last Run:" & ConfigurationManager.AppSettings.Item("LastExportedDeviceLogsDataDate")
        End If
        ' Sits outside the If, so on a worker thread the flag is cleared twice: once inside the
        ' invoked call and again after Invoke returns.
        UploadLogsrunningTest1 = False
    End Sub


    ''' <summary>
    ''' Meant to be the body of its own thread. It ends by aborting the current thread, so calling
    ''' it on the UI thread would abort that thread. AttLogsRunningCountTime is reset only after
    ''' UpdateExportAttLogsFlag has run, because that method reads the count to choose which
    ''' secondary timestamp to write.
    ''' </summary>
    Private Sub ExportAttLogs()
        ExportAttLogsRunning = True

        If SyncAttLogsExport() = True Then
            UpdateExportAttLogsFlag()
        End If
        AttLogsRunningCountTime = 0
        ExportAttLogsRunning = False
        System.Threading.Thread.CurrentThread.Abort()

    End Sub

    ''' <summary>
    ''' Always updates the main timestamp. When the count is 2 or 3 it also updates the matching
    ''' Date2 or Date3 key and the in-memory string that SyncAttLogsExport reads for that run; any
    ''' other count updates only the main link.
    ''' </summary>
    Public Sub UpdateExportAttLogsFlag()

        If Me.InvokeRequired Then

            Dim temp As New Windows.Forms.MethodInvoker(AddressOf UpdateExportAttLogsFlag)
            Invoke(temp)

        Else

            UpdateConfigFile("LastExportedAttendanceLogsDataDate", Now.ToString("yyyy-MM-dd HH:mm"))
            lnkExportAttLogs.Text = "Last Run:" & ConfigurationManager.AppSettings.Item("LastExportedAttendanceLogsDataDate")

            If AttLogsRunningCountTime = 2 Then
                UpdateConfigFile("LastExportedAttendanceLogsDataDate2", Now.ToString("yyyy-MM-dd HH:mm"))
                LastExportedAttendanceLogsDataDate2 = "Last Run:" & ConfigurationManager.AppSettings.Item("LastExportedAttendanceLogsDataDate2")

            ElseIf AttLogsRunningCountTime = 3 Then
                UpdateConfigFile("LastExportedAttendanceLogsDataDate3", Now.ToString("yyyy-MM-dd HH:mm"))
                LastExportedAttendanceLogsDataDate3 = "Last Run:" & ConfigurationManager.AppSettings.Item("LastExportedAttendanceLogsDataDate3")

            End If

            Application.DoEvents()
        End If


    End Sub

    ''' <summary>
    ''' Deletes and recalculates attendance for every employee over a date range. It then writes one
    ''' main file and one SAP-format file for each day that has rows, and uploads each pair unless
    ''' an earlier upload failed. Errors are shown in message boxes and the function still returns
    ''' True, so the wrapper still stamps a new run time.
    ''' </summary>
    Public Function SyncAttLogsExport() As Boolean


        Dim SeperatorText As String = ""
        ' An unrecognised or missing FieldSeperartor value leaves the separator as "", the same as
        ' "None".
        Dim SeperatorTextConfig As String = ConfigurationManager.AppSettings.Item("FieldSeperartor")


        If SeperatorTextConfig = "None" Then
            SeperatorText = ""
        ElseIf SeperatorTextConfig = "Comma" Then
            SeperatorText = ","
        ElseIf SeperatorTextConfig = "Space" Then
            SeperatorText = " "
        ElseIf SeperatorTextConfig = "TAB" Then
            SeperatorText = vbTab
        End If


        Dim FromDateStr As String
        Dim ToDateStr As String


        ' Strips "Last Run:" from the chosen label, takes its first 10 characters (the yyyy-MM-dd
        ' part) and steps back one day. For example, a last run on the 10th gives a FromDate of
        ' the 9th. ToDate is today, so the range overlaps the previous run by a day.
        If AttLogsRunningCountTime = 2 Then
            FromDateStr = DateAdd(DateInterval.Day, -1, CDate(Mid(LastExportedAttendanceLogsDataDate2.Replace("Last Run:", ""), 1, 10))).ToString("yyyy-MM-dd")
        ElseIf AttLogsRunningCountTime = 3 Then
            FromDateStr = DateAdd(DateInterval.Day, -1, CDate(Mid(LastExportedAttendanceLogsDataDate3.Replace("Last Run:", ""), 1, 10))).ToString("yyyy-MM-dd")
        Else
            FromDateStr = DateAdd(DateInterval.Day, -1, CDate(Mid(lnkExportAttLogs.Text.Replace("Last Run:", ""), 1, 10))).ToString("yyyy-MM-dd")
        End If

        ToDateStr = Now.ToString("yyyy-MM-dd")
        Dim EmployeeIdList As ArrayList
        EmployeeIdList = New ArrayList
        EmployeeManagement.GetEmployeeIdList(EmployeeIdList, objLoginUser.CompanyIdList, "EmployeeId>0", " asc")
        Dim runningnumber As Integer = 0
        Dim objResultDataSet As DataSet = Nothing

        Dim FilterExpression1 As String = ""


        FilterExpression1 = GenerateFilterExpression1(objLoginUser.CompanyIdList)


        Dim objErrTemp As New ErrorObj
        ' Existing attendance for the range is deleted before recalculation. If the delete reports
        ' an error, GoTo skips the recalculation loop and the export works with whatever rows
        ' remain.
        CalculateAttendenceManagement.DeleteAttendanceLogByFilter(objLoginUser.CompanyIdList, FilterExpression1, CDate(FromDateStr), CDate(ToDateStr), objErrTemp)
        If objErrTemp.Message <> "" Then
            MessageBox.Show("Error: " & objErrTemp.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            GoTo ExportDataToCSV
        End If

        While (runningnumber < EmployeeIdList.Count)

            Dim strResult As String = ""

            ' Each employee is recalculated over the whole range; the returned string is not acted
            ' on.
            strResult = CalculateAttendenceManagement.CalculateEmployeeAttendance(EmployeeIdList(runningnumber), CDate(FromDateStr), CDate(ToDateStr), objResultDataSet, "EmployeeId>0", True, False)

            If strResult <> "" Then
            End If
            Application.DoEvents()
            runningnumber = runningnumber + 1
        End While
ExportDataToCSV:
        Dim obErr As New ErrorObj
        Dim objAttendenceDetailsDT As New DataView
        ' If the details query fails or returns no rows, the method returns True without writing
        ' files.
        AttendenceManagement.GetEmployeeAttendenceDetails(CDate(FromDateStr), CDate(ToDateStr), objAttendenceDetailsDT, objLoginUser.CompanyIdList, "EmployeeId>0", objLoginUser.AccessInvisible, obErr)
        If obErr.Message <> "" Then
            MessageBox.Show(obErr.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        End If

        If objAttendenceDetailsDT.Count <= 0 Then
            Return True
        End If
        Dim currentDate As Date
        ' The string dates are converted to Date here and in Compare, so the loop covers every day
        ' from FromDate through today inclusive.
        currentDate = FromDateStr
        Dim strLineAttLogs As String
        While (DateTime.Compare(currentDate, ToDateStr) <= 0)

            Dim objAttendenceDetailsDV As DataView
            ' Filters the rows for one day using the DataView #date# literal syntax.
            objAttendenceDetailsDV = New DataView(objAttendenceDetailsDT.ToTable, "AttendanceDate =#" & currentDate.ToString("yyyy-MM-dd") & "# ", "", DataViewRowState.CurrentRows)

            Dim objAttendanceRecords As Integer = 0

            If objAttendenceDetailsDV.Count > 0 Then

                Dim fs As FileStream
                Dim sw As StreamWriter

                ' The path is the directory, a backslash, then prefixText, the date in
                ' FileNameFormat, a dot and FileExtension. For example, prefix ATT, format
                ' yyyyMMdd and extension txt give ATT followed by the eight-digit day and .txt.
                Dim AttendanceLogsFileName As Object = ConfigurationManager.AppSettings.Item("AttendanceLogsDirectoryPath") & "\" & ConfigurationManager.AppSettings.Item("prefixText") & currentDate.ToString(ConfigurationManager.AppSettings.Item("FileNameFormat")) & "." & ConfigurationManager.AppSettings.Item("FileExtension")

                ' Both branches leave an empty stream. A new file is created through Append and an
                ' existing one is truncated, so each run rewrites the whole file for that day. The
                ' Seek to the end has no effect on an empty stream.
                If File.Exists(AttendanceLogsFileName) = False Then
                    fs = New FileStream(AttendanceLogsFileName, FileMode.Append, FileAccess.Write)
                    sw = New StreamWriter(fs)
                    sw.BaseStream.Seek(0, SeekOrigin.End)
                Else
                    fs = New FileStream(AttendanceLogsFileName, FileMode.Truncate, FileAccess.Write)
                    sw = New StreamWriter(fs)
                    sw.BaseStream.Seek(0, SeekOrigin.End)
                End If


                ' The SAP copy uses the same file name inside a SAPExport subfolder, which is
                ' created when missing.
                Dim AttendanceLogsFileNameSAPExport As Object = ConfigurationManager.AppSettings.Item("AttendanceLogsDirectoryPath") & "\SAPExport\" & ConfigurationManager.AppSettings.Item("prefixText") & currentDate.ToString(ConfigurationManager.AppSettings.Item("FileNameFormat")) & "." & ConfigurationManager.AppSettings.Item("FileExtension")
                If Directory.Exists(ConfigurationManager.AppSettings.Item("AttendanceLogsDirectoryPath") & "\SAPExport") = False Then
                    Directory.CreateDirectory(ConfigurationManager.AppSettings.Item("AttendanceLogsDirectoryPath") & "\SAPExport")
                End If


                Dim fs1 As FileStream
                Dim sw1 As StreamWriter

                ' The header row is written only on the create branch; the truncate branch starts
                ' with no header.
                If File.Exists(AttendanceLogsFileNameSAPExport) = False Then

                    fs1 = New FileStream(AttendanceLogsFileNameSAPExport, FileMode.Append, FileAccess.Write)
                    sw1 = New StreamWriter(fs1)
                    sw1.BaseStream.Seek(0, SeekOrigin.End)
                    sw1.WriteLine("PS NO.,DATE,TIME,TERMINAL ID,P10/P20")
                Else
                    fs1 = New FileStream(AttendanceLogsFileNameSAPExport, FileMode.Truncate, FileAccess.Write)
                    sw1 = New StreamWriter(fs1)
                    sw1.BaseStream.Seek(0, SeekOrigin.End)
                End If

                While objAttendenceDetailsDV.Count > objAttendanceRecords

                    strLineAttLogs = ""

                    Dim InTime As String
                    Dim OutTime As String

                    InTime = ""
                    OutTime = ""

                    ' A date part of 1900-01-01 marks a missing punch and leaves that time blank.
                    ' With a comma separator and no out punch, the main line ends in a trailing
                    ' comma.
                    If CDate(objAttendenceDetailsDV(objAttendanceRecords).Item("Intime")).ToString("yyyy-MM-dd") <> "1900-01-01" Then
                        InTime = CDate(objAttendenceDetailsDV(objAttendanceRecords).Item("Intime")).ToString("HH:mm:ss")
                    End If
                    If CDate(objAttendenceDetailsDV(objAttendanceRecords).Item("OutTime")).ToString("yyyy-MM-dd") <> "1900-01-01" Then
                        OutTime = CDate(objAttendenceDetailsDV(objAttendanceRecords).Item("OutTime")).ToString("HH:mm:ss")
                    End If

                    strLineAttLogs = objAttendenceDetailsDV(objAttendanceRecords).Item("EmployeeCode") & SeperatorText & CDate(objAttendenceDetailsDV(objAttendanceRecords).Item("AttendanceDate")).ToString("dd-MMM-yyyy") & SeperatorText & InTime & SeperatorText & OutTime


                    sw.WriteLine(strLineAttLogs)

                    ' The SAP file gets one line per punch: the in punch is tagged P10 with
                    ' InDeviceId and the out punch P20 with OutDeviceId, with the date as
                    ' yyyyMMdd. A record with both punches gives two lines; a record with neither
                    ' gives none.
                    If CDate(objAttendenceDetailsDV(objAttendanceRecords).Item("InTime")).ToString("yyyyMMdd") <> "19000101" Then

                        strLineAttLogs = objAttendenceDetailsDV(objAttendanceRecords).Item("EmployeeCode") & SeperatorText & CDate(objAttendenceDetailsDV(objAttendanceRecords).Item("InTime")).ToString("yyyyMMdd") & SeperatorText & CDate(objAttendenceDetailsDV(objAttendanceRecords).Item("InTime")).ToString("HH:mm:ss") & SeperatorText & objAttendenceDetailsDV(objAttendanceRecords).Item("InDeviceId").ToString & SeperatorText & "P10"
                        sw1.WriteLine(strLineAttLogs)

                    End If
                    If CDate(objAttendenceDetailsDV(objAttendanceRecords).Item("OutTime")).ToString("yyyyMMdd") <> "19000101" Then

                        strLineAttLogs = objAttendenceDetailsDV(objAttendanceRecords).Item("EmployeeCode") & SeperatorText & CDate(objAttendenceDetailsDV(objAttendanceRecords).Item("OutTime")).ToString("yyyyMMdd") & SeperatorText & CDate(objAttendenceDetailsDV(objAttendanceRecords).Item("OutTime")).ToString("HH:mm:ss") & SeperatorText & objAttendenceDetailsDV(objAttendanceRecords).Item("OutDeviceId").ToString & SeperatorText & "P20"
                        sw1.WriteLine(strLineAttLogs)

                    End If
                    objAttendanceRecords = objAttendanceRecords + 1

                End While
                ' Both writers are closed before the upload so the files are complete on disk.
                sw1.Close()
                fs1.Close()


                sw.Close()
                fs.Close()


                ' IsErrorOccuredFTPAttLogs is set by a failed upload and is not reset in this
                ' method, so after one failure the remaining days skip uploading.
                If IsErrorOccuredFTPAttLogs = False Then
                    UploadAttLogsFileOnFTPServer(AttendanceLogsFileName, AttendanceLogsFileNameSAPExport)
                End If
            End If

            currentDate = DateAdd(DateInterval.Day, 1, currentDate)

        End While
        Return True

    End Function

    Public Sub UploadAttLogsFileOnFTPServer(ByVal SourceFileName As String, ByVal SourceSAPFileName As String)

        Try

            ' The config string is converted to Boolean implicitly; text other than True or False
            ' throws and is handled by the Catch.
            If ConfigurationManager.AppSettings.Item("IsFTPUpload") = True Then

                Dim client As New System.Net.WebClient()

                Dim ftpFile As New FileInfo(SourceFileName)
                Dim ftpFileSAP As New FileInfo(SourceSAPFileName)

                Dim URI_ As String
                Dim SapURI_ As String
                Dim Host_ As String
                Dim password_ As String
                Dim username_ As String
                Dim ftpdirectory_ As String
                Dim ftpdirectorySAP_ As String

                Host_ = ConfigurationManager.AppSettings.Item("FtpServer")
                username_ = ConfigurationManager.AppSettings.Item("FtpUserName")
                password_ = ConfigurationManager.AppSettings.Item("FtpPassword")

                client.Credentials = New System.Net.NetworkCredential(username_, password_)

                Dim IsProxyEnable As Boolean = ConfigurationManager.AppSettings.Item("IsProxyServerEnable")

                If IsProxyEnable = True Then
                    Dim Proxy As String

                    Proxy = "http://" & ConfigurationManager.AppSettings.Item("ProxyServer")

                    Dim ProxyUserName As String = ConfigurationManager.AppSettings.Item("ProxyUserName")
                    Dim ProxyPassword As String = ConfigurationManager.AppSettings.Item("ProxyPassword")

                    Dim myProxy As New System.Net.WebProxy()
                    myProxy.Address = New System.Uri(Proxy)
                    ' Set your credentials.
                    myProxy.Credentials = New System.Net.NetworkCredential(ProxyUserName, ProxyPassword)
                    ' Assign your proxy object to the proxy property of your web client.
                    client.Proxy = myProxy

                End If

                ftpdirectory_ = ConfigurationManager.AppSettings.Item("FtpAttLogsDirectory")
                ftpdirectorySAP_ = ConfigurationManager.AppSettings.Item("FtpAttLogsDirectory") & "/SAP"


                URI_ = "ftp://" & Host_ & "/" & ftpdirectory_ & "/" & ftpFile.Name
                SapURI_ = "ftp://" & Host_ & "/" & ftpdirectorySAP_ & "/" & ftpFileSAP.Name

                client.UploadFile(URI_, SourceSAPFileName)

            End If

        Catch ex As Exception
            ' Any failure blocks later uploads in SyncAttLogsExport and shows the full exception
            ' text.
            IsErrorOccuredFTPAttLogs = True

            MessageBox.Show(ex.ToString, "FTP Operation failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same thread-body pattern as ExportAttLogs: set the running flag, run the worker,
    ''' stamp the time on True, clear the flag, then abort the current thread.
    ''' </summary>
    Private Sub SendLateEarlyEmailNotification()

        SendLateEarlyEmailNotificationRunning = True

        If SyncSendLateEarlyEmail() = True Then
            UpdateSendLateEarlyEmailFlag()
        End If
        SendLateEarlyEmailNotificationRunning = False
        System.Threading.Thread.CurrentThread.Abort()
    End Sub

    Public Sub UpdateSendLateEarlyEmailFlag()
        If Me.InvokeRequired Then
            Dim temp As New Windows.Forms.MethodInvoker(AddressOf UpdateSendLateEarlyEmailFlag)
            Invoke(temp)
        Else
            UpdateConfigFile("LastSentLateEarlyEamilDate", Now.ToString("yyyy-MM-dd HH:mm"))
            lnkSendLateEarlyEmail.Text = "Last Run:" & ConfigurationManager.AppSettings.Item("LastSentLateEarlyEamilDate")
            Application.DoEvents()
        End If
    End Sub

    Public Function SyncSendLateEarlyEmail() As Boolean
        Dim FromDateStr As String

        ' Unlike the attendance export, this starts the day after the last run date: a last run on
        ' the 10th sends notifications from the 11th.
        FromDateStr = DateAdd(DateInterval.Day, 1, CDate(Mid(lnkSendLateEarlyEmail.Text.Replace("Last Run:", ""), 1, 10))).ToString("yyyy-MM-dd")

        Dim IsAbsentNotification As Boolean
        IsAbsentNotification = False


        ' Passing False to SendNotification selects the late/early notification rather than the
        ' absent one.
        SendNotification(IsAbsentNotification, FromDateStr)
        Return True

    End Function


    Private Sub SendEmployeeLateEarlyEmailNotification()

        SendEmployeeLateEarlyEmailNotificationRunning = True

        If SyncEmployeeSendLateEarlyEmail() = True Then
            UpdateEmployeeSendLateEarlyEmailFlag()
        End If
        SendEmployeeLateEarlyEmailNotificationRunning = False
        System.Threading.Thread.CurrentThread.Abort()
    End Sub

    Public Sub UpdateEmployeeSendLateEarlyEmailFlag()
        If Me.InvokeRequired Then
            Dim temp As New Windows.Forms.MethodInvoker(AddressOf UpdateEmployeeSendLateEarlyEmailFlag)
            Invoke(temp)
        Else
            UpdateConfigFile("LastSentLateEarlyEamilEmployeeDate", Now.ToString("yyyy-MM-dd HH:mm"))
            lnkSendLateEarlyEmailEmployee.Text = "Last Run:" & ConfigurationManager.AppSettings.Item("LastSentLateEarlyEamilEmployeeDate")

            Application.DoEvents()
        End If
    End Sub

    Public Function SyncEmployeeSendLateEarlyEmail() As Boolean
        Dim FromDateStr As String
        ' Same date rule, but it reads the employee label, so the employee and general
        ' notification schedules move independently.
        FromDateStr = DateAdd(DateInterval.Day, 1, CDate(Mid(lnkSendLateEarlyEmailEmployee.Text.Replace("Last Run:", ""), 1, 10))).ToString("yyyy-MM-dd")
        Dim IsAbsentNotification As Boolean
        IsAbsentNotification = False
        SendNotificationEmployee(IsAbsentNotification, FromDateStr)
        Return True

    End Function


    Private Sub SendAbsentEmailNotification()

        SendAbsentEmailNotificationRunning = True

        If SyncSendAbsentEmail() = True Then
            UpdateSendAbsentEmailFlag()
        End If
        SendAbsentEmailNotificationRunning = False
        System.Threading.Thread.CurrentThread.Abort()
    End Sub

    Public Sub UpdateSendAbsentEmailFlag()
        If Me.InvokeRequired Then
            Dim temp As New Windows.Forms.MethodInvoker(AddressOf UpdateSendAbsentEmailFlag)
            Invoke(temp)
        Else
            UpdateConfigFile("LastSentAbsentEamilDate", Now.ToString("yyyy-MM-dd HH:mm"))
            lnkSendAbsentEmail.Text = "Last Run:" & ConfigurationManager.AppSettings.Item("LastSentAbsentEamilDate")
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same date rule as the late/early worker but passes True, so SendNotification sends
    ''' absent notifications.
    ''' </summary>
    Public Function SyncSendAbsentEmail() As Boolean
        Dim FromDateStr As String

        FromDateStr = DateAdd(DateInterval.Day, 1, CDate(Mid(lnkSendAbsentEmail.Text.Replace("Last Run:", ""), 1, 10))).ToString("yyyy-MM-dd")

        Dim IsAbsentNotification As Boolean
        IsAbsentNotification = True


        SendNotification(IsAbsentNotification, FromDateStr)
        Return True
    End Function


    ''' <summary>
    ''' Thread body for the employee absent notifications, using the same set-run-stamp-clear-abort
    ''' pattern as the other wrappers.
    ''' </summary>
    Private Sub SendEmployeeAbsentEmailNotification()

        SendEmployeeAbsentEmailNotificationRunning = True

        If SyncEmployeeSendAbsentEmail() = True Then
            UpdateEmployeeSendAbsentEmailFlag()
        End If
        SendEmployeeAbsentEmailNotificationRunning = False
        System.Threading.Thread.CurrentThread.Abort()
    End Sub

End Class
