Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Common
Imports System.Configuration
Imports System.Threading
Imports System.IO
Imports System.Net

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Function SyncDeviceDateTime() As Boolean
        Dim Connect As Boolean
        Dim RowIndex As Integer = 0
        Dim ConnectionType As String
        Dim IPAddress As String
        Dim DeviceId As String
        Dim DeviceActivationCode As String

        'Sync Device DateTime
        While (RowIndex < eDataTransfer1SyncDateTime.Length)
            ' Reset for each device so a failed connect or a skipped row never carries the
            ' previous device's state forward.
            Connect = False
            Dim DeviceIdVerificationmechanism As Integer = CInt(eDataTransfer1SyncDateTime(RowIndex).AccessibleName)
            ' Device row RowIndex is paired with control RowIndex, so the loop relies on the
            ' controls having been created one per row in table order.
            IPAddress = objDataViewSyncDeviceDateTime.Table.Rows(RowIndex)("IpAddress").ToString()
            ConnectionType = objDataViewSyncDeviceDateTime.Table.Rows(RowIndex)("ConnectionType").ToString()
            DeviceId = objDataViewSyncDeviceDateTime.Table.Rows(RowIndex)("DeviceId").ToString()
            DeviceActivationCode = objDataViewSyncDeviceDateTime.Table.Rows(RowIndex)("DeviceActivationCode").ToString()
            ' Any exception for one device is swallowed by the Catch below, and RowIndex still
            ' advances, so the remaining devices are processed.
            Try
                If ConnectionType = "Tcp/IP" Then
                    Connect = eDataTransfer1SyncDateTime(RowIndex).Connect_Net(IPAddress, 4370)
                    Dim ProductCode As String = ""
                    ' The product code is read even when Connect_Net returned False, because the
                    ' And on the next line does not short-circuit.
                    eDataTransfer1SyncDateTime(RowIndex).GetProductCode(1, ProductCode)
                    ' A connected TCP/IP device whose trimmed product code is not exactly "x 2008"
                    ' is disconnected and skipped. No status row is written for it, and it never
                    ' reaches the activation check.
                    If Connect = True And Trim(ProductCode) <> "x 2008" Then
                        eDataTransfer1SyncDateTime(RowIndex).Disconnect()
                        Connect = False
                        RowIndex = RowIndex + 1
                        Continue While
                    End If
                    eDataTransfer1SyncDateTime(RowIndex).RegEvent(1, 32767)
                Else
                    ' USB devices skip the product-code filter and go straight to the activation
                    ' check.
                    Connect = eDataTransfer1SyncDateTime(RowIndex).Connect_USB(1)
                End If


                Application.DoEvents()

                ' Starts True so an unconnected device is not treated as an activation failure. It
                ' is forced to False below only once a connection exists.
                Dim CheckDeviceactivationCodeStatus As Boolean = True
                Dim ActualDeviceActivationCode As String = ""
                Dim DeviceSerialNumber As String = ""
                If Connect = True Then
                    Dim ObjAddErrorObj As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
                    DeviceSerialNumber = ""
                    CheckDeviceactivationCodeStatus = False

                    Dim errormessage As String = ""
                    CType(eDataTransfer1SyncDateTime.GetValue(RowIndex), Axzkemkeeper.AxCZKEM).GetSerialNumber(1, DeviceSerialNumber)
                    Dim objDataTable As New DataTable("SourceTableName")
                    eTimeTrackLiteLibrary.Manage.DeviceManagement.CreateMetaDatatableForDeviceActivationService(objDataTable, DeviceSerialNumber, ObjMasterSettings)
                    eTimeTrackLiteLibrary.Manage.DeviceManagement.GetActualDeviceActivationCode(DeviceSerialNumber, ActualDeviceActivationCode)
                    ' A stored code that matches the code looked up for this serial number skips
                    ' the web service, and the marker message below then makes the status True.
                    If DeviceActivationCode <> ActualDeviceActivationCode Then
                        Try
                            Dim objService As New DeviceActivationReference.DeviceActivationCodeWebService
                            eTimeTrackLiteLibrary.Utilities.CommonFunctions.RefreshAppSettings()
                            objService.Timeout = 10000
                            errormessage = objService.CheckForDeviceActivationCode(objDataTable, DeviceActivationCode)
                            ' The stored code is written back to the database whenever it is
                            ' non-empty, whatever message the service returned.
                            If DeviceActivationCode <> "" Then
                                eTimeTrackLiteLibrary.Manage.DeviceManagement.UpdateDeviceActivationCodeByDeviceId(CInt(DeviceId), DeviceActivationCode, ObjAddErrorObj)
                            End If
                        Catch ex As Exception
                            ' A service failure or timeout (10 seconds) clears the message, so the
                            ' status check below treats the device as valid.
                            errormessage = ""
                        End Try
                    Else
                        errormessage = "Already exists in DB"
                    End If

                    ' Outcome when the codes differ: a non-empty service message leaves the status
                    ' False, and an empty message or a failed call sets it True. When the codes
                    ' match, the marker message sets it True.
                    If errormessage <> "" Then
                        If DeviceActivationCode = ActualDeviceActivationCode Then
                            CheckDeviceactivationCodeStatus = True
                        End If
                    Else
                        CheckDeviceactivationCodeStatus = True
                    End If
                End If


                If Connect = True Then
                    AddDeviceStatus(CInt(DeviceId), "online")
                    If CheckDeviceactivationCodeStatus = True Then
                        Application.DoEvents()
                        ' The device clock is set, data refreshed, and the control disconnected
                        ' and disposed only on this path. The failure and offline paths leave the
                        ' control undisposed.
                        eDataTransfer1SyncDateTime(RowIndex).SetDeviceTime(1)
                        'Refresh Data Transfer
                        eDataTransfer1SyncDateTime(RowIndex).RefreshData(1)
                        eDataTransfer1SyncDateTime(RowIndex).Disconnect()
                        eDataTransfer1SyncDateTime(RowIndex).Dispose()
                    Else
                        ' Written after the "online" row above, so a connected device failing
                        ' activation records two status entries.
                        AddDeviceStatus(CInt(DeviceId), "W Device Error , Failed to Connect device.")
                    End If
                    Application.DoEvents()
                Else
                    AddDeviceStatus(CInt(DeviceId), "offline")

                End If

            Catch ex As Exception
                Application.DoEvents()
            End Try
            RowIndex = RowIndex + 1
        End While
        Return True
    End Function


    ''' <summary>
    ''' The library reports problems through the ErrorObj, which is created here and not read
    ''' afterwards.
    ''' </summary>
    Public Sub AddDeviceStatus(ByVal DeviceId As Integer, ByVal DeviceStatus As String)
        Dim objErrorObj As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        eTimeTrackLiteLibrary.Manage.DeviceManagement.AddDeviceStatus(DeviceId, DeviceStatus, objErrorObj)
    End Sub
    Public Sub UpdateSyncDateTimeFlag()
        ' Worker threads marshal onto the UI thread, because this writes a label and the
        ' configuration file.
        If Me.InvokeRequired Then
            Dim d As New MethodInvoker(AddressOf UpdateSyncDateTimeFlag)
            Me.Invoke(d)
        Else
            ' UpdateConfigFile refreshes the cached section, so the read on the next line returns
            ' the value just written. The label then holds "Last Run:" plus "yyyy-MM-dd HH:mm",
            ' the form SaveSettings parses back.
            Me.UpdateConfigFile("LastSyncDeviceDateTimeDate", Now.ToString("yyyy-MM-dd HH:mm"))
            lnkSyncDateTime.Text = "Last Run:" & ConfigurationManager.AppSettings("LastSyncDeviceDateTimeDate")
            Application.DoEvents()
        End If
    End Sub
    Private Sub lnkSyncDateTime_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSyncDateTime.LinkClicked
        Dim objDatePicker As New frmDatePicker()
        objDatePicker.Location = MousePosition
        objDatePicker.mTargetlnkLabel = lnkSyncDateTime
        ' The hour and minute items are unpadded Integers from LoadHour and LoadMinute, so 7 and 5
        ' give "7:5". This throws if either combo has nothing selected.
        objDatePicker.HourMinuteValue = drp_SyncDateTimeHour.SelectedItem.ToString() & ":" & drp_SyncDateTimeMinute.SelectedItem.ToString()
        objDatePicker.ShowDialog()
        ' Persists whatever date the picker wrote into the label, along with all other scheduler
        ' controls.
        SaveSettings()
    End Sub
    Public Sub UpdateExportDeviceLogsFlag()
        If Me.InvokeRequired Then
            Dim d As New MethodInvoker(AddressOf UpdateExportDeviceLogsFlag)
            Me.Invoke(d)
        Else
            Me.UpdateConfigFile("LastExportedDeviceLogsDataDate", Now.ToString("yyyy-MM-dd HH:mm"))
            lnkExportDeviceLogs.Text = "Last Run:" & ConfigurationManager.AppSettings("LastExportedDeviceLogsDataDate")

        End If

        ' Runs on both branches. From a worker thread it is set once inside the UI-thread call and
        ' again here after Invoke returns.
        UploadLogsrunningTest1 = False

    End Sub
    Private Sub ExportAttLogs()
        Me.ExportAttLogsRunning = True
        Dim Success As Boolean
        ' UpdateExportAttLogsFlag reads AttLogsRunningCountTime to choose slot 2 or 3, so the
        ' counter can only be reset after that call.
        Success = SyncAttLogsExport()
        If Success Then
            Me.UpdateExportAttLogsFlag()
        End If
        Me.AttLogsRunningCountTime = 0
        Me.ExportAttLogsRunning = False
        Thread.CurrentThread.Abort()
    End Sub
    Public Sub UpdateExportAttLogsFlag()
        If Me.InvokeRequired Then
            Dim d As New MethodInvoker(AddressOf UpdateExportAttLogsFlag)
            Me.Invoke(d)
        Else
            Me.UpdateConfigFile("LastExportedAttendanceLogsDataDate", Now.ToString("yyyy-MM-dd HH:mm"))
            lnkExportAttLogs.Text = "Last Run:" & ConfigurationManager.AppSettings("LastExportedAttendanceLogsDataDate")
            ' The main last-run key is updated on every run. A count of 2 or 3 also stamps that
            ' slot's key and its shared field with the same time.
            If AttLogsRunningCountTime = 2 Then
                Me.UpdateConfigFile("LastExportedAttendanceLogsDataDate2", Now.ToString("yyyy-MM-dd HH:mm"))
                frmMain.LastExportedAttendanceLogsDataDate2 = "Last Run:" & ConfigurationManager.AppSettings("LastExportedAttendanceLogsDataDate2")
            ElseIf AttLogsRunningCountTime = 3 Then
                Me.UpdateConfigFile("LastExportedAttendanceLogsDataDate3", Now.ToString("yyyy-MM-dd HH:mm"))
                frmMain.LastExportedAttendanceLogsDataDate3 = "Last Run:" & ConfigurationManager.AppSettings("LastExportedAttendanceLogsDataDate3")
            End If
            Application.DoEvents()
        End If

    End Sub

    Public Function SyncAttLogsExport() As Boolean
        Dim FieldSeperator As String
        ' The key name is read with its existing spelling. An unrecognised code keeps the empty
        ' separator set just below, like "None".
        Dim FieldSeperartorCode As String = ConfigurationManager.AppSettings("FieldSeperartor")
        FieldSeperator = ""

        If FieldSeperartorCode = "None" Then
            FieldSeperator = ""
        ElseIf FieldSeperartorCode = "Comma" Then
            FieldSeperator = ","
        ElseIf FieldSeperartorCode = "Space" Then
            FieldSeperator = " "
        ElseIf FieldSeperartorCode = "TAB" Then
            FieldSeperator = vbTab
        End If

        Dim strAttendanceStartDate As String
        ' The run's slot picks the last-run text. Its first 10 characters are the "yyyy-MM-dd"
        ' date, and one day is subtracted, so a last run on day D re-exports from D-1 through
        ' today.
        If AttLogsRunningCountTime = 2 Then
            strAttendanceStartDate = DateAdd(DateInterval.Day, -1, CDate(Mid(frmMain.LastExportedAttendanceLogsDataDate2.Replace("Last Run:", ""), 1, 10))).ToString("yyyy-MM-dd")
        ElseIf AttLogsRunningCountTime = 3 Then
            strAttendanceStartDate = DateAdd(DateInterval.Day, -1, CDate(Mid(frmMain.LastExportedAttendanceLogsDataDate3.Replace("Last Run:", ""), 1, 10))).ToString("yyyy-MM-dd")
        Else
            strAttendanceStartDate = DateAdd(DateInterval.Day, -1, CDate(Mid(lnkExportAttLogs.Text.Replace("Last Run:", ""), 1, 10))).ToString("yyyy-MM-dd")
        End If

        Dim strAttendanceEndDate As String
        strAttendanceEndDate = Now.ToString("yyyy-MM-dd")

        'Get All Employee where EmployeeId>0
        Dim AlEmployee As New ArrayList
        Call eTimeTrackLiteLibrary.Manage.EmployeeManagement.GetEmployeeIdList(AlEmployee, ObjLoginUser.CompanyIdList, "EmployeeId>0", " asc")

        'Recalculate Employee Attendence from Last Export Attendence Sync Date
        Dim i As Integer = 0
        Dim objDataSet As DataSet = Nothing
        Dim FilterExpression As String = ""
        Dim msg As String = ""
        FilterExpression = GenerateFilterExpression1(ObjLoginUser.CompanyIdList)
        Dim objErrorObj As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        ' Existing attendance for the whole range is deleted before recalculation. If the delete
        ' reports an error, recalculation is skipped but the export below still runs on the
        ' current data.
        eTimeTrackLiteLibrary.Manage.CalculateAttendenceManagement.DeleteAttendanceLogByFilter(ObjLoginUser.CompanyIdList, FilterExpression, CDate(strAttendanceStartDate), CDate(strAttendanceEndDate), objErrorObj)
        If objErrorObj.Message <> "" Then
            MessageBox.Show("Error: " & objErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            While (i < AlEmployee.Count)
                msg = ""
                ' The returned message is not acted on, so a failure for one employee does not
                ' stop the others.
                msg = eTimeTrackLiteLibrary.Manage.CalculateAttendenceManagement.CalculateEmployeeAttendance(AlEmployee.Item(i), CDate(strAttendanceStartDate), CDate(strAttendanceEndDate), objDataSet, "EmployeeId>0", True, False)
                If msg <> "" Then
                End If
                Application.DoEvents()
                i = i + 1
            End While
        End If

        ' Local to this run and passed ByRef to the upload, so once the SAP folder is created it
        ' is not checked again on later days of the same run.
        Dim IsSubFolderInFTPSAP As Boolean = False
        Dim objdataError As New ErrorObj
        Dim objdataView As New DataView()

        Call eTimeTrackLiteLibrary.Manage.AttendenceManagement.GetEmployeeAttendenceDetails(strAttendanceStartDate, strAttendanceEndDate, objdataView, ObjLoginUser.CompanyIdList, "EmployeeId>0", ObjLoginUser.AccessInvisible, objdataError)
        If objdataError.Message <> "" Then
            MessageBox.Show(objdataError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf objdataView.Count > 0 Then
            Dim tmpDate As DateTime = strAttendanceStartDate
            ' Walks each day from start to end inclusive. A String end date is compared with a
            ' Date through implicit conversion.
            Do While tmpDate <= strAttendanceEndDate

                ' ToTable copies the full result once per day to filter it to that date. Days with
                ' no rows produce no files and no upload.
                Dim tmpDtView As New DataView(objdataView.ToTable(), "AttendanceDate =#" & tmpDate.ToString("yyyy-MM-dd") & "# ", "", DataViewRowState.CurrentRows)
                Dim ctr As Integer = 0

                If tmpDtView.Count > 0 Then
                    Dim tmpExportFilePath As Object
                    ' The file name is the directory, then prefix, then the date in the configured
                    ' FileNameFormat, then the extension. Each day gets its own file.
                    tmpExportFilePath = ConfigurationManager.AppSettings("AttendanceLogsDirectoryPath") & "\" & ConfigurationManager.AppSettings("prefixText") & tmpDate.ToString(ConfigurationManager.AppSettings("FileNameFormat")) & "." & ConfigurationManager.AppSettings("FileExtension")
                    Dim fsout1 As FileStream
                    Dim file1 As StreamWriter

                    If Not File.Exists(tmpExportFilePath) Then
                        fsout1 = New FileStream(tmpExportFilePath, FileMode.Append, FileAccess.Write)
                        file1 = New StreamWriter(fsout1)
                        file1.BaseStream.Seek(0, SeekOrigin.End)
                    Else
                        ' An existing file for the day is truncated, so rerunning a range rewrites
                        ' those days instead of appending duplicate rows.
                        fsout1 = New FileStream(tmpExportFilePath, FileMode.Truncate, FileAccess.Write)
                        file1 = New StreamWriter(fsout1)
                        file1.BaseStream.Seek(0, SeekOrigin.End)
                    End If

                    Dim tmpSAPExportFilePath As Object
                    Dim fsoutSAP As FileStream
                    Dim fileSAP As StreamWriter
                    tmpSAPExportFilePath = ConfigurationManager.AppSettings("AttendanceLogsDirectoryPath") & "\SAPExport\" & ConfigurationManager.AppSettings("prefixText") & tmpDate.ToString(ConfigurationManager.AppSettings("FileNameFormat")) & "." & ConfigurationManager.AppSettings("FileExtension")
                    ' The SAPExport subfolder is created on demand beside the main files.
                    If Not System.IO.Directory.Exists(ConfigurationManager.AppSettings("AttendanceLogsDirectoryPath") & "\SAPExport") Then
                        System.IO.Directory.CreateDirectory(ConfigurationManager.AppSettings("AttendanceLogsDirectoryPath") & "\SAPExport")
                    End If

                    If Not File.Exists(tmpSAPExportFilePath) Then
                        fsoutSAP = New FileStream(tmpSAPExportFilePath, FileMode.Append, FileAccess.Write)
                        fileSAP = New StreamWriter(fsoutSAP)
                        fileSAP.BaseStream.Seek(0, SeekOrigin.End)
                        ' The header row is written only when the SAP file is created here. A
                        ' truncated existing file gets none.
                        fileSAP.WriteLine("PS NO." & "," & "DATE" & "," & "TIME" & "," & "TERMINAL ID" & "," & "P10/P20")
                    Else
                        fsoutSAP = New FileStream(tmpSAPExportFilePath, FileMode.Truncate, FileAccess.Write)
                        fileSAP = New StreamWriter(fsoutSAP)
                        fileSAP.BaseStream.Seek(0, SeekOrigin.End)
                    End If


                    While (ctr < tmpDtView.Count())
                        Dim str As String = ""
                        Dim strPunchInTime As String = ""
                        Dim strPunchOutTime As String = ""
                        ' A time whose date part is 1900-01-01 counts as no punch and leaves that
                        ' field empty in the main file.
                        If CDate(tmpDtView(ctr)("Intime")).ToString("yyyy-MM-dd") <> "1900-01-01" Then
                            strPunchInTime = CDate(tmpDtView(ctr)("Intime")).ToString("HH:mm:ss")
                        End If
                        If CDate(tmpDtView(ctr)("OutTime")).ToString("yyyy-MM-dd") <> "1900-01-01" Then
                            strPunchOutTime = CDate(tmpDtView(ctr)("OutTime")).ToString("HH:mm:ss")
                        End If
                        ' One main-file line per attendance row: employee code, date as
                        ' "dd-MMM-yyyy", in time, out time, joined by the configured separator.
                        str = tmpDtView(ctr)("EmployeeCode") & FieldSeperator & CDate(tmpDtView(ctr)("AttendanceDate")).ToString("dd-MMM-yyyy") & FieldSeperator & strPunchInTime & FieldSeperator & strPunchOutTime
                        file1.WriteLine(str)

                        ' Each real punch becomes its own SAP line, tagged P10 for the in punch
                        ' and P20 for the out punch, with the punch's device id.
                        If CDate(tmpDtView(ctr)("InTime")).ToString("yyyyMMdd") <> "19000101" Then
                            str = tmpDtView(ctr)("EmployeeCode") & FieldSeperator & CDate(tmpDtView(ctr)("InTime")).ToString("yyyyMMdd") & FieldSeperator & CDate(tmpDtView(ctr)("InTime")).ToString("HH:mm:ss") & FieldSeperator & tmpDtView(ctr)("InDeviceId").ToString() & FieldSeperator & "P10"
                            fileSAP.WriteLine(str)
                        End If

                        If CDate(tmpDtView(ctr)("OutTime")).ToString("yyyyMMdd") <> "19000101" Then
                            str = tmpDtView(ctr)("EmployeeCode") & FieldSeperator & CDate(tmpDtView(ctr)("OutTime")).ToString("yyyyMMdd") & FieldSeperator & CDate(tmpDtView(ctr)("OutTime")).ToString("HH:mm:ss") & FieldSeperator & tmpDtView(ctr)("OutDeviceId").ToString() & FieldSeperator & "P20"
                            fileSAP.WriteLine(str)
                        End If
                        ctr = ctr + 1
                    End While

                    ' Both files are closed before uploading, so their buffered lines are flushed
                    ' to disk first.
                    fileSAP.Close()
                    fsoutSAP.Close()
                    file1.Close()
                    fsout1.Close()

                    ' After one failed upload, the flag stays set and later days are still written
                    ' locally but no longer uploaded.
                    If Not IsErrorOccuredFTPAttLogs Then
                        UploadAttLogsFileOnFTPServer(tmpExportFilePath, tmpSAPExportFilePath, IsSubFolderInFTPSAP)
                    End If
                End If

                tmpDate = DateAdd(DateInterval.Day, 1, tmpDate)
            Loop
        End If

        ' Returns True whenever it completes. Errors are shown in message boxes instead of being
        ' returned, so the caller still stamps the last-run date.
        Return True
    End Function

    Public Sub UploadAttLogsFileOnFTPServer(ByVal SourceFileName As String, ByVal SourceSAPFileName As String, ByRef IsSubFolderInFTP As Boolean)
        Try
            ' The IsFTPUpload setting string is converted implicitly to Boolean. A value that does
            ' not convert throws into the Catch below.
            If ConfigurationManager.AppSettings("IsFTPUpload") Then
                Dim wc As New WebClient
                Dim FileToUpload As New FileInfo(SourceFileName)
                Dim SAPFileToUpload As New FileInfo(SourceSAPFileName)
                Dim FtpServer As String = ConfigurationManager.AppSettings("FtpServer")
                Dim FtpUserName As String = ConfigurationManager.AppSettings("FtpUserName")
                Dim FtpPassword As String = ConfigurationManager.AppSettings("FtpPassword")
                wc.Credentials = New NetworkCredential(FtpUserName, FtpPassword)

                Dim IsProxyServerEnable As Boolean = CBool(ConfigurationManager.AppSettings("IsProxyServerEnable"))

                If IsProxyServerEnable Then
                    Dim ProxyServer As String = "http://" & ConfigurationManager.AppSettings("ProxyServer")
                    Dim ProxyUserName As String = ConfigurationManager.AppSettings("ProxyUserName")
                    Dim ProxyPassword As String = ConfigurationManager.AppSettings("ProxyPassword")
                    Dim proxy As New WebProxy()
                    proxy.Address = New Uri(ProxyServer)
                    proxy.Credentials = New NetworkCredential(ProxyUserName, ProxyPassword)
                    wc.Proxy = proxy
                End If

                Dim FtpPath As String = ConfigurationManager.AppSettings("FtpAttLogsDirectory")
                Dim FtpSAPPath As String = ConfigurationManager.AppSettings("FtpAttLogsDirectory") & "/SAP"

                Dim UploadPath As String = "ftp://" & FtpServer & "/" & FtpPath & "/" & FileToUpload.Name
                Dim UploadSAPPath As String = "ftp://" & FtpServer & "/" & FtpSAPPath & "/" & SAPFileToUpload.Name
                ' The main file is uploaded first. A later failure in the SAP steps leaves it on
                ' the server while the error flag is set.
                wc.UploadFile(UploadPath, SourceFileName)

                If IsSubFolderInFTP = False Then
                    Dim request As FtpWebRequest
                    Try
                        'is dir exists
                        request = CType(WebRequest.Create("ftp://" & FtpServer & "/" & FtpSAPPath), FtpWebRequest)
                        request.Credentials = New NetworkCredential(FtpUserName, FtpPassword)
                        ' A SIZE request on the folder path serves as an existence test. Any
                        ' WebException is taken to mean the folder is missing.
                        request.Method = "SIZE"
                        Dim response As FtpWebResponse = CType(request.GetResponse, FtpWebResponse)
                    Catch ex As WebException
                        'dir does NOT exists - create it
                        request = CType(WebRequest.Create("ftp://" & FtpServer & "/" & FtpSAPPath), FtpWebRequest)
                        request.Credentials = New NetworkCredential(FtpUserName, FtpPassword)
                        request.Method = "MKD"
                        Dim response As FtpWebResponse = CType(request.GetResponse, FtpWebResponse)
                        Using response
                            ' Only a successful MKD sets the ByRef flag. When SIZE succeeds, the
                            ' flag stays False and the check repeats on the next file.
                            IsSubFolderInFTP = True
                        End Using
                    End Try
                End If
                wc.UploadFile(UploadSAPPath, SourceSAPFileName)

            End If
        Catch ex As Exception
            ' Sets the shared flag that SyncAttLogsExport checks, stopping uploads for the rest of
            ' the run.
            IsErrorOccuredFTPAttLogs = True
            MessageBox.Show(ex.ToString, "FTP Operation failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub SendLateEarlyEmailNotification()
        Me.SendLateEarlyEmailNotificationRunning = True
        If SyncSendLateEarlyEmail() Then
            Me.UpdateSendLateEarlyEmailFlag()
        End If
        Me.SendLateEarlyEmailNotificationRunning = False
        Thread.CurrentThread.Abort()
    End Sub
    Public Sub UpdateSendLateEarlyEmailFlag()
        If Me.InvokeRequired Then
            Dim d As New MethodInvoker(AddressOf UpdateSendLateEarlyEmailFlag)
            Me.Invoke(d)
        Else
            Me.UpdateConfigFile("LastSentLateEarlyEamilDate", Now.ToString("yyyy-MM-dd HH:mm"))
            lnkSendLateEarlyEmail.Text = "Last Run:" & ConfigurationManager.AppSettings("LastSentLateEarlyEamilDate")
            Application.DoEvents()
        End If
    End Sub
    Public Function SyncSendLateEarlyEmail() As Boolean
        Dim strAttendanceStartDate As String
        ' Unlike the attendance export, the start date is one day after the last-run date.
        strAttendanceStartDate = DateAdd(DateInterval.Day, 1, CDate(Mid(lnkSendLateEarlyEmail.Text.Replace("Last Run:", ""), 1, 10))).ToString("yyyy-MM-dd")
        Return SendNotification(False, strAttendanceStartDate)
    End Function
    Private Sub SendEmployeeLateEarlyEmailNotification()
        ' The running flag is set before the work and cleared afterwards. The last-run date is
        ' updated only when the send reports success.
        Me.SendEmployeeLateEarlyEmailNotificationRunning = True
        If SyncEmployeeSendLateEarlyEmail() Then
            Me.UpdateEmployeeSendLateEarlyEmailFlag()
        End If
        Me.SendEmployeeLateEarlyEmailNotificationRunning = False
        Thread.CurrentThread.Abort()
    End Sub

End Class
