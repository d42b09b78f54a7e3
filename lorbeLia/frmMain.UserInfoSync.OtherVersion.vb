#Region "Imports"

Imports System.Text
Imports System.IO
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Net
Imports Axzkemkeeper

#End Region


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Variable Declaration"

#End Region

#Region "DownloadAllRecord to SQL Server Database"


    ''' <summary>
    ''' Goes through each control in eDataTransfer1SyncUserInfo together with the row of
    ''' objDataViewSyncUserInfo at the same index i, so both must hold the same devices in the same
    ''' order. For each device it connects, checks activation, then reads each user's password,
    ''' card, finger, face and palm data and saves them through the library. It returns True in
    ''' every case. Results per device show only through AddDeviceStatus.
    ''' </summary>
    Public Function DownloadUsersFromDevicetoDB() As Boolean
        Dim bIsConnected = False '   the return value from the device 
        Dim iMachineNumber As Integer '   the serial number of the device 
        Dim iUserReadCount As Integer
        For i = 0 To eDataTransfer1SyncUserInfo.Length() - 1

            bIsConnected = False
            iMachineNumber = eDataTransfer1SyncUserInfo(i).AccessibleName
            Dim strIp = objDataViewSyncUserInfo.Table.Rows(i)("IpAddress").ToString()
            Dim ConnectionType = objDataViewSyncUserInfo.Table.Rows(i)("ConnectionType").ToString()
            Dim deviceID = objDataViewSyncUserInfo.Table.Rows(i)("DeviceId").ToString()
            Dim deviceActivationCode = objDataViewSyncUserInfo.Table.Rows(i)("DeviceActivationCode").ToString()
            Dim strFaceDeviceType = objDataViewSyncUserInfo.Table.Rows(i)("FaceDeviceType").ToString()
            Try
                ' Only the exact text "Tcp/IP" selects the network connection. Any other
                ' ConnectionType, including an empty one, falls through to the USB branch.
                If ConnectionType = "Tcp/IP" Then
                    bIsConnected = eDataTransfer1SyncUserInfo(i).Connect_Net(strIp, 4370)
                    Dim strProductCode As String = ""
                    ' A connected network device whose trimmed product code differs from the
                    ' expected literal is disconnected and skipped with no status entry. The
                    ' Finally block at 387 still runs on Continue For, so its control is disposed
                    ' as well.
                    eDataTransfer1SyncUserInfo(i).GetProductCode(1, strProductCode)
                    If bIsConnected = True And Trim(strProductCode) <> "x 2008" Then
                        eDataTransfer1SyncUserInfo(i).Disconnect()
                        bIsConnected = False
                        Continue For
                    End If
                    ' Event registration is done only on the network path. USB devices skip it.
                    eDataTransfer1SyncUserInfo(i).RegEvent(1, 32767)
                Else
                    bIsConnected = eDataTransfer1SyncUserInfo(i).Connect_USB(1)
                End If

                ' Processes pending window messages so the form keeps repainting between slow
                ' device calls.
                Application.DoEvents()
                Dim Actual_DeviceActivationCode As String = ""
                Dim bIsValid As Boolean = False
                Dim serialNumber As String = ""
                If bIsConnected = True Then
                    Dim objErrocje As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
                    serialNumber = ""
                    bIsValid = False
                    Dim message As String = ""
                    eDataTransfer1SyncUserInfo(i).GetSerialNumber(1, serialNumber)
                    Dim tblSourceProperty = New DataTable("SourceTableName")
                    ' The metadata table is built from the serial number read from the device. The
                    ' activation code stored for that serial is then looked up so it can be
                    ' compared with the code held in the device row.
                    eTimeTrackLiteLibrary.Manage.DeviceManagement.CreateMetaDatatableForDeviceActivationService(tblSourceProperty, serialNumber, Main.ObjMasterSettings)
                    eTimeTrackLiteLibrary.Manage.DeviceManagement.GetActualDeviceActivationCode(serialNumber, Actual_DeviceActivationCode)
                    ' When the codes differ, the web service is asked with a 10 second limit. A
                    ' non-empty device code is then saved against the device ID, unless the call
                    ' threw first.
                    If deviceActivationCode <> Actual_DeviceActivationCode Then
                        Try
                            Dim DeviceActivationClient As New DeviceActivationReference.DeviceActivationCodeWebService()
                            ''10 sec timeout, default timeout is 100 sec
                            DeviceActivationClient.Timeout = 10000
                            message = DeviceActivationClient.CheckForDeviceActivationCode(tblSourceProperty, deviceActivationCode)
                            If deviceActivationCode <> "" Then
                                eTimeTrackLiteLibrary.Manage.DeviceManagement.UpdateDeviceActivationCodeBySerialNumber(deviceID, deviceActivationCode, objErrocje)
                            End If
                        Catch ex As Exception
                            message = ""
                        End Try
                    Else
                        message = "Already exists in DB"
                    End If
                    ' Outcomes: equal codes always give "Already exists in DB" and a valid device.
                    ' With different codes, an empty reply or an exception means valid. Any
                    ' non-empty reply leaves the device invalid. Example: stored "" and row "ABC"
                    ' with reply "" give valid, and "ABC" is saved.
                    If message <> "" Then
                        If deviceActivationCode = Actual_DeviceActivationCode Then
                            bIsValid = True
                        End If
                    Else
                        bIsValid = True
                    End If
                End If
                If bIsConnected = True Then
                    AddDeviceStatus(deviceID, "online")
                    If bIsValid = True Then
                        Dim sdwEnrollNumber1 As Integer = 0
                        Dim sName1 As String = ""
                        Dim sPassword1 As String = ""
                        Dim iPrivilege5 As Integer = 0
                        Dim sCardnumber As String = ""
                        Dim bEnabled = False
                        Dim iCnt6 = 0
                        Dim iCnt8 = 0
                        Dim iCnt9 = 0
                        Dim iCnt10 = 0
                        Dim iCnt11 = 0
                        Dim iCnt12 = 0
                        Dim strFirmwareVersion As String = ""
                        Dim strMachinePrivilege As String = ""
                        Dim strFaceversion As String = ""
                        Dim bIsFaceDevice As Boolean = False
                        Dim bIsPalmVeinDevice As Boolean = False
                        Try
                            ' Each option read has its own empty Catch, so a device that rejects
                            ' one option keeps the default value and the other reads still run.
                            eDataTransfer1SyncUserInfo(i).GetSysOption(1, "~ZKFPVersion", strMachinePrivilege)
                        Catch ex As Exception

                        End Try
                        Try
                            eDataTransfer1SyncUserInfo(i).GetSysOption(1, "FaceFunOn", strFaceversion)
                        Catch ex As Exception

                        End Try

                        Try
                            Dim streFaceversion As String = String.Empty
                            eDataTransfer1SyncUserInfo(i).GetSysOption(1, "BiometricType", streFaceversion)
                            ' Only the ninth character of BiometricType matters. For "000000001",
                            ' index 8 is "1", which marks a palm device. A non-digit there makes
                            ' CDbl throw, and the Catch leaves the flag False.
                            If Not String.IsNullOrEmpty(streFaceversion) AndAlso streFaceversion.Length >= 9 Then
                                If (CDbl(streFaceversion(8).ToString()) = 1) Then
                                    bIsPalmVeinDevice = True
                                End If
                            End If
                        Catch ex As Exception
                        End Try

                        ' Face reading is turned on only when FaceFunOn is exactly "1".
                        If strFaceversion IsNot Nothing AndAlso strFaceversion <> "" And strFaceversion = "1" Then
                            bIsFaceDevice = True
                        End If
                        ' Normalises the value so only "10" or "9" ever reaches the template
                        ' branch below and SaveEmployeeBio.
                        If strMachinePrivilege IsNot Nothing Then
                            If strMachinePrivilege = "" Or strMachinePrivilege <> "10" Then
                                strMachinePrivilege = "9"
                            End If
                        Else
                            strMachinePrivilege = "9"
                        End If

                        ' If the device refuses to load its user list, nothing more is read, and
                        ' the device keeps only its "online" status.
                        If eDataTransfer1SyncUserInfo(i).ReadAllUserID(1) Then '    read all the user information to the memory 

                            Dim bIsTFTMachine As Boolean
                            Dim bstatusActionCheck As Boolean = True
                            ' The TFT flag picks the SSR_ user read here and the Ex template read
                            ' on the non-"10" path below.
                            bIsTFTMachine = eDataTransfer1SyncUserInfo(i).IsTFTMachine(1)

                            ' Each successful call fills the ByRef variables with the next user.
                            ' The loop ends when a call returns False or throws, and the Catch
                            ' turns an exception into a normal end of the list.
                            While bstatusActionCheck = True
                                Try
                                    iUserReadCount += 1
                                    If bIsTFTMachine Then
                                        bstatusActionCheck = eDataTransfer1SyncUserInfo(i).SSR_GetAllUserInfo(1, sdwEnrollNumber1, sName1, sPassword1, iPrivilege5, bEnabled) '  get all the users' infomation from the memory 
                                    Else
                                        bstatusActionCheck = eDataTransfer1SyncUserInfo(i).GetAllUserInfo(1, sdwEnrollNumber1, sName1, sPassword1, iPrivilege5, bEnabled) '  get all the users' infomation from the memory 
                                    End If


                                Catch ex As Exception
                                    bstatusActionCheck = False
                                End Try
                                If bstatusActionCheck = True Then
                                    ' A password or card counts only when it is neither empty nor
                                    ' "0".
                                    If sPassword1 <> "" And sPassword1 <> "0" Then
                                        iCnt12 += 1
                                    End If
                                    sCardnumber = ""
                                    ' The card number is read right after the user read, so it
                                    ' belongs to the user just returned.
                                    eDataTransfer1SyncUserInfo(i).GetStrCardNumber(sCardnumber)  '   get the card number from the memory 
                                    If sCardnumber <> "" And sCardnumber <> "0" Then
                                        iCnt10 += 1
                                    End If
                                    Dim objReturn = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
                                    Dim iPin As Integer
                                    Dim iUserGrup As Integer = 1
                                    ' The group comes from the control's AccGroup property, so the
                                    ' default of 1 is always overwritten.
                                    iUserGrup = eDataTransfer1SyncUserInfo(i).AccGroup 'to be changed in case of the multiple group.
                                    iPin = 0
                                    Dim arBuffers As New ArrayList
                                    Dim arFnum As New ArrayList

                                    ' For the "10" value, the firmware version text decides how
                                    ' templates are read. Example: for "Ver 6.60 Apr",
                                    ' Substring(3, 6) gives " 6.60 ", which trims to "6.60".
                                    If strMachinePrivilege = "10" Then
                                        Dim Buffer As String = ""
                                        Dim dwLen As Integer = 0
                                        Dim mySupportStrFormat As String
                                        Try
                                            eDataTransfer1SyncUserInfo(i).GetFirmwareVersion(1, strFirmwareVersion)
                                        Catch ex As Exception

                                        End Try
                                        mySupportStrFormat = "0"
                                        Try
                                            mySupportStrFormat = Trim(strFirmwareVersion.Substring(3, 6))
                                            ' When a "(" falls inside the six characters, only
                                            ' four are taken, so "6.6(" becomes "6.6".
                                            If mySupportStrFormat.Contains("(") Then
                                                mySupportStrFormat = Trim(strFirmwareVersion.Substring(3, 4))
                                            End If
                                        Catch ex As Exception

                                        End Try

                                        ' Both 6.6-or-later branches try finger indices 0 to 9
                                        ' with GetUserTmpExStr. Only indices that return True are
                                        ' added, so arBuffers and arFnum stay paired by position.
                                        If CDbl(mySupportStrFormat) >= 6.6 And bIsFaceDevice Then
                                            While iPin < 10
                                                Dim strbuf As String = ""
                                                Dim strSize As Integer = 0
                                                If eDataTransfer1SyncUserInfo(i).GetUserTmpExStr(1, sdwEnrollNumber1, iPin, 1, strbuf, strSize) Then
                                                    arBuffers.Add(strbuf)
                                                    arFnum.Add(iPin) 'save finger index instead of finger data
                                                    iCnt6 += 1
                                                End If
                                                iPin += 1
                                            End While

                                        ElseIf CDbl(mySupportStrFormat) >= 6.6 Then
                                            While iPin < 10
                                                Dim strbuf As String = ""
                                                Dim strSize As Integer = 0
                                                If eDataTransfer1SyncUserInfo(i).GetUserTmpExStr(1, sdwEnrollNumber1, iPin, 1, strbuf, strSize) Then
                                                    arBuffers.Add(strbuf)
                                                    arFnum.Add(iPin) 'save finger index instead of finger data
                                                    iCnt6 += 1
                                                End If
                                                iPin += 1
                                            End While
                                        Else
                                            ' Older firmware gives a single template, read with
                                            ' index 15. It is stored under finger number 0, and
                                            ' only when its length is not zero.
                                            If eDataTransfer1SyncUserInfo(i).SSR_GetUserTmpStr(1, sdwEnrollNumber1, 15, Buffer, dwLen) = True Then
                                                If dwLen <> 0 Then
                                                    arBuffers.Add(Buffer)
                                                    arFnum.Add(0)
                                                    iCnt6 += 1
                                                End If

                                            End If
                                        End If
                                    Else

                                        ' Devices other than "10" also try indices 0 to 9. TFT
                                        ' devices use the Ex string call, and the rest use
                                        ' GetUserTmpStr.
                                        While iPin <= 9
                                            Dim sbuf1 As String = ""
                                            Dim slen1 As Integer = 0
                                            If bIsTFTMachine Then
                                                If eDataTransfer1SyncUserInfo(i).GetUserTmpExStr(1, sdwEnrollNumber1, iPin, 1, sbuf1, slen1) Then
                                                    arBuffers.Add(sbuf1)
                                                    arFnum.Add(iPin) 'save finger index instead of finger data
                                                    iCnt6 += 1
                                                End If
                                            Else
                                                If eDataTransfer1SyncUserInfo(i).GetUserTmpStr(1, sdwEnrollNumber1, iPin, sbuf1, slen1) Then
                                                    arBuffers.Add(sbuf1)
                                                    arFnum.Add(iPin) 'save finger index instead of finger data
                                                    iCnt6 += 1
                                                End If
                                            End If
                                            iPin += 1
                                        End While
                                    End If
                                    ' These defaults go to SaveEmployeeBio when no face is read.
                                    ' strFaceTemp changes to "121" only on the photo path.
                                    Dim strFaceData = ""
                                    Dim strFaceTemp = "0"
                                    If bIsFaceDevice Then
                                        ' bufferLength is passed by reference to GetUserFaceStr,
                                        ' and a zero result after the call means no face template.
                                        Dim bufferLength As Integer = 131072
                                        Dim byteData(131072) As Byte
                                        bufferLength = 131072
                                        Dim strDataFace As String = ""
                                        ' For the "FaceTMP" device type, the face is read as a
                                        ' photo file named after the enroll number, for example
                                        ' "25.jpg". Only the first intDataLength bytes are copied
                                        ' out, then Base64-encoded and encrypted.
                                        If strFaceDeviceType = "FaceTMP" Then
                                            Dim fileName As String = sdwEnrollNumber1 & ".jpg"
                                            Dim strDatapic(1048576) As Byte
                                            Dim intDataLength As Integer = 0
                                            ' Passing the first element by reference lets the
                                            ' device write into the whole byte array, which has
                                            ' 1048577 slots because VB array bounds are inclusive.
                                            If (eDataTransfer1SyncUserInfo(i).GetUserFacePhotoByName(1, fileName, strDatapic(0), intDataLength)) Then
                                                If (intDataLength <> 0) Then
                                                    Using ms As New MemoryStream(strDatapic, 0, intDataLength)
                                                        Dim myImageData As Byte() = ms.ToArray()
                                                        Dim result As [String] = System.Convert.ToBase64String(myImageData)
                                                        Dim objEncry As eTimeTrackLiteLibrary.Utilities.Encryption64
                                                        objEncry = New eTimeTrackLiteLibrary.Utilities.Encryption64
                                                        strFaceData = objEncry.Encrypt(result, "ENCRYPTION_KEY_PLACEHOLDER")
                                                        iCnt8 += 1
                                                        strFaceTemp = "121"
                                                    End Using
                                                End If
                                            End If

                                        ElseIf eDataTransfer1SyncUserInfo(i).GetUserFaceStr(1, sdwEnrollNumber1, 50, strDataFace, bufferLength) = True Then
                                            If (bufferLength <> 0) Then
                                                ''Encrypt the face template
                                                Dim objEncry As eTimeTrackLiteLibrary.Utilities.Encryption64
                                                objEncry = New eTimeTrackLiteLibrary.Utilities.Encryption64
                                                strFaceData = objEncry.Encrypt(strDataFace, "ENCRYPTION_KEY_PLACEHOLDER")
                                                iCnt8 += 1
                                            End If

                                        End If

                                    End If

                                    Dim BiotemplateGList As New List(Of eTimeTrackLiteLibrary.Data.Master.BioDataBioTemplate)
                                    ' DownLoad Palm Details
                                    Dim environmentInfo As String = Environment.GetEnvironmentVariable("PROCESSOR_ARCHITECTURE")
                                    If Not environmentInfo.IndexOf("64") > 0 Then


                                        Try
                                            If bIsPalmVeinDevice Then
                                                ' The filter is "Type=8", a tab, then "Pin=" and the
                                                ' enroll number. The count it returns sets the
                                                ' buffer size below.
                                                Dim getData As String = String.Format("Type={0}" + Chr(9) + "Pin={1}", "8", sdwEnrollNumber1)
                                                Dim countData As Integer = eDataTransfer1SyncUserInfo(i).SSR_GetDeviceDataCount("Pers_Biotemplate", getData, String.Empty)
                                                Dim bufSize As Integer = 6
                                                Dim myBuffer As String = String.Empty
                                                Dim memoryBufferSize As Integer = 0
                                                Dim isGettingData As Boolean = True
                                                Dim Count As Integer = 0

                                                ' The loop makes at most three attempts (Count 0, 1,
                                                ' 2) and stops at the first success. The size is the
                                                ' same each time: a count of 2 gives 2 × 3500 × 6 =
                                                ' 42000, and a count of 0 gives 0.
                                                While True

                                                    myBuffer = String.Empty
                                                    memoryBufferSize = countData * 3500 * bufSize
                                                    Dim fields As String = String.Empty
                                                    Try
                                                        isGettingData = eDataTransfer1SyncUserInfo(i).SSR_GetDeviceData(1, myBuffer, memoryBufferSize, "Pers_Biotemplate", "*", getData, fields)
                                                    Catch
                                                        isGettingData = False
                                                        Dim irunStatus As Integer = 0
                                                        eDataTransfer1SyncUserInfo(i).GetLastError(irunStatus)
                                                    End Try

                                                    If isGettingData Then Exit While
                                                    If Not isGettingData AndAlso Count = 2 Then  'try to get data 3 times, sdk version issue(sdk version >= 666 increase size * 6)
                                                        Exit While
                                                    End If

                                                    Count += 1
                                                End While

                                                Dim listBuffer As New List(Of String)

                                                ' Only a successful read adds a buffer. Otherwise
                                                ' the list is empty and no palm templates are built
                                                ' for this user.
                                                If isGettingData Then
                                                    listBuffer.Add(myBuffer)
                                                End If
                                                BiotemplateGList = New List(Of eTimeTrackLiteLibrary.Data.Master.BioDataBioTemplate)
                                                For Each myBufferData As String In listBuffer
                                                    ' Records are split on line feeds or blank CRLF
                                                    ' lines, and empty entries are dropped. The loop
                                                    ' starts at index 1, so the first entry is never
                                                    ' parsed.
                                                    Dim templateData() As String = myBufferData.Split(New String() {Chr(10), vbCrLf + vbCrLf}, StringSplitOptions.RemoveEmptyEntries)


                                                    For Index = 1 To templateData.Length - 1


                                                        Dim devicetemplateData As String = templateData(Index)
                                                        Dim bio = New eTimeTrackLiteLibrary.Data.Master.BioDataBioTemplate
                                                        getBioTemplateFromBuffer(templateData(Index), bio)
                                                        BiotemplateGList.Add(bio)

                                                    Next
                                                Next

                                                ' iCnt11 counts users with at least one palm
                                                ' template, not the templates themselves.
                                                If BiotemplateGList.Count > 0 Then
                                                    iCnt11 += 1
                                                End If
                                            End If

                                        Catch ex As Exception

                                        End Try
                                    End If

                                    ' Saves in this order: look up the employee by device code,
                                    ' save bio data, restore the privilege if needed, then save
                                    ' palms. SaveEmployeePalm runs even with an empty list.
                                    Dim empID As Integer = 0
                                    Dim tmpPriv = iPrivilege5
                                    eTimeTrackLiteLibrary.Manage.EmployeeManagement.getEmployeeIdbyDeviceCode(sdwEnrollNumber1, Main.objLoginUser.UserId, empID, objReturn, iPrivilege5, sName1, 0)
                                    eTimeTrackLiteLibrary.Manage.DeviceManagement.SaveEmployeeBio(empID, sPassword1, sCardnumber, iUserGrup, arBuffers, strFaceData, strMachinePrivilege, objReturn, arFnum, strFaceTemp, -1)
                                    ' If the lookup left iPrivilege5 different from the device
                                    ' value kept in tmpPriv, the device value is put back and
                                    ' stored with SaveEmployeePrivilege.
                                    If tmpPriv <> iPrivilege5 Then
                                        iPrivilege5 = tmpPriv
                                        eTimeTrackLiteLibrary.Manage.DeviceManagement.SaveEmployeePrivilege(empID, iPrivilege5.ToString(), objReturn)
                                    End If
                                    eTimeTrackLiteLibrary.Manage.DeviceManagement.SaveEmployeePalm(empID, BiotemplateGList, objReturn)
                                    iCnt9 += 1
                                End If
                            End While
                            ' The counters are declared inside each device's block, so these
                            ' totals cover only the current device.
                            Dim message As String
                            message = "Download Stats: " + vbCrLf + vbCrLf
                            message += "Users: " & iCnt9 & vbCrLf
                            message += "Cards: " & iCnt10 & vbCrLf
                            message += "Fingerprints: " & iCnt6 & vbCrLf
                            message += "Faces: " & iCnt8 & vbCrLf
                            message += "Palms: " & iCnt11 & vbCrLf
                        End If
                    Else
                        ' Reached when the device connected but the activation check left bIsValid
                        ' False.
                        AddDeviceStatus(deviceID, "W Device Error , Failed to Connect device.")
                    End If
                Else
                    AddDeviceStatus(deviceID, "offline")
                End If

            Catch ex As Exception
                ' Any exception in a device's block becomes that device's status with the
                ' exception text, and the loop moves on to the next device.
                AddDeviceStatus(deviceID, "W Device Error , " & ex.Message)
                Application.DoEvents()
            Finally
                ' Runs on every path, including the Continue For at 45. Each control is disposed
                ' after one pass, so the array must be rebuilt before another download.
                eDataTransfer1SyncUserInfo(i).Disconnect()
                eDataTransfer1SyncUserInfo(i).Dispose()
            End Try

        Next i
        Return True
    End Function

    ''' <summary>
    ''' Reads ten comma-separated fields, taking the text before the first comma each pass and then
    ''' cutting past it. Example: "a,1,c,d,12,0,g,h,3,XYZ" gives Valid 1, Version "12.0",
    ''' BiodataIndex 3, BiodataTemplate "XYZ".
    ''' </summary>
    Private Sub getBioTemplateFromBuffer(buffer As String, ByRef bioTemplate As eTimeTrackLiteLibrary.Data.Master.BioDataBioTemplate)

        For Index = 1 To 10
            Dim templatedata As String
            ' A comma at position 0 (an empty field) is not matched by "> 0", so the whole
            ' remaining buffer becomes that field's value. Once no comma is left, later fields
            ' reuse the last text, because Substring(0) keeps it.
            If buffer.IndexOf(","c) > 0 Then
                templatedata = buffer.Substring(0, buffer.IndexOf(","c))
            Else
                templatedata = buffer
            End If
            bioTemplate.Biotype = "Palm"
            Select Case Index
                Case 2
                    ' A field that is not an integer makes Integer.Parse throw. The palm Catch in
                    ' the caller then leaves the templates already added in the list.
                    bioTemplate.Valid = Integer.Parse(templatedata)
                Case 5
                    bioTemplate.Version = templatedata
                Case 6
                    bioTemplate.Version = bioTemplate.Version & "." & templatedata
                Case 9
                    bioTemplate.BiodataIndex = Integer.Parse(templatedata)
                Case 10
                    bioTemplate.BiodataTemplate = templatedata

            End Select
            buffer = buffer.Substring(buffer.IndexOf(","c) + 1)
        Next
    End Sub

#End Region

#Region "Update SyncUserInfo in Config file"

    ''' <summary>
    ''' Calls from other threads are re-posted to the UI thread through Invoke. The time is stored
    ''' as "yyyy-MM-dd HH:mm", and the label shows the value read back from AppSettings.
    ''' </summary>
    Public Sub UpdateSyncUserInfoFlag()
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf UpdateSyncUserInfoFlag))
        Else
            UpdateConfigFile("LastSyncUserInfoDate", Now.ToString("yyyy-MM-dd HH:mm"))
            lnkSyncUserInfo.Text = "Last Run:" & System.Configuration.ConfigurationManager.AppSettings("LastSyncUserInfoDate")
        End If
    End Sub

#End Region

#Region "Link Label Click on form"

    ''' <summary>
    ''' The picker opens at the mouse with the target label and an "H:M" value from the two
    ''' dropdowns. ShowDialog blocks until it closes, and only then are the settings saved.
    ''' </summary>
    Private Sub lnkSyncUserInfo_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Dim objfrmDatePicker As New frmDatePicker()
        objfrmDatePicker.Location = MousePosition
        objfrmDatePicker.mTargetlnkLabel = lnkSyncUserInfo
        objfrmDatePicker.HourMinuteValue = drp_SyncUserInfoHour.SelectedItem.ToString() + ":" + drp_SyncUserInfoMinute.SelectedItem.ToString()
        objfrmDatePicker.ShowDialog()
        Me.SaveSettings()
    End Sub

#End Region

#Region "Sync Device Date Time From Server"
    ''' <summary>
    ''' Builds the device controls, then records the sync time only if SyncDeviceDateTime returns
    ''' True. The SyncDateTime flag is cleared before the current thread aborts, because the
    ''' ThreadAbortException stops anything that would run after it.
    ''' </summary>
    Private Sub SyncServerDateTime()
        Me.CreateDeviceForSyncDateTime()
        If SyncDeviceDateTime() Then
            Me.UpdateSyncDateTimeFlag()
        End If
        SyncDateTime = False
        Thread.CurrentThread.Abort()
    End Sub
    ''' <summary>
    ''' Rebuilds eDataTransfer1SyncDateTime from scratch: the array is cleared, the counter reset to
    ''' -1, and one control created per device row.
    ''' </summary>
    Public Sub CreateDeviceForSyncDateTime()
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf CreateDeviceForSyncDateTime))
        Else
            Application.DoEvents()
            eDataTransfer1SyncDateTime = Nothing
            eDatatransferNumberSyncDateTime = -1
            Dim objException As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
            objDataViewSyncDeviceDateTime = New DataView()
            Dim objDataTableSync As DataTable
            Dim iDeviceCount As Integer
            Call eTimeTrackLiteLibrary.Manage.DeviceManagement.GetDeviceDetails(objDataViewSyncDeviceDateTime, objException, "", "")
            objDataTableSync = New DataTable()
            objDataTableSync = objDataViewSyncDeviceDateTime.ToTable
            Try
                ' Select(...)(0) throws when no "Mobile" row exists. The Catch then keeps the
                ' unfiltered view. When there is a match, only the first "Mobile" row is removed.
                Dim drowToRemove As DataRow = objDataTableSync.Select("DeviceSName='Mobile'")(0)
                Dim iRowNumber As Integer = objDataTableSync.Rows.IndexOf(drowToRemove)
                If iRowNumber >= 0 Then
                    objDataTableSync.Rows.RemoveAt(iRowNumber)
                End If
                objDataViewSyncDeviceDateTime = New DataView()
                objDataViewSyncDeviceDateTime = objDataTableSync.DefaultView
            Catch ex As Exception
                'do nothing
            End Try

            ' Iterating the view's underlying Table keeps each control's index equal to the row
            ' index, which is also stored in AccessibleName.
            For iDeviceCount = 0 To objDataViewSyncDeviceDateTime.Table.Rows.Count - 1
                eDatatransferNumberSyncDateTime = eDatatransferNumberSyncDateTime + 1
                ' ReDim Preserve grows the array by one slot per row and keeps the controls
                ' already created. Starting from Nothing with the counter at 0 creates the first
                ' slot.
                ReDim Preserve Me.eDataTransfer1SyncDateTime(Me.eDatatransferNumberSyncDateTime)
                eDataTransfer1SyncDateTime(eDatatransferNumberSyncDateTime) = New AxCZKEM
                eDataTransfer1SyncDateTime(eDatatransferNumberSyncDateTime).AccessibleName = iDeviceCount
                ' Each ActiveX control is created and added to the form's Controls so it is hosted
                ' on the form before use.
                eDataTransfer1SyncDateTime(eDatatransferNumberSyncDateTime).CreateControl()
                Me.Controls.Add(Me.eDataTransfer1SyncDateTime(Me.eDatatransferNumberSyncDateTime))
            Next iDeviceCount
            Application.DoEvents()
        End If
    End Sub
#End Region

End Class
