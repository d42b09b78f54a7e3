Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Data.Master

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Decalaration"

    ''' <summary>
    ''' Walks every device control in eDataTransfer1 by index and reads each device's address,
    ''' connection type, id and activation code from the row at the same index of objDataView.Table,
    ''' so the two collections must stay in the same order. Each device is connected and checked for
    ''' activation. Its general log records are then read one by one, and those later than the
    ''' device's last download date are stored. Online, offline and error states go to
    ''' AddDeviceStatus.
    ''' </summary>
    Public Sub UploadLogs()

        Dim vnTMachineNumber, vidwWorkCode As Integer
        Dim vnMachineNumber As Integer, vidwYear, vidwMonth, vidwDay, vidwHour, vidwMinute, vidwSecond As Integer
        Dim vidwVerifyMode, vidwReserved As Integer
        Dim vIsUserExists As Boolean = False
        Dim vTotalDeviceLogsDataAdded As Integer
        Dim vnEmployeeId As Integer

        Dim vIsTFTMachine As Boolean
        Dim Isenabled As Boolean = True
        Dim vIndex As Integer = 0

        Dim Cnt As Integer = 0
        Dim Result As Boolean = False
        Dim arrList As New ArrayList
        Dim vDeviceID As Integer
        Dim vLastDeviceLogsDownloadDate As String = "1900-01-01"
        Dim vCompanyCode As String = ""
        Dim vErrorObj As New ErrorObj
        Dim DeviceSerialNumber As String
        While Cnt < eDataTransfer1.Length

            ' CInt runs before the Try, so an AccessibleName that is not numeric throws out of
            ' this Sub instead of being reported as a device error. The same holds for a missing
            ' row at index Cnt in the lookups below.
            Dim vTMachineNumber As Integer = CInt(eDataTransfer1(Cnt).AccessibleName)
            Dim vstrIpAdress As String = objDataView.Table.Rows(Cnt).Item("IpAddress").ToString
            Dim vstrConnectionType = objDataView.Table.Rows(Cnt).Item("ConnectionType").ToString
            Dim vstrDeviceId As String = objDataView.Table.Rows(Cnt).Item("DeviceId").ToString
            Dim vstrDevActCode As String = objDataView.Table.Rows(Cnt).Item("DeviceActivationCode").ToString

            Dim ActualknownDeviceActivationCode As String

            Try
                ' Only the exact text "Tcp/IP" selects a network connection on port 4370. Any
                ' other connection type value falls through to the USB branch.
                If vstrConnectionType = "Tcp/IP" Then
                    Result = eDataTransfer1(Cnt).Connect_Net(vstrIpAdress, 4370)

                    Dim ProductCode As String = ""
                    ' The product code is read even when Connect_Net failed. In that case Result
                    ' is False, the check below does not skip the device, and it is reported
                    ' offline further down.
                    eDataTransfer1(Cnt).GetProductCode(1, ProductCode)
                    ' A connected device whose trimmed product code differs from the literal "x
                    ' 2008" is disconnected and skipped with no status entry. Cnt is advanced here
                    ' because Continue While bypasses the increment at the end of the loop.
                    If Result = True And Trim(ProductCode) <> "x 2008" Then
                        eDataTransfer1(Cnt).Disconnect()
                        Result = False
                        Cnt = Cnt + 1
                        Continue While
                    End If

                    eDataTransfer1(Cnt).RegEvent(1, &H7FFF)
                Else
                    Result = eDataTransfer1(Cnt).Connect_USB(1)
                End If
                ' Lets the form process pending window messages between the blocking device calls.
                Application.DoEvents()
                ' DeviceActivated starts True and is reset to False only once a connection exists,
                ' so the activation check below runs only for connected devices.
                Dim DeviceActivated As Boolean = True
                DeviceSerialNumber = ""
                ActualknownDeviceActivationCode = ""
                If Result Then
                    Dim objErrorObj As New ErrorObj

                    DeviceSerialNumber = ""
                    DeviceActivated = False
                    Dim Company_Code As String = ""
                    eDataTransfer1(Cnt).GetSerialNumber(1, DeviceSerialNumber)
                    Dim objDatatable As DataTable = New DataTable("SourceTableName")
                    DeviceManagement.CreateMetaDatatableForDeviceActivationService(objDatatable, DeviceSerialNumber, ObjMasterSettings)
                    ' The code stored on the device row is compared with the code the database
                    ' holds for the serial number just read from the device.
                    DeviceManagement.GetActualDeviceActivationCode(DeviceSerialNumber, ActualknownDeviceActivationCode)

                    ' If the two codes are equal, Company_Code becomes "Already exists in DB" and
                    ' the device counts as activated. If they differ and the service returns
                    ' non-empty text, the device stays not activated. If they differ and the
                    ' service returns empty text or throws, the device counts as activated.
                    If vstrDevActCode <> ActualknownDeviceActivationCode Then
                        Try
                            Dim objService As New DeviceActivationReference.DeviceActivationCodeWebService
                            objService.Timeout = 10000
                            Company_Code = objService.CheckForDeviceActivationCode(objDatatable, vstrDevActCode)
                            If vstrDevActCode <> "" Then
                                ' The row's code is written for this device whenever it is
                                ' non-empty, whatever the service returned.
                                DeviceManagement.UpdateDeviceActivationCodeBySerialNumber(vstrDeviceId, vstrDevActCode, objErrorObj)
                            End If
                        Catch ex As Exception
                            ' A timeout or any other failure of the service call is treated as an
                            ' empty answer, which marks the device activated below.
                            Company_Code = ""
                        End Try

                    Else
                        Company_Code = "Already exists in DB"
                    End If

                    If Company_Code <> "" Then
                        If vstrDevActCode = ActualknownDeviceActivationCode Then
                            DeviceActivated = True
                        End If

                    Else
                        DeviceActivated = True
                    End If


                End If
                If Result = False Then
                    AddDeviceStatus(vstrDeviceId, "offline")
                Else
                    AddDeviceStatus(vstrDeviceId, "online")
                    If DeviceActivated Then
                        ' If this status query returns False, no logs are read and no error is
                        ' reported; the device is simply disconnected below.
                        If eDataTransfer1(Cnt).GetDeviceStatus(1, 6, vTotalDeviceLogsDataAdded) = True Then

                            Dim gLogResult As Boolean = False
                            gLogResult = eDataTransfer1(Cnt).ReadAllGLogData(1)
                            eDataTransfer1(Cnt).RegEvent(1, &H7FFF)
                            If gLogResult Then

                                Dim vInTime As String = ""
                                Dim DeviceLogbClear As Boolean = True
                                Dim DeviceLogexceptioncnt As Integer = 0
                                Dim vLastLogDownloadDate As String = "1900-01-01"
                                ' TFT devices are read with SSR_GetGeneralLogData and all others
                                ' with GetGeneralExtLogData. Both calls fill the same variables,
                                ' so the handling after the read is shared.
                                vIsTFTMachine = eDataTransfer1(Cnt).IsTFTMachine(1)
                                vDeviceID = CInt(objDataView.Table.Rows(Cnt)("DeviceId").ToString())
                                ' If this call leaves vLastLogDownloadDate at its "1900-01-01"
                                ' default, every record read passes the date filter below.
                                DeviceManagement.GetLastLogDownloadDate(vDeviceID, vLastLogDownloadDate, vErrorObj)
                                Dim DeviceTimer As Integer = 0

                                ' The loop ends when a read returns False or throws. An exception
                                ' sets the flag to False, and Continue While re-tests it, so the
                                ' loop exits without handling that record.
                                While DeviceLogbClear
                                    ' Writes the pass count to the console on each iteration.
                                    System.Console.WriteLine(DeviceTimer)
                                    DeviceTimer = DeviceTimer + 1
                                    Try
                                        If vIsTFTMachine Then
                                            DeviceLogbClear = eDataTransfer1(Cnt).SSR_GetGeneralLogData(1, vnTMachineNumber, vidwVerifyMode, vnMachineNumber, vidwYear, _
                                                                                vidwMonth, vidwDay, vidwHour, vidwMinute, vidwSecond, vidwWorkCode)
                                            ' The date parts are joined without zero padding, so a
                                            ' minute of 3 appears as "3". CDate below parses this
                                            ' loose text, and ToString rewrites it in the fixed
                                            ' "yyyy-MM-dd HH:mm:ss" form with "03".
                                            vInTime = vidwYear & "-" & vidwMonth & "-" & vidwDay & " " & vidwHour & ":" & vidwMinute & ":" & vidwSecond
                                        Else
                                            DeviceLogbClear = eDataTransfer1(Cnt).GetGeneralExtLogData(1, vnTMachineNumber, vidwVerifyMode, vnMachineNumber, vidwYear, _
                                                                            vidwMonth, vidwDay, vidwHour, vidwMinute, vidwSecond, vidwWorkCode, vidwReserved)
                                            vInTime = vidwYear & "-" & vidwMonth & "-" & vidwDay & " " & vidwHour & ":" & vidwMinute & ":" & vidwSecond
                                        End If


                                    Catch ex As Exception
                                        DeviceLogexceptioncnt += 1
                                        DeviceLogbClear = False
                                        Continue While
                                    End Try

                                    ' Records whose user number is zero or negative are skipped.
                                    If DeviceLogbClear And vnTMachineNumber > 0 Then
                                        Dim objDeviceLogs As New DeviceLogs
                                        vErrorObj = New ErrorObj
                                        Dim IntimeConverted As String = ""
                                        DeviceLogexceptioncnt += 1
                                        Try
                                            IntimeConverted = CDate(vInTime).ToString("yyyy-MM-dd HH:mm:ss")
                                            objDeviceLogs.DeviceEmpCode = vnTMachineNumber
                                            objDeviceLogs.LogDateInString = IntimeConverted
                                            ' A direction value outside 0 to 3 is replaced using
                                            ' the last direction stored for this user before the
                                            ' record time. "in" gives 1, "out" gives 0, and any
                                            ' other answer leaves the value as read. For example,
                                            ' 5 with a last direction of "in" becomes 1 and is
                                            ' stored as "out".
                                            If vnMachineNumber < 0 Or vnMachineNumber > 3 Then

                                                Dim lastDirection As String = ""
                                                Dim objErr As New ErrorObj
                                                lastDirection = DeviceManagement.GetLastDirection(CDate(IntimeConverted), vnTMachineNumber, objErr)
                                                If lastDirection = "in" Then
                                                    vnMachineNumber = 1
                                                ElseIf lastDirection = "out" Then
                                                    vnMachineNumber = 0
                                                End If
                                            End If
                                            objDeviceLogs.PunchDirectionId = vnMachineNumber
                                            ' VB converts the string "0" for this comparison, so
                                            ' only the value zero maps to "in". The values 1, 2, 3
                                            ' and any unreplaced out-of-range value all map to
                                            ' "out".
                                            If vnMachineNumber = "0" Then
                                                objDeviceLogs.DeviceDirection = "in"
                                            Else
                                                objDeviceLogs.DeviceDirection = "out"
                                            End If
                                            objDeviceLogs.DownloadDate = Now.ToString("yyyy-MM-dd HH:mm")
                                            objDeviceLogs.WorkCode = vidwWorkCode
                                            objDeviceLogs.DeviceId = vstrDeviceId
                                            ' Tracks the time of the most recent record read,
                                            ' whether or not that record passes the filter below.
                                            vLastDeviceLogsDownloadDate = objDeviceLogs.LogDateInString
                                            'This condition checks whether the download records is greater than last  
                                            'device log download date of particular device
                                            If CDate(CDate(vLastLogDownloadDate).ToString("yyyy-MM-dd HH:mm:ss")) < CDate(objDeviceLogs.LogDateInString) Then
                                                ' Only records strictly later than the stored last
                                                ' download date reach AddDeviceLogs; a record at
                                                ' exactly that time is not saved.
                                                vErrorObj = New ErrorObj
                                                DeviceManagement.AddDeviceLogs(objDeviceLogs, vErrorObj)
                                                Dim vnStatus As Integer = 0
                                                EmployeeManagement.getEmployeeIdbyDeviceCode(objDeviceLogs.DeviceEmpCode, objLoginUser.UserId, vnEmployeeId, vErrorObj, 0, "", vnStatus)
                                            End If
                                        Catch ex As Exception
                                            ' A parse failure or storage error for one record is
                                            ' reported, and the loop carries on with the next
                                            ' record.
                                            AddDeviceStatus(vstrDeviceId, "W Device Error , " & ex.Message)
                                        End Try
                                    End If
                                End While

                            End If
                        End If
                    Else
                        AddDeviceStatus(vstrDeviceId, "W Device Error , Failed to Connect device.")
                    End If

                End If

                ' Each handled device is disconnected and its control disposed before the next
                ' index is processed.
                eDataTransfer1(Cnt).Disconnect()
                eDataTransfer1(Cnt).Dispose()

            Catch ex As Exception
                ' Any failure outside the inner handlers is reported, the device is disconnected,
                ' and the loop moves to the next device; the control is not disposed on this path.
                AddDeviceStatus(vstrDeviceId, "W Device Error , " & ex.Message)
                eDataTransfer1(Cnt).Disconnect()
                Application.DoEvents()
            End Try

            Cnt = Cnt + 1
        End While

    End Sub
#End Region

#Region "Button & Events"

    ''' <summary>
    ''' Clears both FTP error flags and locks the panel, log-off, start and auto-start controls. It
    ''' then enables Stop and starts tmrMain.
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        IsErrorOccuredFTPAttLogs = False
        IsErrorOccuredFTPDeviceLogs = False
        Me.Panel3.Enabled = False
        Me.btnStop.Enabled = True
        Me.btn_LogOff.Enabled = False
        Me.btnStart.Enabled = False
        Me.Chk_AutoStart.Enabled = False
        Me.tmrMain.Enabled = True
        tmrMain.Start()
    End Sub

    ''' <summary>
    ''' Sends the form to the tray: it is minimised and hidden, and NotfyIcon is shown with its
    ''' balloon tip.
    ''' </summary>
    Private Sub btnMinimise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If WindowState <> FormWindowState.Minimized Then
            WindowState = FormWindowState.Minimized
            MyBase.Visible = False
            NotfyIcon.Visible = True
            NotfyIcon.ShowBalloonTip(0)
        End If
    End Sub

    ''' <summary>
    ''' Restores a minimised form at a fixed 853 by 403 size and hides the tray icon. Show and Focus
    ''' run whether or not the form was minimised.
    ''' </summary>
    Private Sub NotfyIcon_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If WindowState = FormWindowState.Minimized Then
            MyBase.Visible = True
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
