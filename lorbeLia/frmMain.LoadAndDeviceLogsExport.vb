' Prepares the main form and exports attendance logs for the current month. On load it sets the
' format combo boxes, loads scheduler details and can start the export on its own. The export
' thread runs ExportDeviceLogs, which calls SyncDeviceLogsExport. That method first downloads logs
' from the devices (CreateDevice, then UploadLogs), then reads the database from the first of the
' month to today. It writes one ddMMyyyy.txt file per day and, if enabled, sends each file over
' FTP. The shared state is the eDataTransfer1 control array with its counter, the objDataView
' field and IsErrorOccuredFTPDeviceLogs.
Imports System.Data.OleDb
Imports System.IO
Imports System.Configuration
Imports System.Threading
Imports System.Timers
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Device
Imports eTimeTrackLiteLibrary.Log
Imports eTimeTrackLiteLibrary.Utilities
Imports eTimeTrackLiteLibrary.ScheduleAction
Imports System.Math
Imports System.Net

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Variable Declaration"


#Region "Modified Sync Device Logs"

    Private Shared ExportDeviceLock As New Object


    Private Shared ExportSyncUserInfoLock As New Object


    Private Shared ExportSyncDateTimeLock As New Object


#End Region
#End Region

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ComboBox1.SelectedItem = "Standard Format"

        ComboBox2.SelectedItem = "Standard Format"

        ComboBox3.SelectedItem = "Standard Format"

        ComboBox5.SelectedItem = "Standard Format"

        ComboBox4.SelectedItem = "Standard Format"

        ComboBox8.SelectedItem = "Standard Format"

        ComboBox6.SelectedItem = "Standard Format"

        ComboBox7.SelectedItem = "Standard Format"

        tmrMain.Enabled = False
        ' IsPageLoaded stays False while LoadSchedulerDetails runs and becomes True only after it
        ' returns.
        IsPageLoaded = False

        LoadSchedulerDetails()
        IsPageLoaded = True

        UploadLogsrunningTest1 = False


        '////////////////////////  Auto Start  Feature   /////////////////////////////////////////////
        Chk_AutoStart.Checked = CBool(ConfigurationManager.AppSettings("AutoStart"))
        If Chk_AutoStart.Checked = True Then
            ' Runs the Start button handler directly, passing the load event's sender and
            ' arguments.
            btnStart_Click(sender, e)
        End If

    End Sub

    '   Sync Device LOGS in txt file from DB and save ddmmyyyy.txt files format
    '   Integrate Sync Device Logs Export Code for Thread in Scheduler
    Private Sub ExportDeviceLogs()
        ' SyncDeviceLogsExport returns True on every path that returns, including the early exits
        ' after a message box, so the flag update runs whenever no exception escapes.
        If SyncDeviceLogsExport() = True Then
            UpdateExportDeviceLogsFlag()
        End If
        UploadLogsrunning = False
        AttLogsRunningCountTime = 0
        ' Abort raises ThreadAbortException in the running thread, so it must come after the flag
        ' resets or they would never run.
        System.Threading.Thread.CurrentThread.Abort()


    End Sub

    Public Function SyncDeviceLogsExport() As Boolean

        Dim logFromDate As String
        Dim logToDate As String
        'Download All the Device Logs
        StartDownloadLogs()

        ' This string is not zero-padded; month 3 gives a value ending in "-3-1". CDate parses it
        ' later as the first of the month.
        logFromDate = (Now.Year & "-" & Now().Month & "-" & "1")

        logToDate = Now.ToString("yyyy-MM-dd")
        'Get all the records from the table.
        Dim objDataView As New DataView
        Dim objError As New ErrorObj

        ' Trim turns a missing key into an empty string, so a missing path and a blank path both
        ' show the message and stop the export.
        If (Trim(ConfigurationManager.AppSettings("DeviceLogsDirectoryPath")) = "") Then
            MessageBox.Show("Please Specify Target Directory Path", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return True
        End If
        '  Check Logs Entries By Date 
        ManualEntryManagement.GetDeviceLogEntryDetailsByFromAndTodate(objDataView, logFromDate, logToDate, objError)

        If (objError.Message <> "") Then
            MessageBox.Show(objError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        End If

        Dim iDeviceLogs As Integer = 0
        If objDataView.Count > 0 Then
            Dim ilogDay As Date = CDate(logFromDate)
            ' Steps through every day from the first of the month to today, inclusive; days with
            ' no matching rows create no file.
            While ilogDay <= CDate(logToDate)
                Dim Dt As DataTable = objDataView.ToTable
                ' The filter keeps rows from midnight to 23:59:59 of the current day, sorted by
                ' time, over a fresh copy of the query result.
                Dim objLogDayView As New DataView(Dt, "logDate >=#" & ilogDay.ToString("yyyy-MM-dd") & " 00:00# and logDate <= #" & ilogDay.ToString("yyyy-MM-dd") & " 23:59:59#", "logDate asc", DataViewRowState.CurrentRows)
                iDeviceLogs = 0

                If objLogDayView.Count > 0 Then
                    Dim strFileName As Object = ConfigurationManager.AppSettings("DeviceLogsDirectoryPath") & "\" & ilogDay.ToString("ddMMyyyy") & ".txt"
                    Dim oMyFileStream As FileStream
                    Dim oWriter As StreamWriter
                    ' Truncate empties an existing file so the day is rewritten rather than
                    ' appended twice; Append creates a missing one. In both cases the seek leaves
                    ' the writer at position 0.
                    If File.Exists(strFileName) = True Then
                        oMyFileStream = New FileStream(strFileName, FileMode.Truncate, FileAccess.Write)
                        oWriter = New StreamWriter(oMyFileStream)
                        oWriter.BaseStream.Seek(0, SeekOrigin.End)
                    Else
                        oMyFileStream = New FileStream(strFileName, FileMode.Append, FileAccess.Write)
                        oWriter = New StreamWriter(oMyFileStream)
                        oWriter.BaseStream.Seek(0, SeekOrigin.End)
                    End If

                    Try
                    For iDeviceLogs = 0 To objLogDayView.Count - 1

                        Dim bindLine As String
                        Dim Punch As Integer = 0
                        ' "in" maps to punch 1, "out" to 2 and any other value stays 0.
                        If CStr(objLogDayView(iDeviceLogs)("Direction")) = "in" Then
                            Punch = 1
                        ElseIf CStr(objLogDayView(iDeviceLogs)("Direction")) = "out" Then
                            Punch = 2
                        End If
                        ' Each line reads UserId, timestamp, punch, WorkCode; user 105 punching in
                        ' with work code 0 gives "105,<yyyy-MM-dd> 08:30:00,1,0".
                        bindLine = CStr(objLogDayView(iDeviceLogs)("UserId")) & "," & CDate(objLogDayView(iDeviceLogs)("LogDate")).ToString("yyyy-MM-dd HH:mm:ss") & "," & Punch & "," & CStr(objLogDayView(iDeviceLogs)("WorkCode"))
                        oWriter.WriteLine(bindLine)
                    Next
                    Finally
                        ' Closes the writer and stream even if a row fails conversion, so the file
                        ' is not left locked.
                        oWriter.Close()
                        oMyFileStream.Close()
                    End Try

                    'Upload  these files on remote server using ftp
                    If IsErrorOccuredFTPDeviceLogs = False Then
                        ' After the first FTP failure the flag skips uploads for the remaining
                        ' days; nothing here resets it.
                        UploadDeviceLogsFileOnFTPServer(strFileName)
                    End If

                End If
                ilogDay = DateAdd(DateInterval.Day, 1, ilogDay)
            End While
        End If

        Return True
    End Function

    Public Sub UploadDeviceLogsFileOnFTPServer(ByVal SourceFileName As String)
        'Checked Ftp Upload attribute is true or false
        ' Get the object used to communicate with the server.
        Dim sFTPFileName As String
        ' When IsFTPUpload is not True, the file stays only in the local directory.
        If CBool(ConfigurationManager.AppSettings("IsFTPUpload")) = True Then
            Try

                Dim request As New WebClient()
                Dim oFileInfo As New FileInfo(SourceFileName)
                Dim strFtpServer As String = ConfigurationManager.AppSettings("FtpServer")
                Dim strFtpUserName As String = ConfigurationManager.AppSettings("FtpUserName")
                Dim strFtpPassword As String = ConfigurationManager.AppSettings("FtpPassword")
                request.Credentials = New NetworkCredential(strFtpUserName, strFtpPassword)
                Dim IsProxyServerEnable As Boolean = CBool(ConfigurationManager.AppSettings("IsProxyServerEnable"))

                If (IsProxyServerEnable = True) Then
                    Dim ProxyServer As String = ConfigurationManager.AppSettings("ProxyServer")
                    Dim ProxyUserName As String = ConfigurationManager.AppSettings("ProxyUserName")
                    Dim ProxyPassword As String = ConfigurationManager.AppSettings("ProxyPassword")

                    ' If Proxy Server Enable = YES Then
                    Dim proxy As New WebProxy
                    ' The Uri constructor needs an absolute address, so ProxyServer must include
                    ' its scheme.
                    proxy.Address = New Uri(ProxyServer)
                    proxy.Credentials = New NetworkCredential(ProxyUserName, ProxyPassword)
                    request.Proxy = proxy
                End If

                Dim strRemotePath As String = ConfigurationManager.AppSettings("FtpDeviceLogsDirectory")
                ' The remote path combines server, configured directory and the local ddMMyyyy.txt
                ' name.
                sFTPFileName = "ftp://" & strFtpServer + "/" + strRemotePath + "/" + oFileInfo.Name
                Dim localFile As String = SourceFileName
                ' UploadFile blocks the export thread until the transfer finishes or throws.
                request.UploadFile(sFTPFileName, localFile)

            Catch ex As Exception
                ' Shows the inner exception's full text when there is one, since it usually holds
                ' the underlying FTP or network error.
                IsErrorOccuredFTPDeviceLogs = True
                If ex.InnerException IsNot Nothing Then
                    MessageBox.Show(ex.InnerException.ToString, "FTP Operation failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show(ex.Message, "FTP Operation failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End Try
        End If 'Main "IsFTPUpload" If condition
    End Sub

    Private Sub StartDownloadLogs()
        StartDownloading()
    End Sub


    Public Sub StartDownloading()
        CreateDevice()
        ' eDataTransfer1 remains Nothing when CreateDevice found no device rows, so no download is
        ' attempted.
        If Not eDataTransfer1 Is Nothing Then
            UploadLogs()
        End If
    End Sub


    Public Sub CreateDevice()
        ' This method creates and adds controls, so it must run on the UI thread; Invoke re-runs
        ' it there synchronously when called from the export thread.
        If (Me.InvokeRequired) Then
            Me.Invoke(New MethodInvoker(AddressOf CreateDevice))
        Else
            ' Resetting the counter to -1 makes the first ReDim in the loop produce index 0.
            eDataTransfer1 = Nothing
            eDatatransferNumber = -1
            Dim ObjError As New ErrorObj
            objDataView = New DataView
            DeviceManagement.GetDeviceDetails(objDataView, ObjError, "", "")
            Dim count As Integer
            Dim objDt As New DataTable
            objDt = objDataView.ToTable()
            Try
                ' Select(...)(0) throws when there is no "Mobile" device; the empty Catch then
                ' keeps the full device list. Only the first matching row is removed.
                Dim row As DataRow = objDt.Select("DeviceSName='Mobile'")(0)
                Dim index As Integer = objDt.Rows.IndexOf(row)
                If (index >= 0) Then
                    objDt.Rows.RemoveAt(index)
                End If
                objDataView = New DataView
                objDataView = objDt.DefaultView
            Catch ex As Exception
            End Try
            ' One control is created per remaining device row, growing the array by one each time.
            ' Three rows give indices 0 to 2, and AccessibleName holds the row index.
            For count = 0 To objDataView.Table.Rows.Count - 1
                eDatatransferNumber = eDatatransferNumber + 1
                ReDim Preserve eDataTransfer1(eDatatransferNumber)
                eDataTransfer1(eDatatransferNumber) = New Axzkemkeeper.AxCZKEM
                eDataTransfer1(eDatatransferNumber).AccessibleName = count
                eDataTransfer1(eDatatransferNumber).CreateControl()
                ' The control is created before it is added to the form's Controls collection.
                Me.Controls.Add(eDataTransfer1(eDatatransferNumber))
            Next
        End If
    End Sub

End Class
