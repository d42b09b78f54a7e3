Imports eTimeTrackLiteLibrary
Imports System.Data.SqlClient
Imports System.Data
Imports eTimeTrackLiteLibrary.DBUtility
Imports zkemkeeper
Imports System.Threading
Imports System.Data.OleDb
Imports System.Web
Imports System.Net
Imports System.Net.Mail

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Processes every control in eDataTransfer1 by index and takes the connection details from the
    ''' row at the same index of objDataView.Table, so both must stay in the same order. Each device
    ''' is connected, checked for activation, and has its general log records read. Records later
    ''' than the device's last download date are stored, and then the matching attendance photo is
    ''' fetched from the device and saved when present.
    ''' </summary>
    Sub UploadLogs()
        Dim idwYear, idwMonth, idwDay, idwDummy, idwHour, idwMinute, idwSecond, idwWorkcode, IDwVerifymode, Idwdevice_id, idwAttDirection, ID, sdwEnrollNumber As Integer
        Dim iGLCount As Integer
        Dim bIsConnected As Boolean
        Dim DeviceIndex As Integer
        Dim bRealTime As Boolean = False
        Dim TFTDevice As Boolean
        Dim bContinue As Boolean = True
        Dim LastLogDownloadDate As String
        Dim LogieUser As ArrayList
        Dim ErrObj As Data.Common.ErrorObj

        Dim tempLogieUser As String


        Dim Updated As Integer = 0
        DeviceIndex = 0
        bIsConnected = False
        LogieUser = New ArrayList
        LastLogDownloadDate = "1900-01-01"

        tempLogieUser = ""

        ErrObj = New Data.Common.ErrorObj

        'READING LOGS ARE HERE
        While DeviceIndex < eDataTransfer1.Length

            ' AccessibleName is converted implicitly to Integer before the Try, so a non-numeric
            ' name throws out of this Sub rather than being reported as a device error.
            Dim devId As Integer = eDataTransfer1(DeviceIndex).AccessibleName
            Dim ipAddress As String = objDataView.Table.Rows(DeviceIndex).Item("IpAddress").ToString
            Dim ConnectionType As String = objDataView.Table.Rows(DeviceIndex).Item("ConnectionType").ToString
            Dim DeviceId As String = objDataView.Table.Rows(DeviceIndex).Item("DeviceId").ToString
            Dim DeviceActivationCode As String = objDataView.Table.Rows(DeviceIndex).Item("DeviceActivationCode").ToString
            Dim DeviceSName As String = objDataView.Table.Rows(DeviceIndex).Item("DeviceSName").ToString
            Dim SerialNumber As String = objDataView.Table.Rows(DeviceIndex).Item("SerialNumber").ToString

            Try
                ' Only the exact text "Tcp/IP" selects a network connection on port 4370; any
                ' other value uses USB.
                If ConnectionType = "Tcp/IP" Then
                    bIsConnected = CType(eDataTransfer1.GetValue(DeviceIndex), Axzkemkeeper.AxCZKEM).Connect_Net(ipAddress, 4370)
                    Dim ProductCode As String = ""
                    ' The product code is read even after a failed Connect_Net. The skip test
                    ' below then does not fire, and the device is reported offline.
                    CType(eDataTransfer1.GetValue(DeviceIndex), Axzkemkeeper.AxCZKEM).GetProductCode(1, ProductCode)
                    ' A connected device whose trimmed product code differs from the literal "x
                    ' 2008" is disconnected and skipped with no status entry. The index is
                    ' advanced here because Continue While bypasses the increment at the loop's
                    ' end.
                    If bIsConnected = True And Trim(ProductCode) <> "x 2008" Then
                        CType(eDataTransfer1.GetValue(DeviceIndex), Axzkemkeeper.AxCZKEM).Disconnect()
                        bIsConnected = False
                        DeviceIndex = DeviceIndex + 1
                        Continue While
                    End If
                    CType(eDataTransfer1.GetValue(DeviceIndex), Axzkemkeeper.AxCZKEM).RegEvent(1, 32767)
                Else
                    bIsConnected = CType(eDataTransfer1.GetValue(DeviceIndex), Axzkemkeeper.AxCZKEM).Connect_USB(1)
                End If

                ' Lets the form process pending window messages between blocking device calls.
                Application.DoEvents()
                ' Status starts True and is set to False only once a connection exists, so only
                ' connected devices go through the activation check.
                Dim Status As Boolean = True
                Dim strSerialNumber As String = ""
                Dim originalActivationKey As String = ("")
                If bIsConnected Then

                    'CHECK FOR DEVICE VERIFICATION BY CHECKING ACTIVATION CODE STORED IN DB
                    Dim ObjError As New Data.Common.ErrorObj
                    Dim serialNo As String = ""
                    Status = False
                    Dim res As String = ""
                    CType(eDataTransfer1.GetValue(DeviceIndex), Axzkemkeeper.AxCZKEM).GetSerialNumber(1, serialNo)
                    Dim MetaDatasourceTable As New DataTable("SourceTableName")
                    Call Manage.DeviceManagement.CreateMetaDatatableForDeviceActivationService(MetaDatasourceTable, serialNo, Main.ObjMasterSettings)
                    Call Manage.DeviceManagement.GetActualDeviceActivationCode(serialNo, originalActivationKey)
                    'THROW WARNING FOR ALREADY EXISTS IN DB OR INFO FOR INVALID KEY OR ERROR OCCURED WHILE CONNECTING TO WEB SERVICE

                    If DeviceActivationCode <> originalActivationKey Then
                        Try
                            Dim obj As New DeviceActivationReference.DeviceActivationCodeWebService
                            eTimeTrackLiteLibrary.Utilities.CommonFunctions.RefreshAppSettings()
                            obj.Timeout = 10000
                            res = obj.CheckForDeviceActivationCode(MetaDatasourceTable, DeviceActivationCode)
                            If DeviceActivationCode <> "" Then
                                ' The row's code is saved for this device id whenever it is
                                ' non-empty, regardless of the service's answer.
                                Manage.DeviceManagement.UpdateDeviceActivationCodeByDeviceId(DeviceId, DeviceActivationCode, ObjError)
                            End If
                        Catch ex As Exception
                            ' A timeout or other failure, including in the settings refresh, is
                            ' treated as an empty answer, which marks the device valid below.
                            res = ""
                        End Try
                    Else
                        res = "Already exists in DB"
                    End If

                    If res <> "" Then
                        If DeviceActivationCode = originalActivationKey Then
                            Status = True
                        End If
                    Else
                        Status = True
                    End If
                End If

                If Not bIsConnected Then
                    AddDeviceStatus(DeviceId, "offline")
                Else
                    AddDeviceStatus(DeviceId, "online")
                    If Status = True Then                          'TRUE IF DEVICE IS VALID & ACTIVE

                        ' If this status query returns False, no logs are read and no error is
                        ' reported; the device is just disconnected below.
                        If CType(eDataTransfer1.GetValue(DeviceIndex), Axzkemkeeper.AxCZKEM).GetDeviceStatus(1, 6, iGLCount) = True Then
                            Dim bLog As Boolean = False

                            bLog = CType(eDataTransfer1.GetValue(DeviceIndex), Axzkemkeeper.AxCZKEM).ReadAllGLogData(1)
                            CType(eDataTransfer1.GetValue(DeviceIndex), Axzkemkeeper.AxCZKEM).RegEvent(1, 32767)
                            If bLog = True Then
                                Dim DeviceLogUser As String = ""
                                Dim bContinue1 As Boolean = True
                                Dim iCount As Integer = 0
                                Dim LastDeviceLogDate As String = "1900-01-01"
                                TFTDevice = CType(eDataTransfer1.GetValue(DeviceIndex), Axzkemkeeper.AxCZKEM).IsTFTMachine(1)

                                ' If this call leaves LastDeviceLogDate at "1900-01-01", every
                                ' record read passes the date filter below.
                                Call Manage.DeviceManagement.GetLastLogDownloadDate(objDataView.Table.Rows(DeviceIndex).Item("DeviceId").ToString, LastDeviceLogDate, ErrObj)


                                Dim asc = 0
                                ' Reading stops when a call returns False or throws. The Catch
                                ' reports the error and sets the flag False, and Continue While
                                ' then ends the loop.
                                While bContinue1
                                    'READING LOGS
                                    Console.WriteLine(asc)
                                    asc = asc + 1
                                    Try
                                        If TFTDevice Then
                                            ' The user number lands in sdwEnrollNumber and the
                                            ' fourth reported value in IDwVerifymode.
                                            ' IDwVerifymode is later used as the punch direction.
                                            bContinue1 = CType(eDataTransfer1.GetValue(DeviceIndex), Axzkemkeeper.AxCZKEM).SSR_GetGeneralLogData(1, sdwEnrollNumber, ID, IDwVerifymode, idwYear, idwMonth, idwDay, idwHour, idwMinute, idwSecond, idwWorkcode)

                                            ' The parts are not zero padded, so a minute of 3
                                            ' appears as "3". CDate below parses this loose text,
                                            ' and ToString re-emits it as "yyyy-MM-dd HH:mm:ss"
                                            ' with "03".
                                            DeviceLogUser = idwYear & "-" & idwMonth & "-" & idwDay & " " & idwHour & ":" & idwMinute & ":" & idwSecond
                                        Else
                                            bContinue1 = CType(eDataTransfer1.GetValue(DeviceIndex), Axzkemkeeper.AxCZKEM).GetGeneralExtLogData(1, sdwEnrollNumber, ID, IDwVerifymode, idwYear, idwMonth, idwDay, idwHour, idwMinute, idwSecond, idwWorkcode, idwDummy)
                                            DeviceLogUser = idwYear & "-" & idwMonth & "-" & idwDay & " " & idwHour & ":" & idwMinute & ":" & idwSecond
                                        End If
                                    Catch ex As Exception
                                        iCount = iCount + 1
                                        bContinue1 = False
                                        AddDeviceStatus(DeviceId, "W Device Error , " & ex.Message)
                                        Continue While
                                    End Try

                                    ' Records with a user number of zero or less are skipped.
                                    If bContinue1 = True And sdwEnrollNumber > 0 Then

                                        Dim objDevicelogs As New Data.Master.DeviceLogs

                                        ErrObj = New Data.Common.ErrorObj
                                        Dim DateString As String = ""
                                        iCount = iCount + 1

                                        Try
                                            DateString = CDate(DeviceLogUser).ToString("yyyy-MM-dd HH:mm:ss")
                                            objDevicelogs.DeviceEmpCode = CStr(sdwEnrollNumber)
                                            objDevicelogs.LogDateInString = DateString
                                            'Get attendance log direction if not found
                                            If (IDwVerifymode < 0 Or IDwVerifymode > 3) Then
                                                Dim aDirection As String = ""
                                                Dim ObjError1 As New Data.Common.ErrorObj
                                                aDirection = eTimeTrackLiteLibrary.Manage.DeviceManagement.GetLastDirection(DateString, CStr(sdwEnrollNumber), ObjError1)
                                                If aDirection = "in" Then
                                                    IDwVerifymode = 1
                                                ElseIf aDirection = "out" Then
                                                    IDwVerifymode = 0
                                                End If
                                            End If
                                            objDevicelogs.PunchDirectionId = IDwVerifymode
                                            ' VB converts "0" for this comparison, so only zero
                                            ' maps to "in" and every other value maps to "out".
                                            If IDwVerifymode = "0" Then
                                                objDevicelogs.DeviceDirection = "in"
                                            Else
                                                objDevicelogs.DeviceDirection = "out"
                                            End If
                                            objDevicelogs.DownloadDate = Now.ToString("yyyy-MM-dd HH:mm")
                                            objDevicelogs.WorkCode = CStr(idwWorkcode)
                                            objDevicelogs.DeviceId = DeviceId
                                            ' Holds the time of the latest record read, whether or
                                            ' not it passes the filter below.
                                            LastLogDownloadDate = objDevicelogs.LogDateInString
                                            ' Only records strictly later than the stored last
                                            ' download date are saved, and only those go on to the
                                            ' photo step.
                                            If CDate(CDate(LastDeviceLogDate).ToString("yyyy-MM-dd HH:mm:ss")) < CDate(objDevicelogs.LogDateInString) Then
                                                ErrObj = New Data.Common.ErrorObj
                                                Manage.DeviceManagement.AddDeviceLogs(objDevicelogs, ErrObj)

                                                ''Add Code for getting Logged In User Id by Device eMployeecode and bin User Id for logged in user in global user object created.
                                                Dim ParEmployeeId As Integer = 0
                                                Dim pUserId As Integer

                                                Manage.EmployeeManagement.getEmployeeIdbyDeviceCode(objDevicelogs.DeviceEmpCode, Main.objLoginUser.UserId, pUserId, ErrObj, 0, "", ParEmployeeId)


                                                ' The photo step has its own Try with an empty
                                                ' Catch, so a failed connection or photo read
                                                ' neither stops the loop nor adds a status entry.
                                                Try
                                                    Dim objclass As New zkemkeeper.CZKEMClass
                                                    ' Opens a separate CZKEMClass connection to the same
                                                    ' address and port instead of using the control in
                                                    ' eDataTransfer1. It is closed by the Disconnect
                                                    ' below only if no exception occurs first.
                                                    objclass.Connect_Net(ipAddress, 4370)

                                                    ' The buffer holds 61440 bytes. Its first element is
                                                    ' passed by reference to GetPhotoByName, and the
                                                    ' returned length goes to iPhotoDataLength.
                                                    Dim bytPhotoData As Byte() = New Byte(61439) {}
                                                    Dim iPhotoDataLength As Integer = 0
                                                    Dim attImageName As String
                                                    Dim objParallelDatabaseDetail As New Data.Master.ParallelDatabaseDetails

                                                    ' For a record at 08:03:09 for user 42, the name
                                                    ' ends in "080309-42.jpg". FileName is set after
                                                    ' AddDeviceLogs, so it reaches only
                                                    ' UpdateAttendancePhoto.
                                                    attImageName = CDate(DateString).ToString("yyyyMMddHHmmss") + "-" + objDevicelogs.DeviceEmpCode + ".jpg"
                                                    objDevicelogs.FileName = attImageName
                                                    ' The photo is saved only when the device reports a
                                                    ' photo under that exact name, and a newly created
                                                    ' ParallelDatabaseDetails is passed with it.
                                                    If objclass.GetPhotoByName(1, attImageName, bytPhotoData(0), iPhotoDataLength) Then
                                                        Call eTimeTrackLiteLibrary.Manage.DeviceManagement.UpdateAttendancePhoto(objDevicelogs, bytPhotoData, objParallelDatabaseDetail, ErrObj)
                                                    End If


                                                    objclass.Disconnect()
                                                Catch ex As Exception

                                                End Try

                                            End If

                                        Catch ex As Exception
                                            ' A parse or storage failure for one record is
                                            ' reported, and the loop continues with the next
                                            ' record.
                                            AddDeviceStatus(DeviceId, "W Device Error , " & ex.Message)


                                        End Try


                                    End If
                                End While

                            End If

                        End If
                    Else
                        ' Reached when the activation check left Status False.
                        AddDeviceStatus(DeviceId, "W Device Error , Failed to Connect device.")
                    End If

                End If
                ' A handled device is disconnected and its control disposed before moving to the
                ' next index.
                CType(eDataTransfer1.GetValue(DeviceIndex), Axzkemkeeper.AxCZKEM).Disconnect()
                CType(eDataTransfer1.GetValue(DeviceIndex), Axzkemkeeper.AxCZKEM).Dispose()
            Catch ex As Exception
                AddDeviceStatus(DeviceId, "W Device Error , " & ex.Message)
                ' Disconnect is wrapped here so that its own failure cannot stop the loop; the
                ' control is not disposed on this path.
                Try
                    CType(eDataTransfer1.GetValue(DeviceIndex), Axzkemkeeper.AxCZKEM).Disconnect()
                Catch exDisconnect As Exception
                End Try
                Application.DoEvents()
            End Try


            DeviceIndex = DeviceIndex + 1


        End While

    End Sub

    ''' <summary>
    ''' Clears both FTP error flags and locks the panel, log-off, start and auto-start controls. It
    ''' then enables Stop and starts tmrMain.
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click

        IsErrorOccuredFTPAttLogs = False
        IsErrorOccuredFTPDeviceLogs = False
        Panel3.Enabled = False
        btnStop.Enabled = True
        btn_LogOff.Enabled = False
        btnStart.Enabled = False
        Chk_AutoStart.Enabled = False
        tmrMain.Enabled = True
        tmrMain.Start()
    End Sub


#Region "Code for form mimimised"

    ''' <summary>
    ''' Sends the form to the tray by minimising and hiding it, then shows NotfyIcon with its
    ''' balloon tip.
    ''' </summary>
    Private Sub btnMinimise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinimise.Click
        If WindowState <> FormWindowState.Minimized Then
            WindowState = FormWindowState.Minimized
            Me.Visible = False

            NotfyIcon.Visible = True
            NotfyIcon.ShowBalloonTip(0)
        End If
    End Sub

    ''' <summary>
    ''' Restores a minimised form at a fixed 853 by 403 size and hides the tray icon. Show and Focus
    ''' run even when the form was not minimised.
    ''' </summary>
    Private Sub NotfyIcon_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotfyIcon.MouseDoubleClick
        If WindowState = FormWindowState.Minimized Then
            Visible = True
            WindowState = FormWindowState.Normal

            Me.Width = 853
            Me.Height = 403
            Me.BringToFront()
            NotfyIcon.Visible = False
        End If
        Me.Show()
        Me.Focus()

    End Sub

#End Region
End Class
