Imports eTimeTrackLiteLibrary.Data
Imports eTimeTrackLiteLibrary.Manage
Imports System.IO
Imports System.Web
Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Data.Master
Imports eTimeTrackLiteLibrary.Data.Common
Imports eTimeTrackLiteLibrary.Utilities
Imports System.Collections.Generic

''' <summary>
''' Edits one device record and drives the physical device through the embedded eDataTransfer
''' control. Load fills the drop-downs and, when DeviceId is nonzero, copies the stored record into
''' them; Save writes them back through DeviceManagement and adds an audit entry. Buttons that talk
''' to the device call CheckConnection first. It connects over TCP/IP or USB, sets
''' IsValidActivatedDevice from the activation-code check and records online or offline status; most
''' actions then run only when that flag is set and finish with Disconnect. The users tab lists
''' enrolled users with their biometric counts, and its checked rows choose which users are deleted,
''' re-privileged or downloaded into the database.
''' </summary>
Public Class frmDeviceDetails
    ''' <summary>
    ''' Set True after a save attempt and cleared by the Close button, so it shows whether this
    ''' dialog wrote the device record.
    ''' </summary>
    Public IsDirty As Boolean = False
    ''' <summary>
    ''' Zero, which is what Nothing means for an Integer, marks a new device. Any other value makes
    ''' Load fetch that record and makes Save update it instead of adding one.
    ''' </summary>
    Public DeviceId As Integer
    ''' <summary>
    ''' Becomes True once the users tab has listed the device's users, so returning to the tab does
    ''' not reconnect. Refresh, delete and privilege changes clear it to force a full reload.
    ''' </summary>
    Private LoadUsersFlag As Boolean = False
    ''' <summary>
    ''' Percentage added per processed user, computed as 100 divided by the number of users to
    ''' process.
    ''' </summary>
    Dim ProgressBarIncrementValue As Double
    ''' <summary>
    ''' Running progress percentage, kept as a Double so fractional steps add up without rounding
    ''' each time.
    ''' </summary>
    Dim ProgressBarValue As Double = 0
    Private dsEmployeeBiometricDetails As DataSet
    ''' <summary>
    ''' Result of the activation-code check in the most recent connected CheckConnection call. Every
    ''' protected action reads it right after that call.
    ''' </summary>
    Dim IsValidActivatedDevice As Boolean = False
    ''' <summary>
    ''' Disconnects and removes the transfer control so no device session outlives the form.
    ''' </summary>
    Private Sub frmDeviceDetails_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        disposeDataTransferControl()
    End Sub

    ''' <summary>
    ''' The drop-down lists are bound before LoadDetails runs because LoadDetails selects the stored
    ''' values by their item text.
    ''' </summary>
    Private Sub frmDeviceDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The transfer control is used only for its device calls and stays hidden.
        eDataTransfer.Visible = False
        LoadDeviceDirection()
        LoadConnectionType()
        LoadComPort()
        LoadBaudRates()
        LoadDeviceLocation()
        ' Default face type for a new device; LoadDetails overwrites it when an existing record is
        ' edited.
        Me.drp_FaceDeviceType.SelectedItem = "Normal"
        ' For an Integer, Nothing equals 0. A DeviceId of 5 therefore loads record 5 and retitles
        ' the form, while 0 keeps the add-device form.
        If Me.DeviceId <> Nothing Then
            Me.LoadDetails()
            Me.Text = "Update Device"
        End If
    End Sub

    ''' <summary>
    ''' Opens a session on machine number 1 and checks activation. The return value only says
    ''' whether the connection succeeded; activation is reported separately in
    ''' IsValidActivatedDevice, so callers test both. The session stays open, and callers close it
    ''' with Disconnect.
    ''' </summary>
    Public Function CheckConnection() As Boolean
        Dim ConnectionString As String = ""
        ConnectionString = Trim(txt_IpAddress.Text)
        Dim connectionType As String = ""
        connectionType = ""
        Dim IsConnected As Boolean = False
        connectionType = drp_ConnectionType.SelectedItem
        If connectionType = "Tcp/IP" Then
            ' A blank or "0" comm key sets password 0. Any other value must parse as an integer,
            ' or the attempt ends before dialling. For example, "1234" sets password 1234, while
            ' "abc" shows an error and returns False.
            If (txt_CommKey.Text <> "" And txt_CommKey.Text <> "0") Then
                If CommonFunctions.ValidateInteger(txt_CommKey.Text) Then
                    Dim iCommKey = CInt(txt_CommKey.Text)
                    Me.eDataTransfer.SetCommPassword(iCommKey)
                Else
                    MessageBox.Show("Please enter Comm Key as a numeric value.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            Else
                Me.eDataTransfer.SetCommPassword(0)
            End If
            ' TCP connections always use port 4370, with the trimmed IP text as the host.
            IsConnected = eDataTransfer.Connect_Net(ConnectionString, 4370)
            Dim sProductCode As String
            ' The product code is read even when Connect_Net failed. Only a connected device whose
            ' trimmed code differs from the literal "x 2008" is rejected and disconnected.
            Call eDataTransfer.GetProductCode(1, sProductCode)
            If IsConnected = True And Trim(sProductCode) <> "x 2008" Then
                eDataTransfer.Disconnect()
                IsConnected = False
                MessageBox.Show(" S Device Error , Failed to Connect device", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            ' Any connection type other than "Tcp/IP" is handled as USB on machine 1.
            IsConnected = eDataTransfer.Connect_USB(1)
        End If
        ' A device rejected for its product code also reaches this point, so the user sees both
        ' messages.
        If Not IsConnected Then
            MessageBox.Show("Unable to connect the device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        If IsConnected Then
            Dim objErrorObj As New ErrorObj()

            Dim SerialNumber As String = ""
            Dim SerialNumberEntered As String = Me.txt_DeviceActivationCode.Text
            Dim ActualDeviceActivationCode As String = ""
            Dim IsMatchFound As Boolean = False
            ' Reset before the check so that a success from an earlier connection cannot carry
            ' over.
            IsValidActivatedDevice = False
            Dim serviceResultAdd As String = ""
            eDataTransfer.GetSerialNumber(1, SerialNumber)
            ' The library derives the expected code from the device's serial number. The text
            ' typed in the activation field is compared against that code.
            eTimeTrackLiteLibrary.Manage.DeviceManagement.GetActualDeviceActivationCode(SerialNumber, ActualDeviceActivationCode)

            Dim tableActivationCode As New DataTable("SourceTableName")
            ' A metadata table built from the serial number and the master settings is sent to the
            ' activation web service together with the typed code.
            eTimeTrackLiteLibrary.Manage.DeviceManagement.CreateMetaDatatableForDeviceActivationService(tableActivationCode, SerialNumber, Main.ObjMasterSettings)
            ' Only a mismatch calls the service. A match skips the network call and stores a
            ' non-empty placeholder result instead.
            If SerialNumberEntered <> ActualDeviceActivationCode Then

                Try
                    Dim objService As New DeviceActivationReference.DeviceActivationCodeWebService()
                    ' Timeout is in milliseconds, so the service call is abandoned after 10
                    ' seconds.
                    objService.Timeout = 10000
                    serviceResultAdd = objService.CheckForDeviceActivationCode(tableActivationCode, SerialNumberEntered)
                    ' A non-empty typed code is written to the device record whatever the service
                    ' answered.
                    If SerialNumberEntered <> "" Then
                        eTimeTrackLiteLibrary.Manage.DeviceManagement.UpdateDeviceActivationCodeByDeviceId(Me.DeviceId, SerialNumberEntered, objErrorObj)
                    End If
                Catch ex As Exception
                    ' Any service or database exception is turned into an empty result.
                    serviceResultAdd = ""
                End Try
            Else

                serviceResultAdd = "Already exists in DB"
            End If


            ' A non-empty result passes only when the typed and expected codes match. An empty
            ' result marks the device as activated; this happens when the service returned empty,
            ' timed out or threw. For example, typed "A", expected "B" and a service answer of
            ' "no" leave the flag False.
            If serviceResultAdd <> "" Then
                If SerialNumberEntered = ActualDeviceActivationCode Then

                    IsMatchFound = True

                    Me.IsValidActivatedDevice = IsMatchFound
                End If
            Else
                IsMatchFound = True
                Me.IsValidActivatedDevice = IsMatchFound
            End If
            ' Status is recorded for every attempt, online when connected and offline otherwise,
            ' under the current DeviceId, which is 0 for an unsaved device.
            AddDeviceStatus(DeviceId, "online")
        Else
            AddDeviceStatus(DeviceId, "offline")

        End If
        Return IsConnected
    End Function

    ''' <summary>
    ''' The ErrorObj filled by DeviceManagement is not inspected afterwards.
    ''' </summary>
    Public Sub AddDeviceStatus(ByVal DeviceId As Integer, ByVal DeviceStatus As String)
        Dim objErrorObj As New ErrorObj()
        DeviceManagement.AddDeviceStatus(DeviceId, DeviceStatus, objErrorObj)
    End Sub

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        ' The untrimmed text is compared, so " Mobile" with a leading space passes this check.
        If Me.txt_DeviceShortName.Text = "Mobile" Then

            MessageBox.Show("Device short name cannot be 'Mobile'", "Message", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        SaveDeviceDetails()
        ' Set even when the save failed and the form stayed open.
        IsDirty = True
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        ' Close is requested first, and the flag is still cleared afterwards, so a caller reading
        ' IsDirty after the dialog sees False on this path.
        Me.Close()
        IsDirty = False
    End Sub

    ''' <summary>
    ''' Copies the form into a Device object, then inserts or updates it depending on DeviceId. It
    ''' writes one audit entry whose description records success or failure. The form closes only on
    ''' success.
    ''' </summary>
    Public Sub SaveDeviceDetails()
        Dim objErrorObj As New ErrorObj()
        Dim objDevice As New Device()
        Dim Message As String = ""
        objDevice.ConnectionType = drp_ConnectionType.SelectedItem
        ' The display labels map to the stored codes in, out, altinout and inout. LoadDetails
        ' applies the reverse mapping, so the two lists must change together.
        If (drp_DeviceDiretion.SelectedItem = "In Device") Then
            objDevice.DeviceDirection = "in"
        ElseIf (drp_DeviceDiretion.SelectedItem = "Out Device") Then
            objDevice.DeviceDirection = "out"
        ElseIf drp_DeviceDiretion.SelectedItem = "Alternate In/Out Device" Then
            objDevice.DeviceDirection = "altinout"
        ElseIf drp_DeviceDiretion.SelectedItem = "System Direction(In/Out) Device" Then
            objDevice.DeviceDirection = "inout"
        End If
        objDevice.DeviceFName = Trim(txt_DeviceFName.Text)
        objDevice.DeviceSName = Trim(txt_DeviceShortName.Text)
        ' Only the address field that belongs to the chosen connection type is kept; the other is
        ' blanked. The baud rate is always saved empty.
        If (objDevice.ConnectionType = "Tcp/IP") Then
            objDevice.IpAddress = Trim(txt_IpAddress.Text)
            objDevice.BaudRate = ""
            objDevice.ComPort = ""
        Else
            objDevice.IpAddress = ""
            objDevice.BaudRate = ""
            objDevice.ComPort = drp_ComPort.SelectedItem
        End If
        If (rbtn_Attendance.Checked) Then
            objDevice.DeviceType = "Attendance"
        ElseIf (rbtn_Canteen.Checked) Then
            objDevice.DeviceType = "Canteen"
        ElseIf (rbtn_Access.Checked) Then
            objDevice.DeviceType = "Access"
        End If
        objDevice.SerialNumber = Trim(txt_SerialNo.Text)
        objDevice.DeviceId = Me.DeviceId
        ' Stored as text; whether it is numeric is checked only when connecting.
        objDevice.CommKey = Trim(txt_CommKey.Text)
        objDevice.DeviceLocation = Trim(drp_DeviceLocation.Text)
        objDevice.DeviceActivationCode = Trim(txt_DeviceActivationCode.Text)

        objDevice.FaceDeviceType = Me.drp_FaceDeviceType.Text
        ' Audit Log
        Dim objAuditLog As New AuditLogs()
        objAuditLog.AuditLogType = "AdminAuditLogs"
        objAuditLog.UserName = Main.objLoginUser.Login
        ' Fills the IP address, timestamp and URL detail. The operation type and description are
        ' added further down.
        GenerateAuditLog(objAuditLog)
        If (Me.DeviceId <> Nothing) Then
            ' Audit Log
            objAuditLog.OperationType = "Update Device " & objDevice.DeviceSName
            objDevice.DeviceId = Me.DeviceId
            DeviceManagement.UpdateDeviceById(objDevice, objErrorObj)
            Message = "Updated"
        Else
            ' Audit Log
            objAuditLog.OperationType = "Add Device " & objDevice.DeviceSName
            ' DeviceId is 0 on this branch.
            DeviceManagement.AddDevice(Me.DeviceId, objDevice, objErrorObj)
            Message = "Added"
        End If
        ' An empty error message counts as success for every DeviceManagement call in this form.
        If objErrorObj.Message = "" Then
            objAuditLog.Description = "Success."
            AuditLogManagement.AddAuditLogDetails(objAuditLog)
            MessageBox.Show("Device " & Message & " Successfully", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            IsDirty = True
            Me.Close()
        Else
            objAuditLog.Description = "Failure."
            AuditLogManagement.AddAuditLogDetails(objAuditLog)
            MessageBox.Show(objErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Binds the location names from the database. On error the list is left unbound and the
    ''' message is shown.
    ''' </summary>
    Public Sub LoadDeviceLocation()
        Dim objErrorObj As New ErrorObj()
        Dim NewList As New ArrayList()
        objErrorObj = New ErrorObj()
        DeviceManagement.GetLocationlist(NewList, objErrorObj)
        If objErrorObj.Message <> "" Then
            MessageBox.Show(objErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Me.drp_DeviceLocation.DataSource = NewList
        End If
    End Sub
    Public Sub LoadDeviceDirection()
        ' These labels must match the ones tested in SaveDeviceDetails and set in LoadDetails.
        Dim deviceDiretion As String() = {"In Device", "Out Device", "Alternate In/Out Device", "System Direction(In/Out) Device"}
        Me.drp_DeviceDiretion.DataSource = deviceDiretion

    End Sub
    Public Sub LoadConnectionType()
        ' The strings "Tcp/IP" and "USB" are compared literally elsewhere in this form.
        Dim connectionType As String() = {"Tcp/IP", "USB"}
        Me.drp_ConnectionType.DataSource = connectionType


    End Sub
    Private Sub LoadBaudRates()
        ' The baud-rate box is disabled in both connection modes and saved empty, so this list is
        ' only displayed.
        Dim baudrates As String() = {"115200", "300", "1200", "2400", "4800", "9600", "19200", "38400", "57600", "100", "230400", "460800", "921600"}
        Me.drp_BaudRate.DataSource = baudrates
    End Sub
    Public Sub LoadComPort()
        Dim Comport As String() = {"Com1", "Com2", "Com3", "Com4", "Com5", "Com6", "Com7", "Com8", "Com9", "Com10"}
        Me.drp_ComPort.DataSource = Comport
    End Sub

    ''' <summary>
    ''' Fetches the record for DeviceId and puts each field into its control. An unrecognised
    ''' direction or type code leaves the previous selection in place.
    ''' </summary>
    Public Sub LoadDetails()
        Dim objErrorObj As New ErrorObj
        Dim objDevice = New Device()
        objDevice.DeviceId = Me.DeviceId
        DeviceManagement.GetDeviceDetailsById(objDevice, objErrorObj)
        If objErrorObj.Message <> "" Then
            MessageBox.Show(objErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Me.drp_ConnectionType.SelectedItem = objDevice.ConnectionType
            If (objDevice.DeviceDirection = "in") Then
                Me.drp_DeviceDiretion.SelectedItem = "In Device"
            ElseIf (objDevice.DeviceDirection = "out") Then
                Me.drp_DeviceDiretion.SelectedItem = "Out Device"
            ElseIf (objDevice.DeviceDirection = "altinout") Then
                Me.drp_DeviceDiretion.SelectedItem = "Alternate In/Out Device"
            ElseIf (objDevice.DeviceDirection = "inout") Then
                Me.drp_DeviceDiretion.SelectedItem = "System Direction(In/Out) Device"
            End If
            If objDevice.DeviceType = "Attendance" Then
                Me.rbtn_Attendance.Checked = True
            ElseIf objDevice.DeviceType = "Canteen" Then
                Me.rbtn_Canteen.Checked = True
            ElseIf objDevice.DeviceType = "Access" Then
                Me.rbtn_Access.Checked = True
            End If
            Me.txt_DeviceFName.Text = objDevice.DeviceFName
            Me.txt_DeviceShortName.Text = objDevice.DeviceSName
            Me.txt_IpAddress.Text = objDevice.IpAddress
            ' Keeps the stored IP in a label next to the editable box.
            Me.lbl_OldIpAddress.Text = objDevice.IpAddress
            Me.txt_SerialNo.Text = objDevice.SerialNumber
            Me.txt_CommKey.Text = objDevice.CommKey
            Me.drp_BaudRate.SelectedItem = objDevice.BaudRate
            Me.drp_ComPort.SelectedItem = objDevice.ComPort
            Me.drp_DeviceLocation.Text = objDevice.DeviceLocation
            Me.txt_DeviceActivationCode.Text = objDevice.DeviceActivationCode
            Me.drp_FaceDeviceType.SelectedItem = objDevice.FaceDeviceType
        End If
    End Sub

    ''' <summary>
    ''' Baud rate stays disabled for both types. TCP enables the IP box, and USB enables the COM
    ''' port list.
    ''' </summary>
    Private Sub drp_ConnectionType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drp_ConnectionType.SelectedIndexChanged
        If drp_ConnectionType.SelectedItem = "Tcp/IP" Then
            drp_BaudRate.Enabled = False
            drp_ComPort.Enabled = False
            txt_IpAddress.Enabled = True
        Else
            drp_BaudRate.Enabled = False
            txt_IpAddress.Enabled = False
            drp_ComPort.Enabled = True
        End If
    End Sub
    Public Sub disposeDataTransferControl()
        eDataTransfer.Disconnect()
        Me.Controls.Remove(eDataTransfer)
    End Sub
    ''' <summary>
    ''' Connects, reports success, and then disconnects and hides the control whether or not the
    ''' connection and activation passed.
    ''' </summary>
    Private Sub btn_TestConnection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TestConnection.Click
        If CheckConnection() Then
            MessageBox.Show("Connected to device successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        eDataTransfer.Disconnect()
        eDataTransfer.Visible = False
    End Sub

    ''' <summary>
    ''' Follows the pattern of the action buttons: connect, require activation, perform one device
    ''' call, then RefreshData, Disconnect and hide. The cleanup runs even when connecting failed.
    ''' </summary>
    Private Sub btn_SetSystemDateTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SetSystemDateTime.Click
        If CheckConnection() Then
            If Me.IsValidActivatedDevice = True Then
                ' Pushes the PC's current date and time to machine 1; only a True return is
                ' reported.
                If eDataTransfer.SetDeviceTime(1) Then
                    MessageBox.Show("System date time updated to device successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show("W Device Error , Failed to Connect device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        eDataTransfer.RefreshData(1)
        eDataTransfer.Disconnect()
        eDataTransfer.Visible = False
    End Sub

    Private Sub btn_ClearLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ClearLogs.Click

        If CheckConnection() Then
            If Me.IsValidActivatedDevice = True Then
                If eDataTransfer.ClearGLog(1) Then
                    MessageBox.Show("Logs clear from device successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show("W Device Error , Failed to Connect device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        eDataTransfer.RefreshData(1)
        eDataTransfer.Disconnect()
        eDataTransfer.Visible = False
    End Sub

    Private Sub btn_ClearAdminPrivilege_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ClearAdminPrivilege.Click

        If CheckConnection() Then
            If Me.IsValidActivatedDevice = True Then
                If eDataTransfer.ClearAdministrators(1) Then
                    MessageBox.Show("Administrator privilege cleared successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show("W Device Error , Failed to Connect device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        eDataTransfer.RefreshData(1)
        eDataTransfer.Disconnect()
        eDataTransfer.Visible = False
    End Sub

    Private Sub btn_ViewDeviceStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ViewDeviceStatus.Click

        ' Collects the device counters into the status dialog before showing it modally.
        If CheckConnection() Then
            If Me.IsValidActivatedDevice = True Then
                Dim frmViewDeviceStatus As New frmViewDeviceStatus()
                ' Each status code fills the count property of the status form named next to it.
                eDataTransfer.GetDeviceStatus(1, 1, frmViewDeviceStatus.AdminCount)
                eDataTransfer.GetDeviceStatus(1, 2, frmViewDeviceStatus.RegisterUserCount)
                eDataTransfer.GetDeviceStatus(1, 3, frmViewDeviceStatus.FingerPrintTemplateCount)
                eDataTransfer.GetDeviceStatus(1, 4, frmViewDeviceStatus.PasswordUserCount)
                eDataTransfer.GetDeviceStatus(1, 6, frmViewDeviceStatus.AttLogsCount)
                ' The face count defaults to zero. It is read from the device only when the
                ' FaceFunOn option is "1".
                frmViewDeviceStatus.FaceCount = CInt("0")
                Dim tempvalue As String = ""
                tempvalue = ""
                Dim istFTAbled As Boolean = False
                eDataTransfer.GetSysOption(1, "FaceFunOn", tempvalue)

                Try
                    Dim BioDataSupport As String = String.Empty
                    eDataTransfer.GetSysOption(1, "BiometricType", BioDataSupport)
                    If Not String.IsNullOrEmpty(BioDataSupport) Then
                        ' Palm support is flagged when the BiometricType option has at least nine
                        ' characters and its ninth character, at index 8, equals 1. For example,
                        ' "000000001" sets the flag and "00000000" does not. Read errors leave the
                        ' flag False.
                        If BioDataSupport.Length >= 9 AndAlso BioDataSupport(8).ToString() = 1 Then
                            istFTAbled = True
                        End If

                    End If
                Catch ex As Exception

                End Try


                ' In VB string comparison Nothing equals "", so this test comes down to tempvalue
                ' = "1".
                If tempvalue <> Nothing And tempvalue <> "" And tempvalue = "1" Then
                    eDataTransfer.GetDeviceStatus(1, 21, frmViewDeviceStatus.FaceCount)
                End If


                Dim PalmCount As Integer = 0

                Dim architecture As String = System.Environment.GetEnvironmentVariable("PROCESSOR_ARCHITECTURE") & ""
                ' Palm counting runs only when PROCESSOR_ARCHITECTURE has no "64" after its first
                ' character. "x86" gives -1 and is counted; "AMD64" gives 3 and is skipped,
                ' leaving PalmCount at 0.
                If architecture.IndexOf("64") <= 0 Then
                    If istFTAbled Then
                        Dim strQuery As String = String.Format("Type={0}", "8")
                        ' Counts the Pers_Biotemplate records with Type 8 across the whole device.
                        PalmCount = eDataTransfer.SSR_GetDeviceDataCount("Pers_Biotemplate", strQuery, String.Empty)
                    End If
                End If
                frmViewDeviceStatus.PalmCount = PalmCount
                frmViewDeviceStatus.ShowDialog()
            Else
                MessageBox.Show("W Device Error , Failed to Connect device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        eDataTransfer.RefreshData(1)
        eDataTransfer.Disconnect()
        eDataTransfer.Visible = False
    End Sub

    ''' <summary>
    ''' Rejects USB devices and lets the user pick a new IP. It then connects through the IP box,
    ''' which still holds the old address, and sends the new one. The box and the database change
    ''' only if the device accepts the address.
    ''' </summary>
    Private Sub btn_ChangeIp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ChangeIp.Click
        If drp_ConnectionType.SelectedItem = "USB" Then
            MessageBox.Show("IP Address in USB device can’t be set.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim frmChangeDeviceIpAddress As New frmChangeDeviceIpAddress()
        frmChangeDeviceIpAddress.IpAddress = txt_IpAddress.Text
        frmChangeDeviceIpAddress.DeviceId = Me.DeviceId

        frmChangeDeviceIpAddress.ShowDialog()
        ' The child dialog's IsDirty means a new address was confirmed; without it nothing touches
        ' the device.
        If (frmChangeDeviceIpAddress.IsDirty = True) Then
            'do connect and than
            If CheckConnection() Then
                If Me.IsValidActivatedDevice = True Then
                    ' A False return is reported as a request to choose a different address.
                    If eDataTransfer.SetDeviceIP(1, frmChangeDeviceIpAddress.IpAddress) Then
                        txt_IpAddress.Text = frmChangeDeviceIpAddress.IpAddress
                        Dim objErrorObj As New ErrorObj()
                        DeviceManagement.UpdateDeviceIpAddressById(frmChangeDeviceIpAddress.IpAddress, Me.DeviceId, objErrorObj)
                        If objErrorObj.Message = "" Then
                            MessageBox.Show("Device Ip Address Changed Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            MessageBox.Show(objErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    Else
                        MessageBox.Show("Please Set Different Ip Address", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    MessageBox.Show("W Device Error , Failed to Connect device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

            ' Cleanup runs only inside this branch because only a confirmed address leads to a
            ' connection attempt.
            eDataTransfer.RefreshData(1)
            eDataTransfer.Disconnect()
            eDataTransfer.Visible = False
        End If
    End Sub
    Public Sub UpLoadFingerPrintInV10(ByVal DeviceStaffCode As String, ByVal FingerPrintData As String)

    End Sub
    Public Sub uploadUsers()

    End Sub

    ''' <summary>
    ''' Passes the current, possibly unsaved, connection settings to the upload dialog. Unlike
    ''' CheckConnection, this check makes no exception for a blank or "0" comm key; the key must
    ''' pass ValidateInteger before the dialog opens.
    ''' </summary>
    Private Sub btn_SyncUserDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SyncUserDetails.Click
        Dim frmUploadUserBio As New frmUploadUsersToOtherDevice()
        frmUploadUserBio.ConnectionType = drp_ConnectionType.SelectedItem
        frmUploadUserBio.IPAddress = txt_IpAddress.Text
        frmUploadUserBio.CommKey = txt_CommKey.Text
        frmUploadUserBio.DeviceId = DeviceId
        frmUploadUserBio.DeviceActivationCode = Me.txt_DeviceActivationCode.Text
        frmUploadUserBio.FaceDeviceType = Me.drp_FaceDeviceType.Text
        If Not CommonFunctions.ValidateInteger(frmUploadUserBio.CommKey) Then
            MessageBox.Show("Please enter Comm Key as a numeric value.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        frmUploadUserBio.ShowDialog()
    End Sub

    ''' <summary>
    ''' Unlike the other action buttons, no RefreshData call follows the restart.
    ''' </summary>
    Private Sub btn_RestartDevice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_RestartDevice.Click
        If CheckConnection() Then
            If Me.IsValidActivatedDevice = True Then
                eDataTransfer.RestartDevice(1)
                MessageBox.Show("Device Restarted Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("W Device Error , Failed to Connect device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        eDataTransfer.Disconnect()
        eDataTransfer.Visible = False
    End Sub
    ''' <summary>
    ''' Sets the "check" cell of every grid row; an empty grid is left as it is.
    ''' </summary>
    Public Sub CheckAllCheckBoxes(ByVal status As Boolean)
        Dim a As Integer
        For a = 0 To dgEmployeeBiometricDetails.Rows.Count - 1
            dgEmployeeBiometricDetails.Item("check", a).Value = status
        Next
    End Sub
    ''' <summary>
    ''' EnableControls and DisableControls bracket long device operations so the grid, its menu and
    ''' the refresh link cannot be used while one runs.
    ''' </summary>
    Public Sub EnableControls()
        lbl_Refresh.Enabled = True
        dgEmployeeBiometricDetails.Enabled = True
        cxtn_UserFp.Enabled = True
        chk_All.Enabled = True
    End Sub
    Public Sub DisableControls()
        lbl_Refresh.Enabled = False
        dgEmployeeBiometricDetails.Enabled = False
        cxtn_UserFp.Enabled = False
        chk_All.Enabled = False
    End Sub
    ''' <summary>
    ''' Index 1 is the users tab. Users load once per LoadUsersFlag cycle; entering the tab again
    ''' only re-enables the controls.
    ''' </summary>
    Private Sub tab_DeviceUsers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tab_DeviceUsers.SelectedIndexChanged
        If Me.tab_DeviceUsers.SelectedIndex = 1 Then
            DisableControls()
            dgEmployeeBiometricDetails.AutoGenerateColumns = False
            If LoadUsersFlag = False Then
                SetInitialValuesForProgessBar()
                Application.DoEvents()
                If CheckConnection() Then
                    Application.DoEvents()
                    Dim DeviceIp As String = ""
                    Dim ConnectionType As String = ""
                    Dim UserCount As Integer
                    Dim ListedUserCount As Integer

                    ' With 8 users each row adds 12.5%. With 0 users the Double division gives
                    ' infinity, and setIncrementProgessBarValues then never moves the bar.
                    ProgressBarIncrementValue = 100

                    eDataTransfer.GetDeviceStatus(1, 2, UserCount)
                    ProgressBarIncrementValue = 100 / UserCount
                    DeviceIp = Me.txt_IpAddress.Text
                    ConnectionType = Me.drp_ConnectionType.SelectedItem
                    ' Set before listing, so a tab event handled during the DoEvents calls inside
                    ' ViewUsersInDevice finds it True and does not start a second load.
                    ' ViewUsersInDevice clears it again on an activation mismatch.
                    LoadUsersFlag = True
                    ViewUsersInDevice(ListedUserCount)
                    ' The label shows the device's own user count, not the number of rows actually
                    ' listed.
                    Me.lbl_UsersCount.Text = "Total " & UserCount & " Users"
                    chk_All.Visible = True
                End If

                ' Runs even after a failed connection attempt.
                eDataTransfer.EnableDevice(1, True)
                eDataTransfer.Disconnect()
                eDataTransfer.Visible = False
            End If
            EnableControls()
        End If

    End Sub
    ''' <summary>
    ''' Shows the bar and its message at zero and clears both the step and the running total.
    ''' Callers set the step afterwards.
    ''' </summary>
    Public Sub SetInitialValuesForProgessBar()
        ProgressBar_Calculate.Value = 0
        lbl_message.Visible = True
        ProgressBar_Calculate.Visible = True


        ProgressBarIncrementValue = 0
        ProgressBarValue = 0
    End Sub
    Public Sub setIncrementProgessBarValues()
        ' Adds a step only while the rounded total stays at or below 100. With 3 users the step is
        ' 33.33, so three rows bring the total to 99.99. A fourth step would round to 133 and is
        ' skipped, so the bar never passes its maximum.
        If (System.Math.Round(ProgressBarValue + ProgressBarIncrementValue) <= 100) Then
            ProgressBarValue = ProgressBarValue + ProgressBarIncrementValue
            ' Assigning the Double to the Integer Value property rounds it, so 33.33 shows as 33.
            ProgressBar_Calculate.Value = ProgressBarValue
            lbl_message.Text = System.Math.Round(ProgressBarValue) & " %"
            ' Lets the window repaint during the long device loop.
            Application.DoEvents()
        End If
    End Sub

    Public Sub SetDefaultValues()

    End Sub
    ''' <summary>
    ''' Fills the grid with every user on the device and their fingerprint, face and palm counts.
    ''' UserCount rises by one per row and is returned by reference. The connection must already be
    ''' open.
    ''' </summary>
    Public Sub ViewUsersInDevice(ByRef UserCount As Integer)
        dgEmployeeBiometricDetails.Rows.Clear()

        Dim sdwEnrollNumber As String
        Dim sName As String = ""
        Dim sPassword As String = ""
        Dim sPrivilege As String = ""
        Dim SCardnumber As String = ""
        Dim iPrivilege As Integer = 0
        Dim FpVersion As String = ""
        Dim ReaderVersion As String = ""
        Dim IsTFT As Boolean = False

        Dim FaceModule As Boolean = False
        Try

            ' Failures reading an option are swallowed, leaving the default empty string.
            eDataTransfer.GetSysOption(1, "~ZKFPVersion", FpVersion)

        Catch ex As Exception

        End Try

        Dim tempvalue As String = ""
        Try

            eDataTransfer.GetSysOption(1, "FaceFunOn", tempvalue)
        Catch ex As Exception

        End Try

        Dim istFTAbled As Boolean = False
        Try
            Dim BioDataSupport As String = String.Empty
            eDataTransfer.GetSysOption(1, "BiometricType", BioDataSupport)
            If Not String.IsNullOrEmpty(BioDataSupport) Then
                If BioDataSupport.Length >= 9 AndAlso BioDataSupport(8).ToString() = 1 Then
                    istFTAbled = True
                End If

            End If
        Catch ex As Exception

        End Try


        Try

            eDataTransfer.GetFirmwareVersion(1, ReaderVersion)

        Catch ex As Exception

        End Try


        If tempvalue <> Nothing And tempvalue <> "" And tempvalue = "1" Then
            FaceModule = True
        End If


        ' Normalises the fingerprint version: anything other than "10", including empty or
        ' missing, becomes "9". For example, "10" stays and "11" becomes "9".
        If FpVersion <> Nothing Then
            If FpVersion = "" Or FpVersion <> "10" Then
                FpVersion = "9"
            End If
        Else
            FpVersion = "9"
        End If
        Application.DoEvents()
        ' The TFT flag decides which family of count calls the helper uses for each user.
        IsTFT = eDataTransfer.IsTFTMachine(1)

        ' ReadAllUserID and ReadAllTemplate load the users and templates into the SDK buffer that
        ' GetAllUserInfo walks through below.
        If eDataTransfer.ReadAllUserID(1) Then
            'read all the user information to the memory
            eDataTransfer.ReadAllTemplate(1)
            'read all the users' fingerprint templates to the memory
            Dim IsSuccess As Boolean = True

            Dim objDbErrorObj As New ErrorObj()

            Dim SerialNumber As String = ""
            Dim SerialNumberEntered As String = Me.txt_DeviceActivationCode.Text
            Dim ActualDeviceActivationCode As String = ""
            Dim IsMatchFound As Boolean = False

            eDataTransfer.GetSerialNumber(1, SerialNumber)


            Dim tableActivationCode As New DataTable("SourceTableName")
            eTimeTrackLiteLibrary.Manage.DeviceManagement.CreateMetaDatatableForDeviceActivationService(tableActivationCode, SerialNumber, Main.ObjMasterSettings)
            eTimeTrackLiteLibrary.Manage.DeviceManagement.GetActualDeviceActivationCode(SerialNumber, ActualDeviceActivationCode)
            Dim serviceResultAdd As String = ""
            ' Repeats the activation rule from CheckConnection, but keeps the result in a local
            ' variable instead of IsValidActivatedDevice.
            If SerialNumberEntered <> ActualDeviceActivationCode Then

                Try
                    Dim objService As New DeviceActivationReference.DeviceActivationCodeWebService()
                    objService.Timeout = 10000
                    serviceResultAdd = objService.CheckForDeviceActivationCode(tableActivationCode, SerialNumberEntered)
                    If SerialNumberEntered <> "" Then
                        eTimeTrackLiteLibrary.Manage.DeviceManagement.UpdateDeviceActivationCodeByDeviceId(Me.DeviceId, SerialNumberEntered, objDbErrorObj)
                    End If
                Catch ex As Exception
                    serviceResultAdd = ""
                End Try
            Else

                serviceResultAdd = "Already exists in DB"
            End If


            If serviceResultAdd <> "" Then
                If SerialNumberEntered = ActualDeviceActivationCode Then

                    IsMatchFound = True


                End If
            Else
                IsMatchFound = True

            End If

            If IsMatchFound = True Then

                Application.DoEvents()
                ' Reads one user per call until the SDK returns False. An exception keeps
                ' IsSuccess True and moves on to the next call.
                While IsSuccess
                    Try
                        If eDataTransfer.IsTFTMachine(1) Then
                            IsSuccess = eDataTransfer.SSR_GetAllUserInfo(1, sdwEnrollNumber, sName, sPassword, iPrivilege, False)

                        Else
                            IsSuccess = eDataTransfer.GetAllUserInfo(1, sdwEnrollNumber, sName, sPassword, iPrivilege, False)

                        End If
                    Catch ex As Exception
                        IsSuccess = True
                        Continue While
                    End Try


                    If (IsSuccess) Then
                        Dim objErrorObj As New ErrorObj()
                        Dim RowIndex As Integer = 0
                        setIncrementProgessBarValues()
                        Application.DoEvents()

                        Dim IsBadImage As Boolean = False

                        UserCount = UserCount + 1
                        RowIndex = dgEmployeeBiometricDetails.Rows.Add
                        dgEmployeeBiometricDetails.Rows(RowIndex).Cells("DeviceEmployeeCode").Value = sdwEnrollNumber
                        dgEmployeeBiometricDetails.Rows(RowIndex).Cells("BioType").Value = ""
                        dgEmployeeBiometricDetails.Rows(RowIndex).Cells("DeviceEmployeeName").Value = sName
                        Dim WithoutPassword As Boolean = False
                        ' Privilege codes 0 to 3 map to labels; any other value leaves the cell
                        ' empty.
                        If (iPrivilege = 0) Then
                            dgEmployeeBiometricDetails.Rows(RowIndex).Cells("Privilege").Value = "Normal User"

                        ElseIf (iPrivilege = 1) Then
                            dgEmployeeBiometricDetails.Rows(RowIndex).Cells("Privilege").Value = "Registant"
                        ElseIf (iPrivilege = 2) Then
                            dgEmployeeBiometricDetails.Rows(RowIndex).Cells("Privilege").Value = "Administrator"
                        ElseIf (iPrivilege = 3) Then
                            dgEmployeeBiometricDetails.Rows(RowIndex).Cells("Privilege").Value = "Super Administrator"
                        End If

                        Dim strCardnumber As String = ""

                        ' The card number is read after the user-info call, without a user
                        ' argument.
                        eDataTransfer.GetStrCardNumber(strCardnumber)

                        If sPassword <> "" Then
                            dgEmployeeBiometricDetails.Rows(RowIndex).Cells("DevicePassword").Value = "Yes"
                            dgEmployeeBiometricDetails.Rows(RowIndex).Cells("EmployeePassword").Value = sPassword
                        Else
                            dgEmployeeBiometricDetails.Rows(RowIndex).Cells("DevicePassword").Value = "No"
                            dgEmployeeBiometricDetails.Rows(RowIndex).Cells("EmployeePassword").Value = ""
                        End If
                        dgEmployeeBiometricDetails.Rows(RowIndex).Cells("CardNumber").Value = strCardnumber
                        Dim fpCount As String = ""
                        Dim FaceCount As String = ""
                        Dim PalmCount As String = ""
                        Dim objFpObjError As New ErrorObj()
                        objFpObjError.Message = ""

                        ' Errors from the count helper are shown one user at a time and do not
                        ' stop the listing.
                        Me.GetUserFPAndFaceCount(sdwEnrollNumber, fpCount, FaceCount, objFpObjError, ReaderVersion, FpVersion, FaceModule, IsTFT, PalmCount, istFTAbled)
                        If objFpObjError.Message <> "" Then
                            MessageBox.Show(objFpObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If

                        dgEmployeeBiometricDetails.Rows(RowIndex).Cells("FpServerCount").Value = fpCount
                        dgEmployeeBiometricDetails.Rows(RowIndex).Cells("FaceServerCount").Value = FaceCount
                        ' The palm column holds 1 when any palm template exists and 0 otherwise;
                        ' Val turns "" into 0.
                        If Val(PalmCount) > 0 Then
                            PalmCount = 1
                        Else
                            PalmCount = 0
                        End If

                        dgEmployeeBiometricDetails.Rows(RowIndex).Cells("PalmCount").Value = PalmCount

                        Application.DoEvents()
                    End If

                End While
            Else
                LoadUsersFlag = False
                MsgBox("W Device Error , Failed to Connect device")
                Application.DoEvents()
            End If
            Dim architecture As String = System.Environment.GetEnvironmentVariable("PROCESSOR_ARCHITECTURE") & ""
            ' On a 64-bit architecture value the count helper never reads palms, so the column is
            ' hidden.
            If (architecture.IndexOf("64") > 0) Then
                dgEmployeeBiometricDetails.Columns("PalmCount").Visible = False
            End If
            ' Re-enables the device; the bar is set to 100 whether or not the step arithmetic
            ' reached it.
            eDataTransfer.EnableDevice(1, True)
            ProgressBar_Calculate.Value = 100
        End If
    End Sub

    ''' <summary>
    ''' Clearing the flag and calling the tab handler again forces a reconnect and a full reload.
    ''' </summary>
    Private Sub lbl_Refresh_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbl_Refresh.LinkClicked
        LoadUsersFlag = False
        tab_DeviceUsers_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub ModifyPrivilegeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModifyPrivilegeToolStripMenuItem.Click
        Dim frmUpdatePrivilege As New frmUpdatePrivilege()
        frmUpdatePrivilege.ShowDialog()
        ' -1 is the dialog's no-selection value; only a chosen privilege reaches the device.
        If (frmUpdatePrivilege.PrivilegId <> -1) Then
            DisableControls()
            If (DeleteOrModifyPrivilegeOfUsersFromDevice("Modify Privilege", frmUpdatePrivilege.PrivilegId)) Then
                LoadUsersFlag = False
                tab_DeviceUsers_SelectedIndexChanged(sender, e)
                MessageBox.Show("Users privilege modified successfully.  Please restart device for accurate updates.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            EnableControls()
        End If
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        'Delete Users
        If (MessageBox.Show("Are you sure to delete the users.", "Question", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes) Then
            DisableControls()
            ' Nothing becomes privilege 0, which the delete path does not use.
            If (DeleteOrModifyPrivilegeOfUsersFromDevice("Delete User", Nothing)) Then
                LoadUsersFlag = False
                tab_DeviceUsers_SelectedIndexChanged(sender, e)
                MessageBox.Show("Users deleted successfully. Please restart device for accurate updates.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            EnableControls()
        End If
    End Sub
    ''' <summary>
    ''' Applies the action to every checked grid row on the connected device. Returns True when at
    ''' least one row was checked, however many device calls succeeded. Returns False when no row
    ''' was checked or when connection or activation failed.
    ''' </summary>
    Public Function DeleteOrModifyPrivilegeOfUsersFromDevice(ByVal Action As String, ByVal PrivilegId As Integer) As Boolean
        If CheckConnection() Then
            If Me.IsValidActivatedDevice = True Then
                'Delete Id from the device
                Dim GetEnrollNumber As String = ""
                Dim DeleteEmployeeName As String = ""
                Dim DeleteEmployeePassword As String = ""

                GetEnrollNumber = ""
                Dim ISDelete As Boolean
                Dim DeleteCount As Integer = 0
                Dim i As Integer = 0
                Dim j As Integer = 0
                Dim UserCount As Integer = 0

                SetInitialValuesForProgessBar()
                Dim GetCount As Integer = 0
                ' A first pass counts the checked rows so the progress step covers only those
                ' rows; with 4 checked rows each adds 25%.
                While j < dgEmployeeBiometricDetails.Rows.Count
                    ' EditedFormattedValue includes a checkbox change not yet committed to the
                    ' cell.
                    If (dgEmployeeBiometricDetails.Item("check", j).EditedFormattedValue = True) Then
                        GetCount += 1
                    End If
                    j = j + 1
                End While
                ProgressBarIncrementValue = 100 / GetCount
                While i < dgEmployeeBiometricDetails.Rows.Count
                    ' A failure on one row is swallowed so the remaining rows are still processed.
                    Try
                        If (dgEmployeeBiometricDetails.Item("check", i).EditedFormattedValue = True) Then
                            UserCount = UserCount + 1
                            ' The enroll number comes from the grid text. Non-TFT calls convert it
                            ' with CInt, so a non-numeric code throws and that row is skipped by
                            ' the catch.
                            GetEnrollNumber = dgEmployeeBiometricDetails.Item("DeviceEmployeeCode", i).Value
                            If dgEmployeeBiometricDetails.Item("EmployeeNameInDB", i).Value IsNot Nothing Then
                                DeleteEmployeeName = dgEmployeeBiometricDetails.Item("EmployeeNameInDB", i).Value
                            End If

                            If dgEmployeeBiometricDetails.Item("EmployeePassword", i).Value IsNot Nothing Then
                                DeleteEmployeePassword = dgEmployeeBiometricDetails.Item("EmployeePassword", i).Value
                            End If
                            Application.DoEvents()
                            If Action = "Delete User" Then
                                If eDataTransfer.IsTFTMachine(1) Then
                                    Application.DoEvents()
                                    ISDelete = eDataTransfer.SSR_DeleteEnrollData(1, GetEnrollNumber, 12)
                                Else
                                    Application.DoEvents()
                                    ISDelete = eDataTransfer.DeleteEnrollData(1, CInt(GetEnrollNumber), 1, 12)

                                End If

                                If dsEmployeeBiometricDetails IsNot Nothing Then
                                    dsEmployeeBiometricDetails.Tables(0).Rows(i).Delete()
                                End If
                                dgEmployeeBiometricDetails.Refresh()

                            End If
                            If Action = "Modify Privilege" Then
                                If Not eDataTransfer.IsTFTMachine(1) Then
                                    ISDelete = eDataTransfer.ModifyPrivilege(1, CInt(GetEnrollNumber), 1, 12, PrivilegId)
                                Else
                                    ' TFT devices rewrite the user record with the name and
                                    ' password from the grid's EmployeeNameInDB and
                                    ' EmployeePassword columns plus the new privilege.
                                    eDataTransfer.SSR_SetUserInfo(1, GetEnrollNumber, DeleteEmployeeName, DeleteEmployeePassword, PrivilegId, True)

                                End If
                            End If

                            setIncrementProgessBarValues()
                            If ISDelete Then
                                DeleteCount = DeleteCount + 1

                            End If

                        End If
                    Catch ex As Exception

                    End Try

                    i = i + 1
                End While

                ' Zero checked rows means nothing was sent to the device, so the caller skips its
                ' reload and success message.
                If UserCount = 0 Then
                    MessageBox.Show("Please check atleast 1 user", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    DeleteOrModifyPrivilegeOfUsersFromDevice = False
                Else
                    DeleteOrModifyPrivilegeOfUsersFromDevice = True
                End If


            Else
                MessageBox.Show("W Device Error , Failed to Connect device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
        End If

        ' Cleanup runs for every outcome, including failed connections.
        eDataTransfer.RefreshData(1)
        eDataTransfer.EnableDevice(1, True)
        eDataTransfer.Disconnect()
        eDataTransfer.Visible = False
    End Function

    ''' <summary>
    ''' Passes the current connection settings to the download dialog; the comm key must pass
    ''' ValidateInteger before the dialog opens.
    ''' </summary>
    Private Sub btn_Download_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Download.Click
        'UserId, Name, Password, Privilege, CardNumber, Fingerprint template
        Dim frmDownloadUserBio As New frmDownloadUserBio()
        frmDownloadUserBio.ConnectionType = drp_ConnectionType.SelectedItem
        frmDownloadUserBio.IPAddress = txt_IpAddress.Text
        frmDownloadUserBio.CommKey = txt_CommKey.Text
        frmDownloadUserBio.DeviceId = DeviceId
        frmDownloadUserBio.DeviceActivationCode = Me.txt_DeviceActivationCode.Text
        frmDownloadUserBio.FaceDeviceType = Me.drp_FaceDeviceType.Text
        If Not CommonFunctions.ValidateInteger(frmDownloadUserBio.CommKey) Then
            MessageBox.Show("Please enter Comm Key as a numeric value.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        frmDownloadUserBio.ShowDialog()
    End Sub

    ''' <summary>
    ''' Unlike most action buttons, no RefreshData call follows and the control is not hidden
    ''' afterwards.
    ''' </summary>
    Private Sub btn_UnlckDoor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_UnlckDoor.Click
        If CheckConnection() Then
            If Me.IsValidActivatedDevice = True Then

                If eDataTransfer.ACUnlock(1, 30) Then
                    MessageBox.Show("Door Unlock Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show("W Device Error , Failed to Connect device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
        eDataTransfer.Disconnect()
    End Sub

    ''' <summary>
    ''' Fetches the serial number without the activation check; an empty or missing serial leaves
    ''' the box unchanged.
    ''' </summary>
    Private Sub lnk_SerialNumber_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_SerialNumber.LinkClicked
        If CheckConnection() Then
            Dim sdwEnrollNumber As String = ""
            eDataTransfer.GetSerialNumber(1, sdwEnrollNumber)
            If Not sdwEnrollNumber Is Nothing AndAlso Not sdwEnrollNumber = "" Then
                txt_SerialNo.Text = sdwEnrollNumber
            End If
        End If
        eDataTransfer.Disconnect()
    End Sub

    ''' <summary>
    ''' Connects, sizes the progress step from the device's user count, then saves the checked users
    ''' into the database.
    ''' </summary>
    Private Sub DownloadUsersToDBToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadUsersToDBToolStripMenuItem.Click
        DisableControls()

        SetInitialValuesForProgessBar()
        Application.DoEvents()

        If CheckConnection() Then
            Application.DoEvents()
            If Me.IsValidActivatedDevice = True Then
                Dim DeviceIp As String = ""
                Dim ConnectionType As String = ""
                Dim UserCount As Integer
                ProgressBarIncrementValue = 100

                eDataTransfer.GetDeviceStatus(1, 2, UserCount)
                ProgressBarIncrementValue = 100 / UserCount
                DeviceIp = DeviceIp
                ConnectionType = ConnectionType
                DownloadUsersFromDevicetoDB()
            Else
                MessageBox.Show("W Device Error , Failed to Connect device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        eDataTransfer.EnableDevice(1, True)
        eDataTransfer.Disconnect()
        EnableControls()
    End Sub
    ''' <summary>
    ''' Counts one user's fingerprint templates (0 to 10), face templates (0 or 1) and palm
    ''' templates (0 or 1), choosing the read path from the fingerprint version, firmware and TFT
    ''' flag. Results come back as strings. Any exception leaves them unchanged and puts the
    ''' exception text in objErrorObj.
    ''' </summary>
    Public Sub GetUserFPAndFaceCount(ByVal DeviceEmployeeCode As String, ByRef FPCount As String, ByRef FaceCount As String, ByRef objErrorObj As ErrorObj, ByVal FirmwareVersion As String, ByVal BioVersion As String, ByVal ISFace As Boolean, ByVal IsTFT As Boolean, ByRef PalmCount As String, ByVal ISPalm As Boolean)
        Try

            objErrorObj.Message = ""
            Dim Count As Integer = 0
            Dim FaceCount1 As Integer = 0
            Dim PalmCount1 As Integer = 0
            Dim fingerCount As Integer = 0
            Dim size As Int32
            Dim sTmpData As String
            Dim FaceTmp As String
            Dim FirmwareVersion1 As String

            If BioVersion = "10" Then
                sTmpData = ""
                size = 0
                FirmwareVersion1 = ""

                ' The version number is taken from characters 3 to 8 of the firmware string. For
                ' example, "Ver 6.60 build" gives "6.60". "Ver 6.6(x)y" contains "(", so
                ' characters 3 to 6 give "6.6". A string shorter than 9 characters throws here.
                FirmwareVersion1 = Trim(FirmwareVersion.Substring(3, 6))
                If FirmwareVersion1.Contains("(") Then
                    FirmwareVersion1 = Trim(FirmwareVersion.Substring(3, 4))
                End If

                ' The string is converted to a number for the comparison, so "6.60" passes and
                ' "6.5" does not. Both 6.6-or-later branches probe fingers 0 to 9 and count every
                ' hit.
                If FirmwareVersion1 >= 6.6 And ISFace Then
                    While fingerCount <= 9
                        size = 0
                        If eDataTransfer.GetUserTmpExStr(1, DeviceEmployeeCode, fingerCount, 1, sTmpData, size) Then
                            Count = Count + 1
                        End If
                        fingerCount = fingerCount + 1
                    End While
                    GoTo CONTINUE_HERE
                End If

                If FirmwareVersion1 >= 6.6 Then
                    Dim fingerSize As Integer = 0
                    While fingerCount <= 9


                        fingerSize = 0

                        If eDataTransfer.GetUserTmpExStr(1, DeviceEmployeeCode, fingerCount, 1, sTmpData, fingerSize) Then
                            Count = Count + 1
                        End If

                        fingerCount = fingerCount + 1
                    End While
                    GoTo CONTINUE_HERE
                End If
                ' Older version-10 firmware is probed once at index 15 and counts a single
                ' template when its size is nonzero.
                If eDataTransfer.SSR_GetUserTmpStr(1, DeviceEmployeeCode, 15, sTmpData, size) Then
                    If size = 0 Then
                        GoTo CONTINUE_HERE
                    Else
                        Count = Count + 1
                    End If
                Else
                    GoTo CONTINUE_HERE
                End If

            Else  'FP version 9 or less than 9
' The version-9 path walks fingers 0 to 9 with GoTo. TFT devices skip missing fingers. Non-TFT
' devices stop at the first missing finger, so templates on fingers 0, 1 and 3 count as 2.
LL0:
                size = 0
                If IsTFT Then
                    If eDataTransfer.GetUserTmpExStr(1, DeviceEmployeeCode, fingerCount, 1, sTmpData, size) Then
                        Count = Count + 1
                    End If

                Else
                    ' CInt needs a numeric enroll number; otherwise the outer catch reports the
                    ' error.
                    If eDataTransfer.GetUserTmpStr(1, CInt(DeviceEmployeeCode), fingerCount, sTmpData, size) Then
                        Count = Count + 1

                    Else
                        GoTo CONTINUE_HERE
                    End If
                End If

                fingerCount = fingerCount + 1
                If fingerCount <= 9 Then
                    GoTo LL0
                Else
                    GoTo CONTINUE_HERE
                End If
            End If
CONTINUE_HERE:

            Dim data As String = ""
            If (ISFace = True) Then
                Dim pwdlen As Integer
                pwdlen = 128 * 1024
                Dim sTmpData1P As Byte()
                sTmpData1P = New [Byte](pwdlen) {}
                pwdlen = 128 * 1024

                Dim FaceTmpData As String

                ' pwdlen goes in as the buffer size of 131072 and comes back as the template
                ' length; a zero length is not counted.
                If eDataTransfer.GetUserFaceStr(1, DeviceEmployeeCode, 50, FaceTmpData, pwdlen) Then
                    If pwdlen <> 0 Then
                        FaceTmp = FaceTmpData

                        FaceCount1 = FaceCount1 + 1

                    End If
                End If

            End If
            Dim BioTemplates As New List(Of BioDataBioTemplate)()
            Dim architecture As String = System.Environment.GetEnvironmentVariable("PROCESSOR_ARCHITECTURE") & ""
            ' Uses the same architecture test as the status view, so palms are read only when "64"
            ' is absent after the first character.
            If (architecture.IndexOf("64") <= 0) Then
                Try
                    If ISPalm = True Then
                        ' The query selects the Type 8 templates for this PIN, with the two
                        ' conditions separated by a tab.
                        Dim strQuery As String = String.Format("Type={0}" + vbTab + "Pin={1}", "8", DeviceEmployeeCode)
                        Dim recordCount As Integer = eDataTransfer.SSR_GetDeviceDataCount("Pers_Biotemplate", strQuery, String.Empty)
                        Dim ReadCount As Integer = 6
                        Dim strBuffer As String = String.Empty
                        Dim bufferLength As Integer = 0
                        Dim outSuccess As Boolean = True
                        Dim index As Integer = 0
                        ' Makes up to three attempts, with index 0, 1 and 2. The loop exits on the
                        ' first success or after the third failure.
                        While True

                            strBuffer = String.Empty
                            ' The buffer size grows with the record count: 2 records give 2 × 3500
                            ' × 6 = 42000, and 0 records give 0.
                            bufferLength = recordCount * 3500 * ReadCount
                            Dim strDataType As String = String.Empty

                            Try
                                outSuccess = eDataTransfer.SSR_GetDeviceData(1, strBuffer, bufferLength, "Pers_Biotemplate", "*", strQuery, strDataType)
                            Catch ex As Exception
                                outSuccess = False
                                Dim errorCode As Integer = 0
                                eDataTransfer.GetLastError(errorCode)
                            End Try

                            If outSuccess Then
                                Exit While
                            End If
                            If (Not outSuccess) AndAlso index = 2 Then
                                Exit While
                            End If
                            index = index + 1
                        End While
                        Dim bioDataStrings As New List(Of String)()
                        If outSuccess Then
                            bioDataStrings.Add(strBuffer)
                        End If

                        BioTemplates = New List(Of BioDataBioTemplate)()


                        For index1 As Integer = 0 To bioDataStrings.Count - 1
                            Dim strBioData As String = bioDataStrings(index1)
                            ' Rows are split on LF or on a blank CRLF pair. The first row is
                            ' skipped, and each later row becomes one template.
                            Dim rowStrings As String() = strBioData.Split(New String() {vbLf, vbCrLf + vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
                            For index2 As Integer = 1 To rowStrings.Length - 1
                                Dim rowString As String = rowStrings(index2)
                                Dim bio As New BioDataBioTemplate()
                                getBioTemplateFromBuffer(rowStrings(index2), bio)

                                BioTemplates.Add(bio)

                            Next
                        Next

                        ' Any parsed row sets the palm count to 1; more rows do not raise it.
                        If BioTemplates.Count > 0 Then
                            PalmCount1 = PalmCount1 + 1

                        End If
                    End If
                Catch ex As Exception
                    ' Read or parse failures leave the palm count at 0.
                    PalmCount1 = PalmCount1 + 0

                End Try
            End If
            ' The integer counts are stored into the ByRef string parameters through implicit
            ' conversion.
            FPCount = Count
            FaceCount = FaceCount1
            PalmCount = PalmCount1
        Catch ex As Exception
            objErrorObj.Message = ex.ToString()
        End Try


    End Sub
    ''' <summary>
    ''' Parses one comma-separated row, walking fields 1 to 10 counted from 1. Field 2 becomes
    ''' Valid, fields 5 and 6 are joined as Version, 9 becomes BiodataIndex and 10 becomes
    ''' BiodataTemplate. For example, "a,1,c,d,3,2,g,h,4,T" gives Valid 1, Version "3.2", index 4
    ''' and template "T".
    ''' </summary>
    Private Sub getBioTemplateFromBuffer(ByVal buffer As String, ByRef bioTemplate As BioDataBioTemplate)
        Dim valueString As String
        Dim index As Integer = 1
        Do

            ' A field with no comma after it takes the rest of the buffer. So does an empty field,
            ' whose comma sits at position 0.
            If buffer.IndexOf(","c) > 0 Then
                valueString = buffer.Substring(0, buffer.IndexOf(","c))
            Else
                valueString = buffer
            End If
            bioTemplate.Biotype = "Palm"
            Select Case index
                Case 2
                    ' Integer.Parse throws on non-numeric text; the caller's catch then leaves the
                    ' palm count at 0.
                    bioTemplate.Valid = Integer.Parse(valueString)
                    Exit Select
                Case 5
                    bioTemplate.Version = valueString
                    Exit Select
                Case 6
                    bioTemplate.Version = bioTemplate.Version & "." & valueString
                    Exit Select
                Case 9
                    bioTemplate.BiodataIndex = Integer.Parse(valueString)
                    Exit Select
                Case 10
                    bioTemplate.BiodataTemplate = valueString
                    Exit Select
                Case Else
                    Exit Select
            End Select
            ' With no comma left, IndexOf returns -1, so Substring(0) keeps the buffer and the
            ' later fields repeat the last value.
            buffer = buffer.Substring(buffer.IndexOf(","c) + 1)
            index = index + 1
        Loop While index <= 10
    End Sub
    ''' <summary>
    ''' Walks all users on the connected device. For each one whose code matches a checked grid row,
    ''' it collects the card, fingerprints and face data and saves them under the matching employee.
    ''' It ends with a summary of saved users, cards, fingerprints and faces.
    ''' </summary>
    Public Sub DownloadUsersFromDevicetoDB()

        Dim strUserId As String
        Dim strUserName As String
        Dim strCardnumber As String
        Dim sdwEnrollNumber As String
        Dim sName As String = ""
        Dim sPassword As String = ""
        Dim sPrivilege As String = ""
        Dim SCardnumber As String = ""
        Dim iPrivilege As Integer = 0
        Dim SavedUserCount As Integer = 0
        Dim DownloadedFingerprintsCount As Integer = 0
        Dim DownloadedCardsCount As Integer = 0
        Dim DownloadedCardsCount1 As Integer = 0
        Dim FpVersion As String = ""
        Dim ReaderVersion As String = ""
        Dim IsTFT As Boolean = False
        Dim FaceModule As Boolean = False
        Try
            eDataTransfer.GetSysOption(1, "~ZKFPVersion", FpVersion)
        Catch ex As Exception

        End Try
        Dim tempvalue As String = ""
        Try

            eDataTransfer.GetSysOption(1, "FaceFunOn", tempvalue)
        Catch ex As Exception

        End Try


        If tempvalue <> Nothing And tempvalue <> "" And tempvalue = "1" Then
            FaceModule = True
        End If

        If FpVersion <> Nothing Then
            If FpVersion = "" Or FpVersion <> "10" Then
                FpVersion = "9"
            End If
        Else
            FpVersion = "9"
        End If

        Application.DoEvents()
        If eDataTransfer.ReadAllUserID(1) Then
            'read all the user information to the memory
            eDataTransfer.ReadAllTemplate(1)
            'read all the users' fingerprint templates to the memory
            Dim IsSuccess As Boolean = True
            IsTFT = eDataTransfer.IsTFTMachine(1)

            Application.DoEvents()
            While IsSuccess

                If IsTFT Then
                    IsSuccess = eDataTransfer.SSR_GetAllUserInfo(1, sdwEnrollNumber, sName, sPassword, iPrivilege, False)
                Else
                    IsSuccess = eDataTransfer.GetAllUserInfo(1, sdwEnrollNumber, sName, sPassword, iPrivilege, False)
                End If

                Dim ISFound As Boolean = False
                Dim i As Integer = 0

                ' Scans the grid for a checked row with this enroll number. The scan also runs
                ' once after the last user, but nothing is saved on that pass.
                While (i < dgEmployeeBiometricDetails.Rows.Count)
                    Try
                        If dgEmployeeBiometricDetails.Item("check", i).EditedFormattedValue = True Then
                            If (sdwEnrollNumber = dgEmployeeBiometricDetails.Item("DeviceEmployeeCode", i).Value) Then
                                ISFound = True
                                Exit While
                            End If
                        End If

                    Catch ex As Exception

                    End Try

                    i = i + 1
                End While

                If IsSuccess Then
                    ' Progress advances for every device user, matched or not, in line with a step
                    ' sized by the total user count.
                    setIncrementProgessBarValues()
                    If ISFound = True Then
                        Dim objErrorObj As New ErrorObj()

                        strCardnumber = ""
                        eDataTransfer.GetStrCardNumber(strCardnumber)
                        ' Empty or "0" card numbers are not counted, but strCardnumber is still
                        ' saved.
                        If Not strCardnumber = "" And Not strCardnumber = "0" Then
                            DownloadedCardsCount = DownloadedCardsCount + 1
                        End If


                        Application.DoEvents()

                        Dim gnum As Integer = 1

                        ' The group number comes from the control's AccGroup property and replaces
                        ' the default of 1.
                        gnum = eDataTransfer.AccGroup

                        Dim fingerCount As Integer = 0

                        ' FingerPrint and FingerPrintNumber are parallel lists: item k of each
                        ' holds a template and its finger index.
                        Dim FingerPrint As New ArrayList()

                        Dim FingerPrintNumber As New ArrayList()

                        Dim size As Int32
                        Dim sTmpData As String
                        Dim FaceTmp As String

                        If FpVersion = "10" Then
                            sTmpData = ""
                            size = 0
                            Try

                                ' The firmware version is read again for every matched user.
                                eDataTransfer.GetFirmwareVersion(1, ReaderVersion)
                            Catch ex As Exception

                            End Try


                            Dim FirmwareVersion1 As String = "0"

                            ' A string shorter than 9 characters keeps "0", which fails both 6.6
                            ' checks and falls through to the index-15 read.
                            If ReaderVersion IsNot Nothing AndAlso ReaderVersion.Length >= 9 Then FirmwareVersion1 = Trim(ReaderVersion.Substring(3, 6))
                            If FirmwareVersion1.Contains("(") Then
                                FirmwareVersion1 = Trim(ReaderVersion.Substring(3, 4))
                            End If

                            If FirmwareVersion1 >= 6.6 And FaceModule = True Then
                                While fingerCount <= 9
                                    size = 0
                                    If eDataTransfer.GetUserTmpExStr(1, sdwEnrollNumber, fingerCount, 1, sTmpData, size) Then
                                        FingerPrint.Add(sTmpData)
                                        FingerPrintNumber.Add(fingerCount)


                                        DownloadedFingerprintsCount = DownloadedFingerprintsCount + 1
                                    End If
                                    fingerCount = fingerCount + 1
                                End While
                                GoTo CONTINUE_HERE
                            End If

                            If FirmwareVersion1 >= 6.6 Then
                                Dim fingerSize As Integer = 0
                                While fingerCount <= 9

                                    fingerSize = 0
                                    If eDataTransfer.GetUserTmpExStr(1, sdwEnrollNumber, fingerCount, 1, sTmpData, fingerSize) Then
                                        FingerPrint.Add(sTmpData)
                                        FingerPrintNumber.Add(fingerCount)

                                        DownloadedFingerprintsCount = DownloadedFingerprintsCount + 1
                                    End If

                                    fingerCount = fingerCount + 1
                                End While
                                GoTo CONTINUE_HERE
                            End If
                            If eDataTransfer.SSR_GetUserTmpStr(1, sdwEnrollNumber, 15, sTmpData, size) Then
                                If size = 0 Then
                                    GoTo CONTINUE_HERE
                                Else
                                    FingerPrint.Add(sTmpData)
                                    ' The single index-15 template is stored under finger 0.
                                    FingerPrintNumber.Add(0)

                                    DownloadedFingerprintsCount = DownloadedFingerprintsCount + 1
                                End If
                            Else
                                GoTo CONTINUE_HERE
                            End If

                        Else  'FP version 9 or less than 9
' Walks fingers 0 to 9 the same way as the count helper. Non-TFT devices stop at the first missing
' finger.
LL0:
                            size = 0
                            If IsTFT Then
                                If eDataTransfer.GetUserTmpExStr(1, sdwEnrollNumber, fingerCount, 1, sTmpData, size) Then
                                    FingerPrint.Add(sTmpData)
                                    FingerPrintNumber.Add(fingerCount)

                                    DownloadedFingerprintsCount = DownloadedFingerprintsCount + 1
                                End If

                            Else
                                If eDataTransfer.GetUserTmpStr(1, CInt(sdwEnrollNumber), fingerCount, sTmpData, size) Then
                                    FingerPrint.Add(sTmpData)
                                    FingerPrintNumber.Add(fingerCount)

                                    DownloadedFingerprintsCount = DownloadedFingerprintsCount + 1
                                Else
                                    GoTo CONTINUE_HERE
                                End If
                            End If

                            fingerCount = fingerCount + 1
                            If fingerCount <= 9 Then
                                GoTo LL0
                            Else
                                GoTo CONTINUE_HERE
                            End If
                        End If
CONTINUE_HERE:

                        Dim data As String = ""
                        Dim IsBadImage As String = "0"
                        If (FaceModule = True) Then
                            Dim pwdlen As Integer
                            pwdlen = 128 * 1024
                            Dim sTmpData1P As Byte()
                            sTmpData1P = New [Byte](pwdlen) {}
                            pwdlen = 128 * 1024

                            ' FaceTMP devices supply a photo file named after the enroll number,
                            ' such as 1001.jpg. Other devices supply a face template string.
                            If (drp_FaceDeviceType.Text = "FaceTMP") Then
                                Dim FileName As String = sdwEnrollNumber & ".jpg"


                                Dim Buffer As Byte() = New Byte(1024 * 1024) {}
                                Dim lenn As Integer = 0
                                ' Buffer(0) passes the start of the array of 1 MB plus one byte;
                                ' lenn returns the number of bytes written.
                                If (eDataTransfer.GetUserFacePhotoByName(1, FileName, Buffer(0), lenn)) Then
                                    If lenn <> 0 Then
                                        ' Only the first lenn bytes are base64-encoded, then
                                        ' encrypted with Encryption64 before being stored.
                                        Using ms As New MemoryStream(Buffer, 0, lenn)
                                            Dim byteData As Byte() = ms.ToArray()
                                            Dim base64String As [String] = Convert.ToBase64String(byteData)
                                            Dim DeviceEmployeeImageInServer As New Encryption64
                                            data = DeviceEmployeeImageInServer.Encrypt(base64String, "ENCRYPTION_KEY_PLACEHOLDER")
                                            DownloadedCardsCount1 = DownloadedCardsCount1 + 1
                                            ' IsBadImage stays "0" unless a photo was read.
                                            IsBadImage = "121"

                                        End Using

                                    End If
                                End If
                            Else
                                If (eDataTransfer.GetUserFaceStr(1, sdwEnrollNumber, 50, FaceTmp, pwdlen)) Then
                                    If pwdlen <> 0 Then
                                        Dim base64String As [String] = FaceTmp
                                        Dim DeviceEmployeeImageInServer As New Encryption64
                                        data = DeviceEmployeeImageInServer.Encrypt(base64String, "ENCRYPTION_KEY_PLACEHOLDER")
                                        ' The counter reported as Faces rises for both photos and
                                        ' templates.
                                        DownloadedCardsCount1 = DownloadedCardsCount1 + 1

                                    End If
                                End If
                            End If

                        End If


                        Dim EmployeeId As Integer = 0
                        Dim PreviousPrivilage As Integer = iPrivilege

                        Dim WithoutPassword As String = ""

                        Dim angle As Integer = 0

                        ' Looks up the employee by device code for the logged-in user. iPrivilege
                        ' is compared after the call to find out whether the lookup changed it.
                        EmployeeManagement.getEmployeeIdbyDeviceCode(sdwEnrollNumber, Main.objLoginUser.UserId, EmployeeId, objErrorObj, iPrivilege, WithoutPassword, angle)



                        If objErrorObj.Message = "" Then
                            ' Saves the password, card, group, fingerprints with their finger
                            ' numbers, encrypted face data, version and IsBadImage in one call.
                            DeviceManagement.SaveEmployeeBio(EmployeeId, sPassword, strCardnumber, gnum, FingerPrint, data, FpVersion, objErrorObj, FingerPrintNumber, IsBadImage, -1)
                        End If

                        If objErrorObj.Message = "" Then
                            ' If the lookup changed iPrivilege, the device's original value is
                            ' restored and saved for the employee. For example, the device says 2
                            ' and the lookup returns 0, so 2 is saved.
                            If PreviousPrivilage <> iPrivilege Then
                                iPrivilege = PreviousPrivilage
                                DeviceManagement.SaveEmployeePrivilege(EmployeeId, iPrivilege.ToString(), objErrorObj)

                            End If


                            ' Counted only when every database step reported no error.
                            SavedUserCount = SavedUserCount + 1
                        End If
                    End If
                End If

            End While

            ProgressBar_Calculate.Value = 100

            ' The summary is shown only when ReadAllUserID succeeded.
            Dim strMessage As String = "Download Stats: " & vbCrLf & vbCrLf
            strMessage = strMessage & "Users: " & SavedUserCount & vbCrLf
            strMessage = strMessage & "Cards: " & DownloadedCardsCount & vbCrLf
            strMessage = strMessage & "Fingerprints: " & DownloadedFingerprintsCount & vbCrLf
            strMessage = strMessage & "Faces: " & DownloadedCardsCount1 & vbCrLf


            MessageBox.Show(strMessage, "Download Stats")
        End If
    End Sub

    ''' <summary>
    ''' Copies the master checkbox state into every row's check cell.
    ''' </summary>
    Private Sub chk_All_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_All.CheckedChanged
        If chk_All.Checked = True Then
            CheckAllCheckBoxes(True)
        Else
            CheckAllCheckBoxes(False)
        End If
    End Sub

    Private Sub btn_TZSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TZSettings.Click
        If CheckConnection() Then
            If Me.IsValidActivatedDevice = True Then
                Dim errorCode As Integer = 0
                ' GetACFun decides whether the function is offered. The session is closed before
                ' the time-zone dialog opens with the current connection settings.
                Dim bSuccess As Boolean = eDataTransfer.GetACFun(errorCode)
                eDataTransfer.Disconnect()
                If Not bSuccess Then
                    MessageBox.Show("Only Access Control Device support this function.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If

                Dim frmUpdateTimeZones As New frmUpdateTimeZones()
                frmUpdateTimeZones.IpAddress = txt_IpAddress.Text
                frmUpdateTimeZones.ConnectionType = drp_ConnectionType.SelectedItem
                frmUpdateTimeZones.CommKey = txt_CommKey.Text

                frmUpdateTimeZones.ShowDialog()

            Else
                MessageBox.Show("W Device Error , Failed to Connect device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                eDataTransfer.Disconnect()
                Exit Sub

            End If
        End If
    End Sub

    Private Sub btn_GrpSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_GrpSettings.Click
        If CheckConnection() Then
            If Me.IsValidActivatedDevice = True Then
                Dim errorCode As Integer = 0
                Dim bSuccess As Boolean = eDataTransfer.GetACFun(errorCode)
                ' Uses the same GetACFun test and closes the session before any dialog opens.
                eDataTransfer.Disconnect()
                If Not bSuccess Then
                    MessageBox.Show("Only Access Control Device support this function.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If

            Else
                MessageBox.Show("W Device Error , Failed to Connect device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                eDataTransfer.Disconnect()
                Exit Sub
            End If


            ' Reached only when both checks pass, because the failure branches leave the method
            ' first.
            Dim frmGrpTimeZone As New frmGrpTimeZone()

            frmGrpTimeZone.IpAddress = txt_IpAddress.Text
            frmGrpTimeZone.ConnectionType = drp_ConnectionType.SelectedItem
            frmGrpTimeZone.CommKey = txt_CommKey.Text
            frmGrpTimeZone.ShowDialog()

        End If
    End Sub
    Private Sub btn_UploadGreeting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_UploadGreeting.Click
        Dim frmUploadGreetingToDevice As New frmUploadGreetingToDevice()
        ' Builds a Device from the current, possibly unsaved, form values for the greeting dialog.
        Dim objDevice As New Device()
        objDevice.ConnectionType = drp_ConnectionType.SelectedItem
        objDevice.IpAddress = txt_IpAddress.Text
        objDevice.CommKey = txt_CommKey.Text
        objDevice.DeviceId = Me.DeviceId
        objDevice.DeviceActivationCode = Me.txt_DeviceActivationCode.Text
        frmUploadGreetingToDevice.objDevice = objDevice

        frmUploadGreetingToDevice.ShowDialog()
    End Sub

    Private Sub btn_clearGreetings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_clearGreetings.Click
        If CheckConnection() Then
            If Me.IsValidActivatedDevice = True Then
                ' RefreshData runs only after a successful clear.
                If eDataTransfer.ClearSMS(1) Then

                    eDataTransfer.RefreshData(1)
                    MessageBox.Show("Greeting Cleared Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show("W Device Error , Failed to Connect device.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
        eDataTransfer.Disconnect()
    End Sub

    Private Sub TabPage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage2.Click

    End Sub
    ''' <summary>
    ''' Fills the shared audit fields: the local IP from CommonFunctions, a 24-hour yyyy-MM-dd
    ''' HH:mm:ss timestamp and a fixed URL detail.
    ''' </summary>
    Private Sub GenerateAuditLog(ByRef objAuditLog As AuditLogs)
        Dim IpAddress As String = CommonFunctions.GetIpAddress()
        objAuditLog.IPAddress = IpAddress
        objAuditLog.LogDateTime = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")
        objAuditLog.URLDetail = "Device From"
    End Sub

    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Click

    End Sub
End Class
