Imports eTimeTrackLiteLibrary
Imports System.Text
Imports System.Configuration
Imports System.Web.Services.Protocols
Imports System.Threading.Thread
Imports System.IO
Imports System.Net.Mail
Imports System.Drawing.Printing
Imports eTimeTrackLiteLibrary.ZkemSDK

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Variable declaration"

#End Region

    ''' <summary>
    ''' Walks the device controls in eDataTransfer1SyncUserInfo one by one, connects, confirms the
    ''' activation code, then reads every user with cards, fingerprint templates, face data and palm
    ''' templates and saves them through the library's management calls. The index times addresses
    ''' both the control array and the rows of objDataViewSyncUserInfo, so the two must stay in the
    ''' same order and have at least as many rows as controls. Per-device failures are reported only
    ''' through AddDeviceStatus and never stop the loop.
    ''' </summary>
    Public Function DownloadUsersFromDevicetoDB() As Boolean
        Dim times As Integer = 0
        Dim userReadCount As Integer = 0
        ' times is advanced in two places: at the end of each pass and on the early skip below,
        ' because Continue While bypasses the normal increment.
        While times < eDataTransfer1SyncUserInfo.Length
            Dim bIsConnected As Boolean = False
            Dim deviceName As Integer = CInt(eDataTransfer1SyncUserInfo(times).AccessibleName)
            ' Connection details come from the DataView row at the same index as the control, so
            ' the row order is what ties each control to its device.
            Dim deviceIp As String = objDataViewSyncUserInfo.Table.Rows.Item(times).Item("IpAddress").ToString
            Dim deviceConnectionType As String = objDataViewSyncUserInfo.Table.Rows.Item(times).Item("ConnectionType").ToString
            Dim deviceId As String = objDataViewSyncUserInfo.Table.Rows.Item(times).Item("DeviceId").ToString
            Dim deviceActivationCode As String = objDataViewSyncUserInfo.Table.Rows.Item(times).Item("DeviceActivationCode").ToString
            Dim FaceDeviceType As String = objDataViewSyncUserInfo.Table.Rows.Item(times).Item("FaceDeviceType").ToString

            Try
                If deviceConnectionType = "Tcp/IP" Then
                    ' TCP/IP devices are reached on fixed port 4370 as machine number 1, the
                    ' machine number every SDK call in this method uses.
                    bIsConnected = eDataTransfer1SyncUserInfo(times).Connect_Net(deviceIp, 4370)
                    Dim prdCode As String = ""
                    eDataTransfer1SyncUserInfo(times).GetProductCode(1, prdCode)
                    ' A connected device whose trimmed product code differs from the expected
                    ' value is disconnected and skipped without any status entry. If the
                    ' connection failed, the Else branch still runs, but bIsConnected stays False,
                    ' so the device ends up reported offline.
                    If bIsConnected = True And (Trim(prdCode) = "x 2008") = False Then
                        eDataTransfer1SyncUserInfo(times).Disconnect()
                        bIsConnected = False
                        times = times + 1
                        Continue While
                    Else
                        'Start: 20151120. Handle Events.
                        eDataTransfer1SyncUserInfo(times).RegEvent(1, 32767)
                        'End: 20151120. Handle Events.
                    End If
                Else
                    ' Any connection type other than "Tcp/IP" is treated as USB, and no product
                    ' code check is made for it.
                    bIsConnected = eDataTransfer1SyncUserInfo(times).Connect_USB(1)
                End If
                ' Lets pending window messages be processed after the connection attempt, which
                ' can block for some time.
                System.Windows.Forms.Application.DoEvents()

                Dim updateActivation As Boolean = False
                Dim deviceActualActivationCode As String = String.Empty
                Dim deviceSerialNumber As String = String.Empty

                If bIsConnected = True Then
                    Dim objErrorObj As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
                    Dim ObjDatatableActivation As DataTable
                    Dim strResponseActivationDB As String

                    deviceSerialNumber = ""
                    updateActivation = False
                    strResponseActivationDB = ""

                    ' The activation check is keyed on the device's serial number.
                    ' CreateMetaDatatableForDeviceActivationService fills the table sent to the
                    ' web service, and GetActualDeviceActivationCode derives the code expected for
                    ' that serial.
                    eDataTransfer1SyncUserInfo(times).GetSerialNumber(1, deviceSerialNumber)

                    ObjDatatableActivation = New DataTable("SourceTableName")
                    eTimeTrackLiteLibrary.Manage.DeviceManagement.CreateMetaDatatableForDeviceActivationService(ObjDatatableActivation, deviceSerialNumber, ObjMasterSettings)
                    eTimeTrackLiteLibrary.Manage.DeviceManagement.GetActualDeviceActivationCode(deviceSerialNumber, deviceActualActivationCode)

                    ' The web service is consulted only when the stored code differs from the
                    ' derived one. When they match, the response is set to a fixed non-empty text,
                    ' and the equality test below then allows the download.
                    If deviceActivationCode <> deviceActualActivationCode Then
                        Try
                            Dim ObjDeviceActivationCodeWebService As New DeviceActivationReference.DeviceActivationCodeWebService
                            eTimeTrackLiteLibrary.Utilities.CommonFunctions.RefreshAppSettings()
                            ' A 10-second timeout keeps an unreachable service from holding up the
                            ' loop. Any exception from the service leaves the response empty.
                            ObjDeviceActivationCodeWebService.Timeout = 10000

                            strResponseActivationDB = ObjDeviceActivationCodeWebService.CheckForDeviceActivationCode(ObjDatatableActivation, deviceActivationCode)
                            If deviceActivationCode <> "" Then
                                ' The stored code is written back by device id whenever it is
                                ' non-empty, whatever the service returned.
                                eTimeTrackLiteLibrary.Manage.DeviceManagement.UpdateDeviceActivationCodeByDeviceId(deviceId, deviceActivationCode, objErrorObj)
                            End If
                        Catch ex As Exception
                            strResponseActivationDB = ""
                        End Try
                    Else
                        strResponseActivationDB = "Already exists in DB"
                    End If
                    ' The download is allowed in two cases: the response is empty (the service
                    ' returned nothing or threw), or the codes match. If the codes differ and the
                    ' service returned text, updateActivation stays False and the device gets the
                    ' error status further down.
                    If strResponseActivationDB = "" Then
                        updateActivation = True
                    Else
                        If deviceActivationCode = deviceActualActivationCode Then
                            updateActivation = True
                        End If
                    End If
                End If

                If bIsConnected = True Then

                    AddDeviceStatus(deviceId, "online")

                    If updateActivation = True Then
                        Dim userCount As Integer = 0
                        Dim fingerprintCount As Integer = 0
                        Dim cardCount As Integer = 0
                        Dim faceCount As Integer = 0
                        Dim palmCount As Integer = 0
                        Dim userWithoutCardCount As Integer = 0
                        Dim strFirmwareVersion As String = ""
                        Dim lngUserID As Integer = 0
                        Dim lngTMPIndex As Integer = 0
                        Dim strUserName As String = ""
                        Dim enabled As Boolean = False
                        Dim sVersion As String = String.Empty
                        Dim strUserCardNumber As String = ""
                        Dim bFaceDebug As Boolean = False
                        Dim bReadAllUserID As Boolean
                        Dim sFunDisplay As String = ""
                        Dim bIsPalmSupported As Boolean = False
                        Dim lngAccessControlPrivilege As Integer = 0
                        ' Each GetSysOption call has its own empty Catch, so an option the device
                        ' lacks leaves its default and the other reads still run.
                        Try
                            eDataTransfer1SyncUserInfo(times).GetSysOption(1, "~ZKFPVersion", sVersion)
                        Catch ex As Exception
                        End Try
                        Try
                            eDataTransfer1SyncUserInfo(times).GetSysOption(1, "FaceFunOn", sFunDisplay)
                        Catch ex As Exception
                        End Try
                        'add palm count
                        Try
                            Dim sBiometricType As String = String.Empty
                            eDataTransfer1SyncUserInfo(times).GetSysOption(1, "BiometricType", sBiometricType)
                            If Not String.IsNullOrEmpty(sBiometricType) Then
                                ' Palm support depends on the ninth character (index 8) of the
                                ' BiometricType option, which must be 1. Shorter or empty values
                                ' leave bIsPalmSupported False. The string-to-number comparison
                                ' relies on implicit conversion.
                                If sBiometricType.Length >= 9 Then
                                    Dim sPalmCode As String = sBiometricType(8).ToString
                                    If sPalmCode = 1 Then
                                        bIsPalmSupported = True
                                    End If
                                End If
                            End If
                        Catch ex As Exception
                        End Try
                        If sFunDisplay IsNot Nothing Then
                            ' Face data is read only when FaceFunOn is exactly "1".
                            If sFunDisplay IsNot Nothing AndAlso sFunDisplay <> "" = True And sFunDisplay = "1" Then
                                bFaceDebug = True
                            End If
                        End If
                        If sVersion IsNot Nothing Then
                            ' After this, sVersion is only ever "10" or "9". For example, "10"
                            ' stays, while "", "11" or Nothing become "9". That value picks the
                            ' template-reading path and is also passed to SaveEmployeeBio.
                            If sVersion = "" = True Or sVersion = "10" = False Then
                                sVersion = "9"
                            End If
                        Else
                            sVersion = "9"
                        End If

                        ' ReadAllUserID prepares the device's user list. The loop then pulls one
                        ' user per call until the call returns False.
                        If eDataTransfer1SyncUserInfo(times).ReadAllUserID(1) Then
                            bReadAllUserID = True
                            Dim bIsTFTMachine As Boolean = eDataTransfer1SyncUserInfo(times).IsTFTMachine(1)
                            While bReadAllUserID = True
                                ' This counts every read attempt across all devices, including the
                                ' final call that ends each device's loop.
                                userReadCount = userReadCount + 1
                                Try
                                    If bIsTFTMachine Then
                                        ' TFT and non-TFT devices need different SDK calls. Both
                                        ' fill the same ByRef variables: user ID, name, card,
                                        ' privilege and enabled flag.
                                        bReadAllUserID = eDataTransfer1SyncUserInfo(times).SSR_GetAllUserInfo(1, lngUserID, strUserName, strUserCardNumber, lngAccessControlPrivilege, enabled)
                                    Else
                                        bReadAllUserID = eDataTransfer1SyncUserInfo(times).GetAllUserInfo(1, lngUserID, strUserName, strUserCardNumber, lngAccessControlPrivilege, enabled)
                                    End If
                                Catch ex As Exception
                                    ' An exception while reading a user ends the user loop for
                                    ' this device. Users already saved stay saved.
                                    bReadAllUserID = False
                                End Try

                                If bReadAllUserID = True Then
                                    If strUserCardNumber <> "" = True And strUserCardNumber <> "0" Then
                                        userWithoutCardCount = userWithoutCardCount + 1
                                    End If

                                    Dim stringCardNumber As String = ""
                                    eDataTransfer1SyncUserInfo(times).GetStrCardNumber(stringCardNumber)

                                    ' cardCount counts users whose string card number from
                                    ' GetStrCardNumber is neither empty nor "0".
                                    If stringCardNumber <> "" = True And stringCardNumber <> "0" Then
                                        cardCount = cardCount + 1
                                    End If
                                    Dim objErrorObj As New eTimeTrackLiteLibrary.Data.Common.ErrorObj

                                    Dim iAccGroup As Integer = 1
                                    ' The access group comes from the control's AccGroup property.
                                    ' The initial value of 1 is always replaced.
                                    iAccGroup = eDataTransfer1SyncUserInfo(times).AccGroup
                                    ' The template index is reset for each user, because the loops
                                    ' below count it up from 0 to 9.
                                    lngTMPIndex = 0

                                    ' alTemplateData and alTemplateIndex are parallel lists: entry
                                    ' k of the data list belongs to finger slot k of the index
                                    ' list. SaveEmployeeBio receives both, so they must be added
                                    ' together.
                                    Dim alTemplateData As New ArrayList
                                    Dim alTemplateIndex As New ArrayList
                                    If sVersion = "10" Then
                                        Dim lngTmpData As String = ""
                                        Dim lngTmpSize As Integer = 0
                                        Try
                                            eDataTransfer1SyncUserInfo(times).GetFirmwareVersion(1, strFirmwareVersion)
                                        Catch ex As Exception
                                        End Try
                                        Dim strMainFirmwareVersion As String = "0"
                                        Try
                                            ' The main firmware number is taken from six
                                            ' characters starting at index 3. If those contain
                                            ' "(", only four are kept. For example, if characters
                                            ' 3 to 8 read " 6.60 ", the trimmed "6.60" compares as
                                            ' 6.6 and takes the extended-template path. A string
                                            ' too short for Substring leaves "0".
                                            strMainFirmwareVersion = Trim(strFirmwareVersion.Substring(3, 6))
                                            If strMainFirmwareVersion.Contains("(") Then
                                                strMainFirmwareVersion = Trim(strFirmwareVersion.Substring(3, 4))
                                            End If
                                        Catch ex As Exception
                                        End Try

                                        ' The comparison converts the string to a number. With
                                        ' face support on, finger slots 0 to 9 are read through
                                        ' GetUserTmpExStr, and each slot the device returns adds
                                        ' one template.
                                        If strMainFirmwareVersion >= 6.6 And bFaceDebug Then
                                            While lngTMPIndex <= 9
                                                Dim lngTMPDataEx As String = ""
                                                Dim lngTMPSizeEx As Integer = 0
                                                If eDataTransfer1SyncUserInfo(times).GetUserTmpExStr(1, CStr(lngUserID), lngTMPIndex, 1, lngTMPDataEx, lngTMPSizeEx) = True Then
                                                    alTemplateData.Add(lngTMPDataEx)
                                                    alTemplateIndex.Add(lngTMPIndex)
                                                    fingerprintCount = fingerprintCount + 1
                                                End If
                                                lngTMPIndex = lngTMPIndex + 1
                                            End While
                                        ElseIf strMainFirmwareVersion >= 6.6 Then
                                            While lngTMPIndex <= 9
                                                Dim lngTMPDataEx As String = ""
                                                Dim lngTMPSizeEx As Integer = 0
                                                If eDataTransfer1SyncUserInfo(times).GetUserTmpExStr(1, CStr(lngUserID), lngTMPIndex, 1, lngTMPDataEx, lngTMPSizeEx) = True Then
                                                    alTemplateData.Add(lngTMPDataEx)
                                                    alTemplateIndex.Add(lngTMPIndex)
                                                    fingerprintCount = fingerprintCount + 1
                                                End If
                                                lngTMPIndex = lngTMPIndex + 1
                                            End While
                                        ElseIf eDataTransfer1SyncUserInfo(times).SSR_GetUserTmpStr(1, CStr(lngUserID), 15, lngTmpData, lngTmpSize) Then
                                            If lngTmpSize <> 0 Then
                                                alTemplateData.Add(lngTmpData)
                                                alTemplateIndex.Add(0)
                                                fingerprintCount = fingerprintCount + 1
                                            End If
                                        End If
                                    Else
                                        ' On version 9, slots 0 to 9 are read. TFT devices take
                                        ' the user ID as a string through GetUserTmpExStr, others
                                        ' take the integer ID through GetUserTmpStr.
                                        While lngTMPIndex <= 9
                                            Dim lngTMPDataOne As String = ""
                                            Dim lngTMPSizeOne As Integer = 0
                                            If bIsTFTMachine Then
                                                If eDataTransfer1SyncUserInfo(times).GetUserTmpExStr(1, CStr(lngUserID), lngTMPIndex, 1, lngTMPDataOne, lngTMPSizeOne) = True Then
                                                    alTemplateData.Add(lngTMPDataOne)
                                                    alTemplateIndex.Add(lngTMPIndex)
                                                    fingerprintCount = fingerprintCount + 1
                                                End If
                                            Else
                                                If eDataTransfer1SyncUserInfo(times).GetUserTmpStr(1, lngUserID, lngTMPIndex, lngTMPDataOne, lngTMPSizeOne) = True Then
                                                    alTemplateData.Add(lngTMPDataOne)
                                                    alTemplateIndex.Add(lngTMPIndex)
                                                    fingerprintCount = fingerprintCount + 1
                                                End If
                                            End If
                                            lngTMPIndex = lngTMPIndex + 1
                                        End While
                                    End If
                                    Dim sFaceString As String = ""
                                    ' sFaceValid stays "0" unless a face photo is read, which sets
                                    ' "121". The value is passed unchanged to SaveEmployeeBio.
                                    Dim sFaceValid As String = "0"

                                    If bFaceDebug Then
                                        Dim FaceSize As Integer = 131072
                                        Dim FaceBuffer(FaceSize) As Byte
                                        FaceSize = 131072
                                        Dim FaceString1 As String = ""
                                        ' FaceDeviceType from the device row chooses between
                                        ' reading a stored photo and reading a face template
                                        ' string.
                                        If FaceDeviceType = "FaceTMP" Then
                                            Dim sFileName As String = CStr(lngUserID) & ".jpg"
                                            Dim bFace(1024 * 1024) As Byte
                                            Dim iBner As Integer = 0
                                            ' The photo is fetched by the file name "<userID>.jpg"
                                            ' into a buffer of just over 1 MB, and iBner receives
                                            ' its byte length. The MemoryStream covers only those
                                            ' iBner bytes, so ToArray yields just the photo. That
                                            ' is Base64-encoded and then encrypted.
                                            If eDataTransfer1SyncUserInfo(times).GetUserFacePhotoByName(1, sFileName, bFace(0), iBner) Then
                                                If iBner <> 0 Then
                                                    Dim ms As MemoryStream = New MemoryStream(bFace, 0, iBner)
                                                    Try
                                                        Dim bmpResult As Byte() = ms.ToArray()
                                                        Dim fingerFaceImage As String = System.Convert.ToBase64String(bmpResult)
                                                        Dim objEncryption As New eTimeTrackLiteLibrary.Utilities.Encryption64
                                                        sFaceString = objEncryption.Encrypt(fingerFaceImage, "ENCRYPTION_KEY_PLACEHOLDER")
                                                        faceCount = faceCount + 1
                                                        sFaceValid = "121"
                                                    Finally
                                                        If (ms IsNot Nothing) Then
                                                            CType(ms, IDisposable).Dispose()
                                                        End If
                                                    End Try
                                                End If
                                            End If
                                        Else
                                            ' The face template is read with fixed argument 50 and
                                            ' counted only when FaceSize comes back non-zero. It
                                            ' is encrypted as returned, without Base64 encoding.
                                            If eDataTransfer1SyncUserInfo(times).GetUserFaceStr(1, CStr(lngUserID), 50, FaceString1, FaceSize) Then
                                                If FaceSize <> 0 Then
                                                    Dim sFaceTemplate As String = FaceString1
                                                    Dim objEncryption As New eTimeTrackLiteLibrary.Utilities.Encryption64
                                                    sFaceString = objEncryption.Encrypt(sFaceTemplate, "ENCRYPTION_KEY_PLACEHOLDER")
                                                    faceCount = faceCount + 1
                                                End If
                                            End If
                                        End If
                                    End If
                                    ' The list starts empty, so SaveEmployeePalm receives an empty
                                    ' list whenever the palm block is skipped or fails.
                                    Dim listBioTemplate As New List(Of eTimeTrackLiteLibrary.Data.Master.BioDataBioTemplate)
                                    Dim Osversion As String = System.Environment.GetEnvironmentVariable("PROCESSOR_ARCHITECTURE") & ""

                                    ' The palm block runs only when "64" is absent from
                                    ' PROCESSOR_ARCHITECTURE or sits at position 0. For example,
                                    ' "x86" gives -1 and runs the block, while "AMD64" gives 3 and
                                    ' skips it. Appending "" keeps a missing variable from being
                                    ' Nothing.
                                    If (Osversion.IndexOf("64") <= 0) Then
                                        Try
                                            If (bIsPalmSupported = True) Then
                                                ' The filter selects this user's records of type 8.
                                                ' For user 25 it is "Type=8", a tab, then "Pin=25".
                                                Dim sdwEnrollNumber As String = String.Format("Type={0}" + vbTab + "Pin={1}", "8", lngUserID)
                                                Dim sPalmDataCount As Integer = eDataTransfer1SyncUserInfo(times).SSR_GetDeviceDataCount("Pers_Biotemplate", sdwEnrollNumber, String.Empty)
                                                Dim iMaxRecordsAtPalmTime As Integer = 6
                                                Dim sPalmData As String = String.Empty
                                                Dim iPalmBuffsize As Integer = 0
                                                Dim bPersBioSuccess As Boolean = True
                                                Dim iErrCode As Integer
                                                Dim iTryCount As Integer = 0
                                                While True
                                                    sPalmData = String.Empty
                                                    ' The buffer size grows with the record count
                                                    ' reported for this user. For example, 2 records
                                                    ' give 2 × 3500 × 6 = 42000. A count of 0 gives a
                                                    ' size of 0.
                                                    iPalmBuffsize = sPalmDataCount * 3500 * iMaxRecordsAtPalmTime
                                                    Dim sData As String = String.Empty
                                                    Try
                                                        bPersBioSuccess = eDataTransfer1SyncUserInfo(times).SSR_GetDeviceData(1, sPalmData, iPalmBuffsize, "Pers_Biotemplate", "*", sdwEnrollNumber, sData)
                                                    Catch ex As Exception
                                                        bPersBioSuccess = False
                                                        iErrCode = 0
                                                        eDataTransfer1SyncUserInfo(times).GetLastError(iErrCode)
                                                    End Try
                                                    If (bPersBioSuccess = True) Then
                                                        Exit While
                                                    ElseIf (bPersBioSuccess = False) Then
                                                        ' The device is tried at most three times: attempts
                                                        ' run at iTryCount 0, 1 and 2, and the loop exits
                                                        ' after the third failure. After a success,
                                                        ' sPalmData holds the response.
                                                        If iTryCount = 2 Then
                                                            Exit While
                                                        End If
                                                    End If
                                                    iTryCount = iTryCount + 1
                                                End While
                                                Dim alUploadPersBiotemplate As New List(Of String)
                                                If (bPersBioSuccess = True) Then
                                                    alUploadPersBiotemplate.Add(sPalmData)
                                                End If
                                                listBioTemplate = New List(Of eTimeTrackLiteLibrary.Data.Master.BioDataBioTemplate)
                                                For i = 0 To alUploadPersBiotemplate.Count - 1
                                                    Dim sPalmFileData As String = alUploadPersBiotemplate.Item(i)
                                                    Dim separator() As String = New String(1) {}
                                                    separator(0) = vbLf
                                                    separator(1) = vbCrLf + vbCrLf
                                                    ' The response is split on LF and on double CRLF,
                                                    ' and empty pieces are dropped. The first piece is
                                                    ' skipped (j starts at 1), and each later piece is
                                                    ' parsed as one palm record.
                                                    Dim splitValues() As String = sPalmFileData.Split(separator, StringSplitOptions.RemoveEmptyEntries)
                                                    For j = 1 To splitValues.Length - 1
                                                        Dim sPalmBioData As String = splitValues(j)
                                                        Dim oBiodataTemplate As New eTimeTrackLiteLibrary.Data.Master.BioDataBioTemplate
                                                        getBioTemplateFromBuffer(splitValues(j), oBiodataTemplate)
                                                        listBioTemplate.Add(oBiodataTemplate)
                                                    Next
                                                Next

                                                ' palmCount counts users with at least one palm
                                                ' record, not the records themselves.
                                                If listBioTemplate.Count > 0 Then
                                                    palmCount = palmCount + 1
                                                End If
                                            End If
                                        Catch ex As Exception
                                        End Try
                                    End If

                                    Dim employeeId As Integer = 0
                                    Dim iOriginalValue As Integer = lngAccessControlPrivilege

                                    ' The employee is looked up by the device user ID. The
                                    ' privilege and name are passed along, and the call may change
                                    ' the privilege. iOriginalValue keeps the value the device
                                    ' reported.
                                    eTimeTrackLiteLibrary.Manage.EmployeeManagement.getEmployeeIdbyDeviceCode(CStr(lngUserID), objLoginUser.UserId, employeeId, objErrorObj, lngAccessControlPrivilege, strUserName, 0)
                                    eTimeTrackLiteLibrary.Manage.DeviceManagement.SaveEmployeeBio(employeeId, strUserCardNumber, stringCardNumber, iAccGroup, alTemplateData, sFaceString, sVersion, objErrorObj, alTemplateIndex, sFaceValid, -1)
                                    ' If the lookup changed the privilege, the device's original
                                    ' value is restored and saved, so the device's privilege is
                                    ' the one stored.
                                    If iOriginalValue <> lngAccessControlPrivilege Then
                                        lngAccessControlPrivilege = iOriginalValue
                                        eTimeTrackLiteLibrary.Manage.DeviceManagement.SaveEmployeePrivilege(employeeId, lngAccessControlPrivilege.ToString, objErrorObj)
                                    End If
                                    ' Palm templates are saved after the bio record for the same
                                    ' employeeId. When none were read, this is an empty list.
                                    eTimeTrackLiteLibrary.Manage.DeviceManagement.SaveEmployeePalm(employeeId, listBioTemplate, objErrorObj)
                                    userCount = userCount + 1

                                End If
                            End While

                            Dim syncUserStats As String
                            syncUserStats = "Download Stats: " + vbCrLf + vbCrLf
                            syncUserStats = syncUserStats + "Users: " + CStr(userCount) + vbCrLf
                            syncUserStats = syncUserStats + "Cards: " + CStr(cardCount) + vbCrLf
                            syncUserStats = syncUserStats + "Fingerprints: " + CStr(fingerprintCount) + vbCrLf
                            syncUserStats = syncUserStats + "Faces: " + CStr(faceCount) + vbCrLf
                            syncUserStats = syncUserStats + "Palms: " + CStr(palmCount) + vbCrLf
                        End If
                    Else
                        ' The device answered but its activation was not confirmed, so no users
                        ' are read. This status follows the "online" entry already added above.
                        AddDeviceStatus(deviceId, "W Device Error , Failed to Connect device.")
                    End If
                Else
                    AddDeviceStatus(deviceId, "offline")
                End If

                ' The control is disconnected and disposed after each device, so a later run needs
                ' new control instances.
                eDataTransfer1SyncUserInfo(times).Disconnect()
                eDataTransfer1SyncUserInfo(times).Dispose()
            Catch ex As Exception
                ' Any exception in this device's pass is reported with its message. Cleanup sits
                ' in its own Try so that a failing Disconnect cannot escape, and the loop moves on
                ' to the next device.
                AddDeviceStatus(deviceId, "W Device Error , " & ex.Message)
                Try
                    eDataTransfer1SyncUserInfo(times).Disconnect()
                    eDataTransfer1SyncUserInfo(times).Dispose()
                Catch exDisconnect As Exception
                End Try
                System.Windows.Forms.Application.DoEvents()
            End Try

            times = times + 1
        End While

        ' Returns True once the loop completes; per-device results are known only through the
        ' status entries.
        Return True
    End Function
    ''' <summary>
    ''' Parses one comma-separated palm record into bioTemplate. Each of the ten passes takes the
    ''' text before the first comma and then drops it from buffer. Fields 2 and 9 are parsed as
    ''' integers, fields 5 and 6 form Version as "a.b", and field 10 is the template. For example,
    ''' "p,1,x,y,3,0,z,w,0,ABC" gives Valid 1, Version "3.0", BiodataIndex 0 and template "ABC".
    ''' </summary>
    Private Sub getBioTemplateFromBuffer(ByVal buffer As String, ByRef bioTemplate As eTimeTrackLiteLibrary.Data.Master.BioDataBioTemplate)
        For i As Integer = 1 To 10
            Dim BioTemplateData As String = ""
            ' With no comma left, the whole remaining text is the field. Because Substring(IndexOf
            ' + 1) then keeps the whole buffer, a record with fewer than ten fields repeats its
            ' last field. A non-numeric field 2 or 9 throws from Integer.Parse, and the caller's
            ' Catch ends the palm block.
            If (buffer.IndexOf(","c) > 0) Then
                BioTemplateData = buffer.Substring(0, buffer.IndexOf(","c))
            Else
                BioTemplateData = buffer
            End If
            bioTemplate.Biotype = "Palm"
            'Biotemplate is type 8 for palm
            Select Case i
                Case 2
                    bioTemplate.Valid = Integer.Parse(BioTemplateData)
                Case 5
                    bioTemplate.Version = BioTemplateData
                Case 6
                    bioTemplate.Version += "." + BioTemplateData
                Case 9
                    bioTemplate.BiodataIndex = Integer.Parse(BioTemplateData)
                Case 10
                    bioTemplate.BiodataTemplate = BioTemplateData
            End Select
            buffer = buffer.Substring(buffer.IndexOf(","c) + 1)
        Next
    End Sub
    ''' <summary>
    ''' Marshals itself onto the UI thread when called from a worker, because it updates a form
    ''' control. It stores the current time as "yyyy-MM-dd HH:mm", for example "2024-01-05 09:30",
    ''' and then shows the value as read back from AppSettings.
    ''' </summary>
    Public Sub UpdateSyncUserInfoFlag()
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf UpdateSyncUserInfoFlag))
        Else
            UpdateConfigFile("LastSyncUserInfoDate", Now.ToString("yyyy-MM-dd HH:mm"))
            lnkSyncUserInfo.Text = "Last Run:" & ConfigurationManager.AppSettings("LastSyncUserInfoDate")
        End If
    End Sub
    ''' <summary>
    ''' Opens the date picker modally at the mouse position, preset with the hour and minute
    ''' dropdowns joined as "HH:MM" and pointed at this link label. Settings are saved only after
    ''' the dialog closes.
    ''' </summary>
    Private Sub lnkSyncUserInfo_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSyncUserInfo.LinkClicked
        Dim frmDtTime As New frmDatePicker
        frmDtTime.Location = MousePosition
        frmDtTime.mTargetlnkLabel = lnkSyncUserInfo
        frmDtTime.HourMinuteValue = drp_SyncUserInfoHour.SelectedItem.ToString() & ":" & drp_SyncUserInfoMinute.SelectedItem.ToString()
        frmDtTime.ShowDialog()
        SaveSettings()
    End Sub
    ''' <summary>
    ''' Intended to run on a worker thread. The controls are created first (marshalled to the UI
    ''' thread), and the last-run flag is updated only when the date-time sync reports success.
    ''' SyncDateTime is cleared before Abort, because nothing after Abort runs on this thread.
    ''' </summary>
    Private Sub SyncServerDateTime()
        CreateDeviceForSyncDateTime()
        If SyncDeviceDateTime() Then
            UpdateSyncDateTimeFlag()
        End If
        SyncDateTime = False
        CurrentThread.Abort()
    End Sub
    ''' <summary>
    ''' Rebuilds the control array used for date-time sync on the UI thread, because the ActiveX
    ''' controls must be created and added to the form there. Each control's AccessibleName is set
    ''' to its row index, so controls and rows correspond one to one.
    ''' </summary>
    Public Sub CreateDeviceForSyncDateTime()
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf CreateDeviceForSyncDateTime))
        Else
            System.Windows.Forms.Application.DoEvents()
            ' Resetting the array to Nothing and the counter to -1 makes the ReDim Preserve below
            ' fill the array from index 0.
            eDataTransfer1SyncDateTime = Nothing
            eDatatransferNumberSyncDateTime = -1

            Dim objErrorObj As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
            objDataViewSyncDeviceDateTime = New DataView
            eTimeTrackLiteLibrary.Manage.DeviceManagement.GetDeviceDetails(objDataViewSyncDeviceDateTime, objErrorObj, "", "")
            Dim i As Integer
            Dim dataTableAllDeviceForSyncDateTime As DataTable = New DataTable()
            dataTableAllDeviceForSyncDateTime = objDataViewSyncDeviceDateTime.ToTable()
            Try
                ' Only the first row with DeviceSName 'Mobile' is removed. For example, rows A,
                ' Mobile, B become A, B, and controls 0 and 1 pair with A and B. With no such row,
                ' the (0) indexing throws, the Catch swallows it, and the DataView from
                ' GetDeviceDetails is kept unchanged.
                Dim rowDel As DataRow = dataTableAllDeviceForSyncDateTime.Select("DeviceSName='Mobile'")(0)
                Dim index As Integer = dataTableAllDeviceForSyncDateTime.Rows.IndexOf(rowDel)
                If index >= 0 Then
                    dataTableAllDeviceForSyncDateTime.Rows.RemoveAt(index)
                End If
                objDataViewSyncDeviceDateTime = New DataView()
                ' The view is switched to the copied table's DefaultView, so the row loop below
                ' counts only the remaining rows.
                objDataViewSyncDeviceDateTime = dataTableAllDeviceForSyncDateTime.DefaultView
            Catch ex As Exception
            End Try

            For i = 0 To objDataViewSyncDeviceDateTime.Table.Rows.Count - 1
                eDatatransferNumberSyncDateTime = eDatatransferNumberSyncDateTime + 1
                ReDim Preserve eDataTransfer1SyncDateTime(eDatatransferNumberSyncDateTime)
                ' One new control is created per row, grown one slot at a time. CreateControl must
                ' run before the control is added to the form.
                eDataTransfer1SyncDateTime(eDatatransferNumberSyncDateTime) = New AxZKEMKeeper.AxCZKEM()
                eDataTransfer1SyncDateTime(eDatatransferNumberSyncDateTime).AccessibleName = CStr(i)
                eDataTransfer1SyncDateTime(eDatatransferNumberSyncDateTime).CreateControl()
                Controls.Add(eDataTransfer1SyncDateTime(eDatatransferNumberSyncDateTime))
            Next
            System.Windows.Forms.Application.DoEvents()
        End If
    End Sub
End Class
